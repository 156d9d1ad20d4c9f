' Handles the wizard's offline path and the start of a new configuration; each handler sets stato
' and the navigation buttons, and calls nuovaTab after stato is set.
Imports System.io
Imports System.Net.sockets
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

#End Region

    Private Sub btnOffline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOffline.Click
        stato = Schermata.MENU_APPLICAZIONI
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False


        setOffline(True)
    End Sub
    ''' <summary>
    ''' True disables the configuration send, configuration test and instrument load buttons, and
    ''' False re-enables them; btnSendStrum stays enabled in both modes, and the flag is stored in
    ''' offline.
    ''' </summary>
    Private Sub setOffline(ByVal b As Boolean)
        offline = b
        If b = True Then
            btnTestCfg.Enabled = False
            btnLoadStrum.Enabled = False
            btnSendStrum.Enabled = True
            Btn_InviaCfg.Enabled = False

        Else

            Btn_InviaCfg.Enabled = True
            btnTestCfg.Enabled = True
            btnLoadStrum.Enabled = True
            btnSendStrum.Enabled = True
        End If
    End Sub



    Private Sub btnNuovaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovaCfg.Click

        stato = Schermata.CONFIGURAZIONE_SIM
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        ' Default configuration is read from file before nuovaTab runs.
        loadCfgDefFromFile()
        nuovaTab()
    End Sub

End Class
