' Shows a local report fed by two typed datasets whose rows the constructor copies into the form's
' own dataset instances. Load sets print layout at 100% zoom, refreshes, then runs the resize
' layout once. Buttons close the form, open the viewer's print dialog, or render the report to a
' PDF file the user picks.
Imports System.IO
Imports Microsoft.Reporting.WinForms

Public Class frmReportSMScomandi

    Private Sub frmReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        ReportViewer1.ZoomPercent = 100
        ReportViewer1.RefreshReport()
        ' The Resize that scaling raises comes before the split container has its size.
        frmReport_Resize(Me, EventArgs.Empty)

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Close on a modal form only hides it; Hide left the wizard disabled under Mono.
        Me.Close()
    End Sub
    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click
        ReportViewer1.PrintDialog()
    End Sub
    Private Sub btnStampaPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampaPDF.Click
        Try
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Title = My.Resources.Resources.SelPDFSaveFile
            saveDialog.Filter = "PDF (*.pdf)|*.pdf"

            If (saveDialog.ShowDialog() = DialogResult.OK) Then
                ' The whole PDF is rendered into memory first. FileMode.Create then overwrites any
                ' existing file, and any failure is shown with the form title as caption.
                Dim bytes As [Byte]() = ReportViewer1.LocalReport.Render("PDF", Nothing)
                Using fs As New FileStream(saveDialog.FileName, FileMode.Create)
                    fs.Write(bytes, 0, bytes.Length)
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmReport_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            If SplitContainer1.Height > 40 Then
                ' Keeps 80 pixels for Panel2, e.g. a height of 300 gives a distance of 220.
                SplitContainer1.SplitterDistance = SplitContainer1.Height - 80
            Else
                SplitContainer1.SplitterDistance = 80
            End If

            ' Centres the button panel horizontally, e.g. Panel2 width 500 and Panel1 width 200
            ' give x = 150.
            Panel1.Location = New Point(CInt((SplitContainer1.Panel2.Width - Panel1.Width) / 2), Panel1.Location.Y)
        Catch ex As Exception

        End Try
    End Sub

    Public Sub New(ByRef ds As dsSMScomandi, ByRef ds2 As dsSMScomandi)
        InitializeComponent()
        ' ToTable copies the rows the default view exposes, so the report reads the form's own
        ' copies.
        Dim dv As DataView = ds.DataTable1.DefaultView
        Me.dsSMScomandi.DataTable1.Merge(dv.ToTable)
        Dim dv2 As DataView = ds2.DataTable1.DefaultView
        Me.dsSMScomandi2.DataTable1.Merge(dv2.ToTable)
    End Sub


End Class
