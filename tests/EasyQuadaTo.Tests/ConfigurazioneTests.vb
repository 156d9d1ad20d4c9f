Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports EasyQuadaTo

''' <summary>
''' Configuration files: a new configuration from the type's default file, Save and Load of a
''' .quadato file, and the error of a file with a bad value.
''' </summary>
Public Class ConfigurazioneTests

    ''' <summary>The wizard's controls are WithEvents properties.</summary>
    Private Shared Function C(ByVal f As Procedura_guidata, ByVal name As String) As Object
        ' Reads a property rather than a field, whatever its access, on the given wizard. An
        ' unknown name makes GetProperty return Nothing, so the call fails with a
        ' NullReferenceException instead of yielding Nothing.
        Return GetType(Procedura_guidata).GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f)
    End Function

    ''' <summary>
    ''' Opens the wizard and points the default files at the copies beside the tested program (the
    ''' program looks beside its executable, which in a test is the runner).
    ''' </summary>
    Private Shared Function Wizard() As Procedura_guidata
        Dim f As Procedura_guidata = Ui.Wizard()
        ' The directory of the assembly that defines Procedura_guidata, not of the running test
        ' host.
        Dim dir As String = Path.GetDirectoryName(GetType(Procedura_guidata).Assembly.Location)
        For Each fi As FieldInfo In GetType(Procedura_guidata).GetFields(BindingFlags.Public Or BindingFlags.Static)
            ' Keeps only the file name of each shared default path and re-roots it in that
            ' directory. Because Path.GetFileName of an already rewritten path gives the same
            ' name, repeated calls leave the fields unchanged. The fields are shared, so later
            ' wizards in the same process see the new paths too.
            If fi.Name.StartsWith("default_ini_") Then fi.SetValue(Nothing, Path.Combine(dir, Path.GetFileName(CStr(fi.GetValue(Nothing)))))
        Next
        Return f
    End Function

    ''' <summary>From the first page, offline, the type's button, then New configuration.</summary>
    Private Shared Sub NuovaConfigurazione(ByVal f As Procedura_guidata, ByVal tipo As String)
        ' Starting from ButtonHome puts the wizard back on its first page, so a second call on the
        ' same form behaves like the first.
        Ui.Clic(f.ButtonHome)
        Ui.Clic(f.btnAvanti)
        Ui.Clic(CType(C(f, "btnOffline"), Button))
        Ui.Clic(CType(C(f, tipo), Button))
        ' Loops with no limit: if Avanti never leads to page 3 for this type, the test hangs here.
        While Ui.Pagina(f) <> 3
            Ui.Clic(f.btnAvanti)
        End While
        Ui.Clic(CType(C(f, "btnNuovaCfg"), Button))
    End Sub

    <Fact>
    Public Sub NewConfigurationFillsThePagesFromEachTypesDefaultFile()
        ' Type button, then a control that the type's file sets away from the baseline.
        Dim tipi(,) As Object = {{"ButtonCancelli", "ComboBoxComandoCostoZeroEnable", "SelectedIndex", 1},
                                 {"ButtonSolare", "comboPesatura3", "SelectedIndex", 1},
                                 {"ButtonCaldaie", "NumericUpDownAlarmValueTempMax", "Value", 80D},
                                 {"ButtonTimer", "CheckBoxVenTimer2", "Checked", True},
                                 {"ButtonVending", "NumericUpDownAlarmvalueCount4", "Value", 1000D},
                                 {"ButtonBlackout", "CheckBoxInviaSMSVrete", "Checked", True},
                                 {"ButtonAntifurto", "TextBoxAlarmTextIN4", "Text", "ALARM IN4"},
                                 {"ButtonAvanzata", "ComboBoxComandoCostoZeroEnable", "SelectedIndex", 0}}
        ' Each culture gets its own Ui.Run, and its culture is set on that thread before the
        ' wizard is built there.
        For Each cultura As String In {"en", "it"}
            Ui.Run(Sub()
                       Thread.CurrentThread.CurrentCulture = CultureInfo.CreateSpecificCulture(cultura)
                       Dim f As Procedura_guidata = Wizard()
                       Using d As New Dialoghi()
                           For i As Integer = 0 To tipi.GetLength(0) - 1
                               ' The last key the load reads: it changes only when every read succeeded.
                               f.NumericUpDownMinutiTimerMensile4.Value = 59
                               NuovaConfigurazione(f, CStr(tipi(i, 0)))
                               Assert.Empty(d.Testi)
                               ' Page 10 is where a new configuration lands once its type's file
                               ' has loaded.
                               Assert.Equal(10, Ui.Pagina(f))
                               Assert.Equal(0D, f.NumericUpDownMinutiTimerMensile4.Value)
                               Dim ctl As Object = C(f, CStr(tipi(i, 1)))
                               ' Reads the property named in the third column by reflection and
                               ' compares the boxed values. The expected values are written as 80D
                               ' and 1000D because NumericUpDown.Value is Decimal, and a boxed
                               ' Integer 80 would not equal a boxed Decimal 80.
                               Assert.Equal(tipi(i, 3), ctl.GetType().GetProperty(CStr(tipi(i, 2))).GetValue(ctl))
                           Next
                       End Using
                       f.Dispose()
                   End Sub)
        Next
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackIntoTheSameControls()
        Ui.Run(Sub()
                   Dim file As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".quadato")
                   Dim f As Procedura_guidata = Wizard()
                   ' The same file name answers both the save dialog and the later load dialog, so
                   ' the test round-trips one path.
                   Using d As New DialoghiFile(file)
                       NuovaConfigurazione(f, "ButtonCancelli")
                       ' Values away from the gate's defaults, on several pages.
                       f.ComboBoxPin.SelectedIndex = 0
                       f.TextBoxPinCode.Text = "1234"
                       f.ComboBoxAbilitaNUMIN2.SelectedIndex = 1
                       f.TextBoxNUMIN2.Text = "+393331234567"
                       f.comboPesatura2.SelectedIndex = 1
                       f.NumericUpDownPesoImpulsoCount2.Value = 25
                       f.NumericUpDownDelayVreteAlarm.Value = 30
                       f.CheckBoxInviaSMSVrete.Checked = True
                       f.ComboBoxFast5.SelectedIndex = 21
                       f.ComboBoxTipoTimer1.SelectedIndex = 2
                       f.NumericUpDownGiornoTimerMensile1.Value = 15
                       ' Save is on page 35. The loop relies on Avanti reaching that page from
                       ' wherever the edits left the wizard.
                       While Ui.Pagina(f) <> 35
                           Ui.Clic(f.btnAvanti)
                       End While
                       Ui.Clic(f.btnSaveCfgFile)
                       Assert.True(System.IO.File.Exists(file))

                       ' A fresh gate configuration resets the controls. The two checks below
                       ' confirm this, so the values checked after the load can only come from the
                       ' file.
                       NuovaConfigurazione(f, "ButtonCancelli")
                       Assert.Equal("", f.TextBoxPinCode.Text)
                       Assert.Equal(2D, f.NumericUpDownDelayVreteAlarm.Value)
                       ' Back from page 10 to the choice page, then Modify and Load, which leads
                       ' to page 7 when the file is read without errors.
                       Ui.Clic(f.btnIndietro)
                       Ui.Clic(f.btnModCfg)
                       Ui.Clic(f.btnLoadFile)
                       Assert.Empty(d.Testi)
                       Assert.Equal(7, Ui.Pagina(f))
                       Assert.Equal(0, f.ComboBoxPin.SelectedIndex)
                       Assert.Equal("1234", f.TextBoxPinCode.Text)
                       Assert.Equal(1, f.ComboBoxAbilitaNUMIN2.SelectedIndex)
                       Assert.Equal("+393331234567", f.TextBoxNUMIN2.Text)
                       Assert.Equal(1, f.comboPesatura2.SelectedIndex)
                       Assert.Equal(25D, f.NumericUpDownPesoImpulsoCount2.Value)
                       Assert.Equal(30D, f.NumericUpDownDelayVreteAlarm.Value)
                       Assert.True(f.CheckBoxInviaSMSVrete.Checked)
                       Assert.Equal(21, f.ComboBoxFast5.SelectedIndex)
                       Assert.Equal(2, f.ComboBoxTipoTimer1.SelectedIndex)
                       Assert.Equal(15D, f.NumericUpDownGiornoTimerMensile1.Value)
                   End Using
                   f.Dispose()
                   System.IO.File.Delete(file)
               End Sub)
    End Sub

    <Fact>
    Public Sub FileWithAValueOutOfItsControlsRangeReportsErrLoadFile()
        Ui.Run(Sub()
                   Dim file As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".quadato")
                   Dim f As Procedura_guidata = Wizard()
                   ' The gate's defaults with an input delay above the control's Maximum of 99.
                   System.IO.File.WriteAllLines(file, System.IO.File.ReadAllLines(Procedura_guidata.default_ini_gate).Select(Function(l) If(l.StartsWith("DelayIN2="), "DelayIN2=500", l)))
                   Using d As New DialoghiFile(file)
                       NuovaConfigurazione(f, "ButtonCancelli")
                       Ui.Clic(f.btnIndietro)
                       Ui.Clic(f.btnModCfg)
                       Ui.Clic(f.btnLoadFile)
                       ' The error text comes first, and two dialogs appear in all. The wizard
                       ' stays on page 6 instead of moving on to page 7.
                       Assert.Equal(Global.EasyQuadaTo.My.Resources.ErrLoadFile, d.Testi(0))
                       Assert.Equal(2, d.Testi.Count)
                       Assert.Equal(6, Ui.Pagina(f))
                   End Using
                   f.Dispose()
                   System.IO.File.Delete(file)
               End Sub)
    End Sub

