''' <summary>
''' Shows a message over the calling form. Mode 1 shows it with OK alone; mode 2 asks for a
''' confirmation, and ShowDialog returns OK for yes and Cancel for no.
''' </summary>
Public Class frmVisualizzaMessaggio

    Public Sub New(ByVal modo As Integer, ByVal testo As String, ByVal posizione As Point, ByVal dimensione As Size)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txtMessaggio.Text = testo
        txtMessaggio.Select(0, 0)
        If modo = 1 Then
            btnAnnulla.Visible = False
            btnOK.Left = (Me.ClientSize.Width - btnOK.Width) \ 2
        End If
        Me.Location = New Point(posizione.X + (dimensione.Width - Me.Width) \ 2, posizione.Y + (dimensione.Height - Me.Height) \ 2)
    End Sub

End Class
