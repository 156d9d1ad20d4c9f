' Supplies modal message helpers, the INI section and key names, and the wizard form's startup and
' shutdown handling. On load, every tab page is moved into the tabs array and only the intro page
' is put back, so the wizard shows a single page at a time. Load then resets the controls, shows
' the version, reads the working directory, fills the lookup dictionaries and combo boxes, and
' builds the default INI paths beside the executable. The language dialog saves the chosen culture
' to the INI file, and closing the form releases the serial port.
Option Explicit On

Imports System.Threading
Imports System.Threading.Thread
Imports System.Globalization
Imports System.Globalization.CultureInfo
Imports System.IO
Imports System.IO.StringReader



Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the dialog ends with OK; closing it any other way counts as a
    ''' refusal. The dialog is placed using this form's location and size.
    ''' </summary>
    Public Function visualizzaConfermaMsg(ByVal s As String) As Boolean
        Dim f As New frmVisualizzaMessaggio(2, s, Me.Location, Me.Size)
        If f.ShowDialog() = DialogResult.OK Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Sub visualizzaMsg(ByVal s As String)
        Dim f As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' The text and the exception are shown as two separate dialogs, one after the other. ex may be
    ''' Nothing, in which case only the message appears.
    ''' </summary>
    Public Sub visualizzaMsgErrore(ByVal s As String, ByVal ex As System.Exception)
        Dim f As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        f.ShowDialog()
        If Not ex Is Nothing Then
            f = New frmVisualizzaMessaggio(1, ex.ToString, Me.Location, Me.Size)
            f.ShowDialog()
        End If
    End Sub


    ' SECTIONS AND KEYS FOR INIFILE
    Public Shared sezGenerale As String = "GENERAL"
    Public Shared sezHelp As String = "HELP-"
    Public Shared keyWkDir As String = "WORKING DIR"
    Public Shared keyLang As String = "LANGUAGE"
    Public Shared keyStart As String = "FIRSTSTART"
    Public Shared keyUpdate As String = "UPDATE"
    Public Shared keyUpdateName As String = "UPDATE-NAME"

    ''' <summary>
    ''' Set to Applicazione.NESSUNA when the form loads.
    ''' </summary>
    Public Shared Tipo_applicazione As Object


    Private Sub Procedura_guidata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim a As System.Version
        Dim i As Integer

        'Nascondo le linguette
        ReDim tabs(Me.Tab.TabCount - 1)
        ' The page is always taken from index 0 because each removal shifts the rest down, so tabs
        ' ends up in the original page order. The loop bound is read once, before any page is
        ' removed.
        For i = 0 To Me.Tab.TabCount - 1
            tabs(i) = Me.Tab.TabPages(0)
            Me.Tab.TabPages.RemoveAt(0)
        Next

        ' stato is used as an index into tabs, so the Schermata values must match the page
        ' positions.
        stato = Schermata.INTRO
        Me.Tab.TabPages.Add(tabs(stato))
        Me.Tab.TabPages(0).Text = ""

        btnIndietro.Enabled = False
        btnAvanti.Enabled = True
        ButtonHome.Enabled = True

        cmbModbusParity.SelectedIndex = 0
        cmbModbusBaud.SelectedIndex = 0

        Me.txtStato.Text = My.Resources.StNonConnesso

        a = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version
        ' Minor and build are joined with no separator: version 1.2.5 displays as "VER 1.25".
        Label_version.Text = String.Format("VER {0}.{1}{2}", a.Major, a.Minor, a.Build)

        ' Falls back to an empty string when the key is missing.
        wkdir = clsINI.INI_LEGGI(inifile, Me.sezGenerale, Me.keyWkDir, "")

        ' Riempie il dizionario di Codici IDx (Utilizzato per la gestione dei comandi)
        comandiVelociId_Riempi()


        international_code_Riempi()
        international_country_Riempi()

        ' NAZIONE SIM
        ' Popola la ComboBox con gli elementi del Dictionary
        PopolaComboBoxNazioneSim()


        ' COMANDI VELOCI
        PopolaComboboxComandiVeloci()

        Tipo_applicazione = Applicazione.NESSUNA
        default_ini_avanzata = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.Default_ini_avanzata)
        default_ini_antifurto = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.Default_ini_antifurto)
        default_ini_solare = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.Default_ini_solare)
        default_ini_vending = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.Default_ini_vending)
        default_ini_timers = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.Default_ini_timers)
        default_ini_blackout = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.Default_ini_blackout)
        default_ini_boiler = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.Default_ini_boiler)
        default_ini_gate = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.Default_ini_gate)

    End Sub

    Private Sub cambiaLingua(ByVal b As Boolean)
        Dim tmp As Globalization.CultureInfo

        Dim flang As New frmSelezioneLinguaggio(Me.cult)
        If flang.ShowDialog() = Windows.Forms.DialogResult.OK Then
            clsINI.INI_SCRIVI(Me.inifile, Me.sezGenerale, Me.keyLang, flang.cult)
            ' With b True, the thread cultures are switched just long enough for the restart
            ' warning to appear in the new language, then both are restored. The rest of the
            ' program only sees the new language after a restart. With b False, the choice is only
            ' saved.
            If b Then
                tmp = Threading.Thread.CurrentThread.CurrentCulture
                Dim tmpUI As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture
                Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(flang.cult)
                Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(flang.cult)
                Me.visualizzaMsg(My.Resources.avvertimentoRestart)
                Threading.Thread.CurrentThread.CurrentCulture = tmp
                Threading.Thread.CurrentThread.CurrentUICulture = tmpUI

            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' Packs two characters into each Integer, taking the second character as the high byte. An
    ''' odd-length string is padded with a null character first. For example, "AB" gives 66*256+65 =
    ''' 16961. reply needs room from pos for half the padded length.
    ''' </summary>
    Private Sub buildWord(ByRef reply As Integer(), ByVal pos As Integer, ByVal s As String)
        Dim i As Integer

        If s.Length Mod 2 <> 0 Then
            s = s & vbNullChar
        End If

        For i = 0 To s.Length / 2 - 1
            reply(pos + i) = Asc(s.Chars(2 * i + 1)) * 256 + Asc(s.Chars(2 * i))
        Next i
    End Sub

    '**********************************************************************************************
    'SET FUNCTION BITWIZE RIGHT SHIFT AND LEFT SHIFT
    '**********************************************************************************************

    '"Not compatible with functions of  Microsoft.VisualBasic.Strings"
    Private Function Right_Shift(ByVal valore As UInt32, ByVal nr_bit As Integer) As UInt32

        ' Integer division by 2^nr_bit, so 200 shifted by 3 gives 25.
        Right_Shift = CType(valore \ (2 ^ nr_bit), UInt32)

    End Function

    '"Not compatible with functions of  Microsoft.VisualBasic.Strings"
    Private Function Left_Shift(ByVal valore As UInt32, ByVal nr_bit As Integer) As UInt32

        ' Unlike a true shift, high bits are not dropped. A product above the UInt32 range makes
        ' the conversion fail instead of wrapping. For example, 3 shifted by 4 gives 48.
        Left_Shift = CType(valore * (2 ^ nr_bit), UInt32)

    End Function

    Private Sub Procedura_guidata_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' the serial COM needs to be closed
        If (mCom.Serial_isOpen) Then
            mCom.Serial_Close()
        End If
    End Sub

End Class
