''' <summary>
''' Modal language picker: the constructor preselects Italian or English, OK turns the combo index
''' into a culture code in cult, and Exit returns Cancel. Callers are expected to read cult only
''' after a DialogResult of OK.
''' </summary>
Public Class frmSelezioneLinguaggio
    ''' <summary>
    ''' Keeps its earlier value when the selected index is outside 0 to 7.
    ''' </summary>
    Public cult As String

    Private WithEvents frm As EasyQuadaTo.Procedura_guidata

    Private Sub frmSelezioneLinguaggio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult below is what ends ShowDialog for the caller.
        Me.Hide()
        If cmbL.SelectedIndex = 0 Then
            cult = "it"
        ElseIf cmbL.SelectedIndex = 1 Then
            cult = "en"
        ElseIf cmbL.SelectedIndex = 2 Then
            cult = "fr"
        ElseIf cmbL.SelectedIndex = 3 Then
            cult = "de"
        ElseIf cmbL.SelectedIndex = 4 Then
            cult = "es"
        ElseIf cmbL.SelectedIndex = 5 Then
            cult = "ru"
        ElseIf cmbL.SelectedIndex = 6 Then
            cult = "nl"
        ElseIf cmbL.SelectedIndex = 7 Then
            cult = "pt"
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing the form held in frm also cancels this dialog.
    ''' </summary>
    Private Sub frmEnd(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles frm.FormClosed
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub New(ByVal oldcult As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If oldcult = "it" Then
            cmbL.SelectedIndex = 0
        Else
            cmbL.SelectedIndex = 1
        End If
    End Sub
End Class
