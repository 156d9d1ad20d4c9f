' Turns a combo box selection into text holding the item and its index, and restores the selection
' from that text by reading the number after the last comma.
Imports EasyQuadaTo.Utility.ModuleRegistry
Imports EasyQuadaTo.Utility.ModuleStringhe
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form


    Private Function encodeCmb(ByRef c As ComboBox) As String
        Try
            Dim r As String = ""
            r = c.Items(c.SelectedIndex)
            ' For item "Roma" at index 2 this gives "Roma,2".
            r = r & "," & String.Format("{0}", c.SelectedIndex)
            Return r
        Catch ex As Exception
            ' With no selection, SelectedIndex is -1, so Items(-1) throws and an empty string is
            ' returned.
            Return ""
        End Try
    End Function
    Private Sub decodeCmb(ByRef c As ComboBox, ByVal s As String)
        Try
            ' Reading only after the last comma still finds the index when the item text itself
            ' contains commas.
            Dim i As String = s.Substring(s.LastIndexOf(",") + 1)
            ' If the text after the comma is not a valid index, this throws and the current
            ' selection stays as it was.
            c.SelectedIndex = i
        Catch ex As Exception

        End Try
    End Sub
End Class
