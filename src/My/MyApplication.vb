Imports System.Globalization
Imports System.IO
Imports System.Threading

Namespace My

    ''' <summary>
    ''' The program's start: reads the settings file, asks for the language on the first start, sets
    ''' the culture and opens the wizard.
    ''' </summary>
    Partial Friend Class MyApplication

        Private inifile As String
        Private cult As String

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ''' <summary>
        ''' The settings file lies beside the executable.
        ''' </summary>
        Friend Shared Function FileImpostazioni() As String
            Return Path.Combine(Windows.Forms.Application.StartupPath, "EasyQuadaTo.ini")
        End Function

        ''' <summary>
        ''' Returns the culture of the settings file, after asking for it on the first start; Nothing
        ''' when the user leaves the language choice.
        ''' </summary>
        Friend Shared Function LeggiLingua(ByVal inifile As String) As String
            Dim cult As String = clsINI.INI_LEGGI(inifile, Procedura_guidata.sezGenerale, Procedura_guidata.keyLang, "en")
            If clsINI.INI_LEGGI(inifile, Procedura_guidata.sezGenerale, Procedura_guidata.keyStart, "1") <> "0" Then
                Dim flang As New frmSelezioneLinguaggio(cult)
                If flang.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return Nothing
                cult = flang.cult
                clsINI.INI_SCRIVI(inifile, Procedura_guidata.sezGenerale, Procedura_guidata.keyLang, cult)
                clsINI.INI_SCRIVI(inifile, Procedura_guidata.sezGenerale, Procedura_guidata.keyStart, 0)
            End If
            Thread.CurrentThread.CurrentCulture = CultureInfo.CreateSpecificCulture(cult)
            Thread.CurrentThread.CurrentUICulture = CultureInfo.CreateSpecificCulture(cult)
            Return cult
        End Function

        Protected Overrides Function OnStartup(ByVal eventArgs As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) As Boolean
            inifile = FileImpostazioni()
            cult = LeggiLingua(inifile)
            Return cult IsNot Nothing
        End Function

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = New Global.EasyQuadaTo.Procedura_guidata(inifile, cult)
        End Sub

    End Class

End Namespace
