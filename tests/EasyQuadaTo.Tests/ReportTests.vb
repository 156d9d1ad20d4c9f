Imports System.Text
Imports System.Text.RegularExpressions
Imports EasyQuadaTo
Imports Res = EasyQuadaTo.My.Resources.Resources

''' <summary>The SMS command report (page 35) and the pocket card (page 36), read from their PDFs.</summary>
Public Class ReportTests

    ''' <summary>
    ''' Runs a report button of the wizard; while its report is shown, renders it as PDF and closes
    ''' it. Returns the texts of the PDF in order, each with its x.
    ''' </summary>
    Private Shared Function Report(ByVal f As Procedura_guidata, ByVal handler As String) As List(Of Tuple(Of String, String))
        ' Stays Nothing until the timer has rendered a report, so the decoding below fails if no
        ' modal report was ever seen.
        Dim pdf As Byte() = Nothing
        ' Ticks on this thread's message loop, which keeps running while the report is shown
        ' modally inside the handler call, so the PDF can be taken before the handler returns.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' The list is copied first because clicking OK closes a form and
                               ' changes Application.OpenForms during the loop.
                               For Each fm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If fm.Visible AndAlso fm.Modal Then
                                       ' Stopping at the first modal form means only one report is
                                       ' rendered for each call.
                                       t.Stop()
                                       ' Any modal form that is not the command report is cast as
                                       ' the pocket card, so another dialog opening here would
                                       ' throw InvalidCastException.
                                       If TypeOf fm Is frmReportSMScomandi Then
                                           pdf = CType(fm, frmReportSMScomandi).ReportViewer1.LocalReport.Render("PDF", Nothing)
                                           CType(fm, frmReportSMScomandi).btnOK.PerformClick()
                                       Else
                                           pdf = CType(fm, frmReportSMSfast).ReportViewer1.LocalReport.Render("PDF")
                                           CType(fm, frmReportSMSfast).btnOK.PerformClick()
                                       End If
                                   End If
                               Next
                           End Sub
        ' Started before the handler runs, because the handler does not return until the report is
        ' closed.
        t.Start()
        ' Invokes the wizard's private click handler by name, with a null sender and empty event
        ' arguments, in the same way a click would.
        Ui.Chiama(f, handler, Nothing, EventArgs.Empty)
        t.Dispose()
        ' Closed by its OK button, the report gives the wizard back.
        Assert.True(f.Enabled)
        ' Code page 1252 maps each byte to one character, so the PDF operators can be matched as
        ' text.
        Dim text As String = Encoding.GetEncoding(1252).GetString(pdf)
        Assert.StartsWith("%PDF-", text)
        Assert.EndsWith("%%EOF" & vbLf, text)
        ' Takes the x of each Td and the string shown by the Tj after it, then removes backslash
        ' escapes; for example "72.5 700 Td (a\(b\)) Tj" gives ("72.5", "a(b)"). The x stays a
        ' string, so column membership is an exact text match.
        Return Regex.Matches(text, "([0-9.]+) [0-9.]+ Td \(((?:\\.|[^\\)])*)\) Tj").Cast(Of Match)() _
            .Select(Function(m) Tuple.Create(m.Groups(1).Value, Regex.Replace(m.Groups(2).Value, "\\(.)", "$1"))).ToList()
    End Function

    <Fact>
    Public Sub SmsCommandReportHasOneRowPerCommandUnderItsHeader()
        Ui.Run(Sub()
                   Dim f As Procedura_guidata = Ui.Wizard()
                   Dim testi = Report(f, "Button11_Click")
                   ' Splitting on both CR and LF and dropping empty entries turns CRLF-separated
                   ' resource text into one command per line.
                   Dim comandi() As String = Res.rpSMScmds.Split({Chr(13), Chr(10)}, StringSplitOptions.RemoveEmptyEntries)
                   ' The first column: the title, the column's title, then the commands.
                   Dim x As String = testi.First(Function(t) t.Item2 = Res.rpSMScomandiC1).Item1
                   ' No other text may share this x, so a command missing or out of place in the
                   ' column fails the test.
                   Assert.Equal({Res.rpTitleSMScomandi, Res.rpSMScomandiC1}.Concat(comandi), testi.Where(Function(t) t.Item1 = x).Select(Function(t) t.Item2))
                   ' Skip(1) passes over the title, so the four column headers must come directly
                   ' after it, in order.
                   Assert.Equal({Res.rpSMScomandiC1, Res.rpSMScomandiC2, Res.rpSMScomandiC3, Res.rpSMScomandiC4}, testi.Skip(1).Take(4).Select(Function(t) t.Item2))
                   ' The PDF's last text must be the last line of the examples resource.
                   Assert.Equal(Res.rpSMSexamples.Split({Chr(13), Chr(10)}, StringSplitOptions.RemoveEmptyEntries).Last(), testi.Last().Item2)
                   f.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub PocketCardHasTheQuickCommandsWithSecondsTheFreeCallAndThePasswordWhenChosen()
        Ui.Run(Sub()
                   Dim f As Procedura_guidata = Ui.Wizard()
                   ' The combo index chosen for each of the 16 quick commands, so the card's row i
                   ' shows the item at indici(i).
                   Dim indici() As Integer = {3, 4, 7, 8, 1, 2, 5, 6, 9, 10, 11, 12, 13, 14, 15, 16}
                   ' Indices 3 and 7 are timed by output 1, 4 and 8 by output 2.
                   Dim secondi As New Dictionary(Of Integer, String) From {{3, " 15s"}, {4, " 45s"}, {7, " 15s"}, {8, " 45s"}}
                   Dim attesi As New List(Of String)
                   ' The two output timings that the rows timed by outputs 1 and 2 show as " 15s"
                   ' and " 45s".
                   CType(Ui.Campo(f, "_numUpDownTemporizzazioneOut1"), NumericUpDown).Value = 15
                   CType(Ui.Campo(f, "_numUpDownTemporizzazioneOut2"), NumericUpDown).Value = 45
                   For i As Integer = 0 To 15
                       Dim c As ComboBox = CType(Ui.Campo(f, "_ComboBoxFast" & i), ComboBox)
                       c.SelectedIndex = indici(i)
                       attesi.Add(i.ToString())
                       ' Each row is expected as its number, then the item text plus any timing
                       ' suffix; for example, combo 1 gets index 4, which is timed by output 2, so
                       ' it reads "<item> 45s".
                       attesi.Add(c.SelectedItem.ToString() & If(secondi.ContainsKey(indici(i)), secondi(indici(i)), ""))
                   Next
                   Dim gratuito As ComboBox = CType(Ui.Campo(f, "_ComboBoxComandoCostoZero"), ComboBox)
                   ' Index 21 is the free-call command that the card's first line names.
                   gratuito.SelectedIndex = 21
                   CType(Ui.Campo(f, "_ComboBoxPrintPassword"), ComboBox).SelectedIndex = 0
                   CType(Ui.Campo(f, "_TextBoxPasswordTascabile"), TextBox).Text = "7788"
                   Dim intestazione() As String = {Res.rpCostoZero & " : " & gratuito.SelectedItem.ToString(), Res.rpTitleSMSfast}
                   ' With print-password index 0 and password "7788", the expected order is the
                   ' free-call line, the title, the 32 row texts, and then the password line.
                   Assert.Equal(intestazione.Concat(attesi).Concat({Res.rpPsw & " : 7788"}), Report(f, "ButtonViewTascabile_Click").Select(Function(t) t.Item2))
                   CType(Ui.Campo(f, "_ComboBoxPrintPassword"), ComboBox).SelectedIndex = 1
                   ' The same wizard is used with print-password index 1, and the only change in
                   ' the card is that the password line is gone.
                   Assert.Equal(intestazione.Concat(attesi), Report(f, "ButtonViewTascabile_Click").Select(Function(t) t.Item2))
                   f.Dispose()
               End Sub)
    End Sub

End Class