End Class

''' <summary>
''' Answers the file dialogs (Mono's own dialog form) with a file name, and the program's message
''' dialogs with OK, recording their texts.
''' </summary>
Public Class DialoghiFile
    Implements IDisposable

    ''' <summary>
    ''' The texts of the message dialogs, in the order they were answered. They are filled on the
    ''' thread that runs the timer.
    ''' </summary>
    Public ReadOnly Testi As New List(Of String)
    Public NomeFile As String
    ''' <summary>
    ''' A Windows Forms timer ticks on the thread that pumps its messages. It therefore also ticks
    ''' inside a modal dialog's message loop, which is when the dialogs must be answered.
    ''' </summary>
    Private WithEvents timer As New System.Windows.Forms.Timer With {.Interval = 50}

    Public Sub New(ByVal nomeFile As String)
        Me.NomeFile = nomeFile
        timer.Start()
    End Sub

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        ' A snapshot, because answering a dialog closes it and changes OpenForms during the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Only visible modal forms that are still unanswered are handled. A form whose
            ' DialogResult is already set may still be visible at the next tick, and this check
            ' keeps it from being counted twice.
            If Not (f.Visible AndAlso f.Modal AndAlso f.DialogResult = DialogResult.None) Then Continue For
            Dim msg As frmVisualizzaMessaggio = TryCast(f, frmVisualizzaMessaggio)
            If msg IsNot Nothing Then
                Testi.Add(msg.txtMessaggio.Text)
                msg.DialogResult = DialogResult.OK
            ElseIf f.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm" Then
                For Each cb As ComboBox In Tutti(f).OfType(Of ComboBox)()
                    ' Only a plain ComboBox with an editable DropDown style receives the file
                    ' name. Subclasses and DropDownList boxes are left alone.
                    If cb.GetType() Is GetType(ComboBox) AndAlso cb.DropDownStyle = ComboBoxStyle.DropDown Then cb.Text = NomeFile
                Next
                ' Clicking the AcceptButton confirms the dialog with the text just typed.
                CType(f.AcceptButton, Button).PerformClick()
            End If
        Next
    End Sub

    Private Shared Function Tutti(ByVal c As Control) As IEnumerable(Of Control)
        ' Walks the tree depth-first: each child, then all of its descendants.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Tutti(x)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopping the timer ends the answering, so any dialog opened after Dispose stays open.
        timer.Dispose()
    End Sub
End Class
