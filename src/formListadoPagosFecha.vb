' Fills the date-based payments table on load and displays it in a report viewer in print layout
' at 100% zoom, centered over Principal. The user can then export the rendered report to a PDF
' file or pass it to Impresion for printing. Both buttons act on the same LocalReport, so they
' reflect whatever data the load step put into the table.
Imports System.IO
Public Class formListadoPagosFecha
    Private Sub FormListadoPagosFecha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The report reads dtPagosFecha, so it has to be filled before RefreshReport, or the
        ' viewer shows no rows.
        Me.dtPagosFechaTableAdapter.Fill(Me.dsPagos.dtPagosFecha)

        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100
        Me.ReportViewer1.RefreshReport()
        ' X is half the width difference with Principal; for example, (1000 - 600) / 2 = 200. CInt
        ' rounds odd differences to the nearest integer.
        Me.Location = New Point(CInt((Principal.Width - Width) / 2), 0)
    End Sub

    Private Sub BtnPdf_Click(sender As Object, e As EventArgs) Handles btnPdf.Click
        Dim exportSFD As New SaveFileDialog
        exportSFD.Title = "Exportar Reporte"
        exportSFD.Filter = "Adobe Acrobat (*.pdf)|*.pdf"
        exportSFD.FilterIndex = 1
        exportSFD.FileName = "Cuota Pdf"
        If exportSFD.ShowDialog() = DialogResult.OK Then
            Dim warnings() As Microsoft.Reporting.WinForms.Warning = Nothing
            Dim streamIds() As String = Nothing
            Dim mimeType As String = Nothing
            Dim encoding As String = Nothing
            Dim extension As String = Nothing

            ' Passing Nothing as device info uses the PDF renderer's default page settings.
            Dim bytes As Byte() = ReportViewer1.LocalReport.Render("PDF", Nothing, mimeType, encoding, extension, streamIds, warnings)

            ' The Using block disposes the stream even if Write throws.
            Using stream As System.IO.FileStream = New FileStream(exportSFD.FileName, FileMode.Create)

                stream.Write(bytes, 0, bytes.Length)

                stream.Close()
            End Using

        End If

    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Impresion.Imprimir(ReportViewer1.LocalReport)
    End Sub
End Class
