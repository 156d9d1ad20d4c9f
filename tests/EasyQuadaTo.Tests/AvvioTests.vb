Imports EasyQuadaTo

''' <summary>The start and the wizard's own buttons: Next, Back, Home and Exit.</summary>
Public Class AvvioTests

    ''' <summary>
    ''' A new empty settings file has no LANGUAGE yet. The first read shows the language form, saves
    ''' "en" and returns it. The second read finds the saved value and shows nothing more, so
    ''' d.Testi still holds a single entry.
    ''' </summary>
    <Fact>
    Public Sub FirstStartAsksTheLanguageAndLaterStartsDoNot()
        Ui.Run(Sub()
                   Dim file As String = Path.GetTempFileName()
                   Using d As New Dialoghi()
                       Assert.Equal("en", Global.EasyQuadaTo.My.MyApplication.LeggiLingua(file))
                       Assert.Equal({"frmSelezioneLinguaggio"}, d.Testi)
                       Assert.Equal("en", clsINI.INI_LEGGI(file, "GENERAL", "LANGUAGE", ""))
                       Assert.Equal("en", Global.EasyQuadaTo.My.MyApplication.LeggiLingua(file))
                       Assert.Single(d.Testi)
                   End Using
               End Sub)
    End Sub

    ''' <summary>The start with LANGUAGE=it shows the Italian texts, with LANGUAGE=en the English ones.</summary>
    <Fact>
    Public Sub StartShowsTheLanguageOfTheSettingsFile()
        ' Each entry holds a language code, the expected text of the Next button and the expected
        ' exit question in that language.
        For Each lingua As String() In {({"it", "Avanti >", "Vuoi chiudere il programma?"}), ({"en", "Next >", "Do you want to close the program?"})}
            Ui.Run(Sub()
                       Dim file As String = Ui.Ini()
                       clsINI.INI_SCRIVI(file, "GENERAL", "LANGUAGE", lingua(0))
                       ' The wizard is built directly, with the language that LeggiLingua reads
                       ' from the file.
                       Dim f As New Procedura_guidata(file, Global.EasyQuadaTo.My.MyApplication.LeggiLingua(file))
                       f.Show()
                       Assert.Equal(lingua(1), f.btnAvanti.Text)
                       ' Answering Cancel keeps the wizard open; only the text of the question is
                       ' checked.
                       Using d As New Dialoghi(DialogResult.Cancel)
                           f.ExitToolStripMenuItem.PerformClick()
                           Application.DoEvents()
                           Assert.Equal({lingua(2)}, d.Testi)
                       End Using
                       f.Dispose()
                   End Sub)
        Next
    End Sub

    ''' <summary>
    ''' Pages are checked by number. From page 1 the Next button leads where stato points, and the
    ''' Back button also follows stato rather than retracing the pages visited.
    ''' </summary>
    <Fact>
    Public Sub WizardOpensOnItsFirstPageAndNextBackHomeMoveIt()
        Ui.Run(Sub()
                   Dim f As Procedura_guidata = Ui.Wizard()
                   Assert.Equal(0, Ui.Pagina(f))
                   Assert.False(f.btnIndietro.Enabled)
                   Ui.Clic(f.btnAvanti)
                   Assert.Equal(1, Ui.Pagina(f))
                   Assert.False(f.btnAvanti.Enabled)
                   ' Page 1 leaves Next disabled, so it is enabled by hand. With stato at 10, the
                   ' next page is 50.
                   Ui.Imposta(f, "stato", 10)
                   f.btnAvanti.Enabled = True
                   Ui.Clic(f.btnAvanti)
                   Assert.Equal(50, Ui.Pagina(f))
                   Ui.Imposta(f, "stato", 7)
                   ' With stato at 7, Back walks through pages 6, 3, 43 and 1 in that order.
                   For Each pagina As Integer In {6, 3, 43, 1}
                       Ui.Clic(f.btnIndietro)
                       Assert.Equal(pagina, Ui.Pagina(f))
                   Next
                   Assert.False(f.btnAvanti.Enabled)
                   ' Home goes back to page 0, turns Next on again and turns Back off.
                   Ui.Clic(f.ButtonHome)
                   Assert.Equal(0, Ui.Pagina(f))
                   Assert.True(f.btnAvanti.Enabled)
                   Assert.False(f.btnIndietro.Enabled)
                   f.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub LanguageMenuSavesTheChoiceAndWarnsOfTheRestart()
        Ui.Run(Sub()
                   Dim file As String = Ui.Ini()
                   Dim f As Procedura_guidata = Ui.Wizard(file)
                   ' The setting is changed to "it" after the wizard is built. Reading "en"
                   ' afterwards therefore shows that the menu wrote the new choice.
                   clsINI.INI_SCRIVI(file, "GENERAL", "LANGUAGE", "it")
                   Using d As New Dialoghi()
                       f.LinguaToolStripMenuItem1.PerformClick()
                       Application.DoEvents()
                       ' The language form is shown first, then the warning that a restart is
                       ' needed.
                       Assert.Equal({"frmSelezioneLinguaggio", Global.EasyQuadaTo.My.Resources.avvertimentoRestart}, d.Testi)
                   End Using
                   Assert.Equal("en", clsINI.INI_LEGGI(file, "GENERAL", "LANGUAGE", ""))
                   f.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksAndClosesOnlyOnYes()
        Ui.Run(Sub()
                   Dim f As Procedura_guidata = Ui.Wizard()
                   ' The answers are given in order: Cancel to the first exit question, OK to the
                   ' second.
                   Using d As New Dialoghi(DialogResult.Cancel, DialogResult.OK)
                       f.ExitToolStripMenuItem.PerformClick()
                       ' DoEvents processes the queued messages, so any close has taken effect
                       ' before Visible is checked.
                       Application.DoEvents()
                       Assert.True(f.Visible)
                       f.ExitToolStripMenuItem.PerformClick()
                       Application.DoEvents()
                       Assert.False(f.Visible)
                       ' The FinePrg question is asked on both clicks, including the one that was
                       ' cancelled.
                       Assert.Equal({Global.EasyQuadaTo.My.Resources.FinePrg, Global.EasyQuadaTo.My.Resources.FinePrg}, d.Testi)
                   End Using
               End Sub)
    End Sub

End Class
