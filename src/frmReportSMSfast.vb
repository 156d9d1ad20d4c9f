' Shows the rows of a supplied dsSMSfast dataset in a ReportViewer at 100% print layout, and lets
' the user print the report or save it as a PDF file. The constructor copies the data in before
' the form loads, and Load then renders the report. Resize keeps the lower split panel 80 pixels
' tall and centres Panel1 in it.
Imports System.IO

Public Class frmReportSMSfast

    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100

        ' Renders the report with the rows the constructor merged in; the resize call then lays
        ' out the split once its size is known.
        Me.ReportViewer1.RefreshReport()
        ' The Resize that scaling raises comes before the split container has its size.
        frmReport_Resize(Me, EventArgs.Empty)

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click
        Me.ReportViewer1.PrintDialog()
    End Sub

    Private Sub btnStampaPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampaPDF.Click
        Try
            Dim fd As New SaveFileDialog
            fd.Title = My.Resources.SelPDFSaveFile
            fd.Filter = "PDF (*.pdf)|*.pdf"
            If fd.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Rendering happens only after the user confirms a file name, so cancelling the
                ' dialog costs no render.
                Dim FilePDF As Byte() = Me.ReportViewer1.LocalReport.Render("PDF")
                ' FileMode.Create overwrites an existing file of the same name.
                Using FStream As FileStream = New FileStream(fd.FileName, FileMode.Create)
                    FStream.Write(FilePDF, 0, FilePDF.Length)
                End Using
            End If
        Catch ex As Exception
            ' Any render or write failure is shown under the form's title instead of ending the
            ' program.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmReport_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Height 500 gives a splitter at 420, leaving 80 pixels below; if that breaks
        ' Panel1MinSize, fall back to 80 for the top, and if neither fits, leave the splitter
        ' alone.
        If SplitContainer1.Height - 80 >= SplitContainer1.Panel1MinSize Then
            SplitContainer1.SplitterDistance = SplitContainer1.Height - 80
        ElseIf SplitContainer1.Height - SplitContainer1.Panel2MinSize - SplitContainer1.SplitterWidth >= 80 Then
            SplitContainer1.SplitterDistance = 80
        End If
        ' The Double from / is rounded to even on conversion, so widths 401 and 200 give X = 100.
        Panel1.Location = New Point((SplitContainer1.Panel2.Width - Panel1.Width) / 2, Panel1.Location.Y)
    End Sub

    Public Sub New(ByRef ds As dsSMSfast)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim dv As DataView = ds.DataTable1.DefaultView
        ' ToTable copies only the rows the default view shows, so the caller's dataset is not
        ' changed by the report.
        dsSMSfast.DataTable1.Merge(dv.ToTable)

    End Sub
End Class
