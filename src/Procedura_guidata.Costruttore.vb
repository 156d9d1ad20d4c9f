Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates the wizard with the program's settings file and the culture chosen at the start.
    ''' </summary>
    Public Sub New(ByVal inifile As String, ByVal cult As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.inifile = inifile
        Me.cult = cult
        mCom = New Controlli.clsSeriale()
        mRtu = New Controlli.clsModbus()
        hexImage = New HexImage()
        openFileDialog1 = New OpenFileDialog()
        comandiVelociId = New Dictionary(Of Integer, Integer)
        codiciInternazionali = New Dictionary(Of Integer, String)
        statoInternazionali = New Dictionary(Of Integer, String)
        ReDim postiOccupati(249)
        ReDim simNumeri(249)
        impostaChiavi()
    End Sub

    Private Sub ButtonHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHome.Click
        Timer2.Stop()
        Timer4.Stop()
        Timer5.Stop()
        stato = Schermata.INTRO
        txtStato.Text = My.Resources.StNonConnesso
        btnAvanti.Enabled = True
        btnIndietro.Enabled = False
        nuovaTab()
    End Sub

End Class
