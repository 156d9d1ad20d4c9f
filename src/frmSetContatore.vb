''' <summary>
''' Asks for the new value of a counter or a total. The caller reads numNewVal after ShowDialog
''' returns OK.
''' </summary>
Public Class frmSetContatore

    Public Sub New(ByVal valoreAttuale As String, ByVal decimali As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lblAttuale.Text = "Current value: " & valoreAttuale
        numNewVal.DecimalPlaces = decimali
        numNewVal.Minimum = 0
        numNewVal.Increment = CDec(10 ^ -decimali)
        Dim valore As Decimal
        If Decimal.TryParse(valoreAttuale, valore) AndAlso valore >= 0 Then numNewVal.Value = valore
    End Sub

End Class
