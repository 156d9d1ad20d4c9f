Imports System.Drawing
Imports System.Reflection
Imports EasyQuadaTo

''' <summary>The wizard's pages as Procedura_guidata.resx lays them out, and the input rules on them.</summary>
Public Class LayoutTests

    ''' <summary>Types a key into a box as the keyboard does; True when the box refuses it.</summary>
    Private Shared Function Rifiuta(ByVal box As TextBox, ByVal ch As Char) As Boolean
        ' OnKeyPress is Protected, so reflection calls it to raise KeyPress through the box's
        ' handlers as a real key would. A handler refuses the character by setting Handled.
        Dim e As New KeyPressEventArgs(ch)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {e})
        Return e.Handled
    End Function

    <Fact>
    Public Sub PhoneBoxesTakeDigitsAndPlusNameBoxesLettersAndEnableCombosSwitchTheirGroup()
        Ui.Run(Sub()
                   Dim f As Procedura_guidata = Ui.Wizard()
                   Ui.Imposta(f, "stato", 11)
                   Ui.Chiama(f, "nuovaTab")
                   Application.DoEvents()

                   ' Number boxes accept digits and the plus sign only. The label box accepts
                   ' letters and spaces but refuses the plus sign.
                   Assert.False(Rifiuta(f.TextBoxNUMIN1, "7"c))
                   Assert.False(Rifiuta(f.TextBoxNUMIN1, "+"c))
                   Assert.True(Rifiuta(f.TextBoxNUMIN1, "a"c))
                   Assert.True(Rifiuta(f.TextBoxNUMIN1, " "c))
                   Assert.False(Rifiuta(f.TextBoxLabelIN1, "a"c))
                   Assert.False(Rifiuta(f.TextBoxLabelIN1, " "c))
                   Assert.True(Rifiuta(f.TextBoxLabelIN1, "+"c))

                   ' Leaving a number box puts the leading + in front of the number.
                   f.TextBoxNUMIN1.Text = "393331234567"
                   ' Moving ActiveControl onto the box and then off it raises the box's Leave.
                   ' DoEvents lets anything that Leave posted run before the check.
                   f.ActiveControl = f.TextBoxNUMIN1
                   f.ActiveControl = f.TextBoxCodiceInternazionale
                   Application.DoEvents()
                   Assert.Equal("+393331234567", f.TextBoxNUMIN1.Text)

                   ' Index 1 reads Enabled and turns the alarm group on; index 0 turns it off
                   ' again.
                   f.ComboBoxAlarmEnableIN1.SelectedIndex = 1
                   Assert.Equal("Enabled", f.ComboBoxAlarmEnableIN1.Text)
                   Assert.True(f.DratefenGroupBoxAllarme1.Enabled)
                   f.ComboBoxAlarmEnableIN1.SelectedIndex = 0
                   Assert.False(f.DratefenGroupBoxAllarme1.Enabled)
                   f.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub SerialSettingCombosReadAsTheCodeUsesThem()
        Ui.Run(Sub()
                   Dim f As Procedura_guidata = Ui.Wizard()
                   ' Both the order and the text are checked, since the code reads the items as
                   ' they stand.
                   Assert.Equal({"None", "Odd", "Even"}, f.cmbModbusParity.Items.Cast(Of String)())
                   ' Timer4_Tick takes the rate up to the first space.
                   For Each baud As String In f.cmbModbusBaud.Items
                       ' This keeps the part before the first space all digits; for example, "9600
                       ' bps" gives 9600.
                       Assert.Matches("^[0-9]+ bps$", baud)
                   Next
                   f.Dispose()
               End Sub)
    End Sub

    ''' <summary>
    ''' Lists what is wrong on a page: controls outside their parent, siblings that overlap, and
    ''' captions missing where a control needs one (a check box may take its caption from the label
    ''' just before it).
    ''' </summary>
    Private Shared Sub Controlla(ByVal pagina As Integer, ByVal parent As Control, ByVal errori As List(Of String))
        ' Child bounds are in the parent's client coordinates, so the client area starts at 0,0,
        ' and each child must lie wholly inside it.
        Dim area As New Rectangle(Point.Empty, parent.ClientSize)
        Dim figli As List(Of Control) = parent.Controls.Cast(Of Control)().ToList()
        For Each c As Control In figli
            If Not area.Contains(c.Bounds) Then errori.Add(String.Format("{0}: {1} outside {2}", pagina, c.Name, parent.Name))
            For Each d As Control In figli
                ' The ordinal name test reports each overlapping pair once and never compares a
                ' control with itself. Two controls with the same name are never compared.
                If String.CompareOrdinal(c.Name, d.Name) < 0 AndAlso c.Bounds.IntersectsWith(d.Bounds) Then
                    errori.Add(String.Format("{0}: {1} overlaps {2}", pagina, c.Name, d.Name))
                End If
            Next
            Dim serve As Boolean = TypeOf c Is Label OrElse TypeOf c Is Button OrElse TypeOf c Is GroupBox
            If TypeOf c Is CheckBox Then
                ' A check box needs its own caption unless a captioned label ends within 10 pixels
                ' of its left edge and overlaps it vertically. For example, a label with Right 120
                ' and a box with Left 125 qualify, since the gap is 5.
                serve = Not figli.Any(Function(l) TypeOf l Is Label AndAlso l.Text <> "" AndAlso
                                          Math.Abs(l.Right - c.Left) < 10 AndAlso l.Top < c.Bottom AndAlso c.Top < l.Bottom)
            End If
            If serve AndAlso c.Text.Trim() = "" Then errori.Add(String.Format("{0}: {1} has no caption", pagina, c.Name))
            ' Only group boxes are searched recursively; controls inside other containers are not
            ' checked.
            If TypeOf c Is GroupBox Then Controlla(pagina, c, errori)
        Next
    End Sub

    <Fact>
    Public Sub AdvancedChainShowsEveryPageLaidOutAndCaptionedUpToConfigurationComplete()
        Ui.Run(Sub()
                   Dim f As Procedura_guidata = Ui.Wizard()
                   ' Tipo_applicazione is Shared, so this choice stays in force after the test
                   ' ends.
                   Procedura_guidata.Tipo_applicazione = Procedura_guidata.Applicazione.AVANZATA
                   Ui.Imposta(f, "stato", 10)
                   Ui.Chiama(f, "nuovaTab")
                   f.btnAvanti.Enabled = True
                   Dim pagine As New List(Of Integer)
                   Dim errori As New List(Of String)
                   Do
                       pagine.Add(Ui.Pagina(f))
                       ' On each step only the first tab page is checked.
                       Controlla(Ui.Pagina(f), f.Tab.TabPages(0), errori)
                       ' The walk stops at 35, or after 61 pages if the chain loops, so a wrong
                       ' chain fails the assertion below instead of hanging.
                       If Ui.Pagina(f) = 35 OrElse pagine.Count > 60 Then Exit Do
                       Ui.Clic(f.btnAvanti)
                   Loop
                   Assert.Equal({10, 50, 11, 12, 29, 13, 14, 15, 16, 17, 46, 47, 48, 49, 18, 19, 20, 21, 22, 23, 24, 25, 26,
                                 27, 28, 30, 31, 32, 33, 38, 39, 40, 41, 9, 34, 35}, pagine)
                   Assert.Empty(errori)
                   ' The tab control must sit below the menu and above the Next button.
                   Assert.True(f.Tab.Bounds.Top >= f.MenuStrip1.Bottom)
                   Assert.True(f.Tab.Bounds.Bottom <= f.btnAvanti.Top)
                   f.Dispose()
               End Sub)
    End Sub

End Class
