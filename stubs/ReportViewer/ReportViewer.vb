' Stand-in for Microsoft.Reporting.WinForms.ReportViewer, which no registry serves here.
Namespace Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Enum ZoomMode
        FullPage
        PageWidth
        Percent
    End Enum

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public Property EnableExternalImages As Boolean
        Public Property ReportEmbeddedResource As String

        Public Function Render(ByVal format As String) As Byte()
            Throw New NotImplementedException()
        End Function

        Public Function Render(ByVal format As String, ByVal deviceInfo As String) As Byte()
            Throw New NotImplementedException()
        End Function
    End Class

    Public Class ReportViewer
        Inherits Control

        Public ReadOnly Property LocalReport As New LocalReport
        Public Property ZoomMode As ZoomMode
        Public Property ZoomPercent As Integer

        Public Sub SetDisplayMode(ByVal mode As DisplayMode)
            Throw New NotImplementedException()
        End Sub

        Public Sub RefreshReport()
            Throw New NotImplementedException()
        End Sub

        Public Function PrintDialog() As DialogResult
            Throw New NotImplementedException()
        End Function
    End Class

End Namespace
