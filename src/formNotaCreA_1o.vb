' Shows the NotaCredito table from dsNotasCredito in a report viewer and offers PDF export and
' printing. Loading fills the dataset first, then refreshes the viewer so the rendered report
' contains those rows. Export and print both use the viewer's LocalReport.
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Printing
Imports System.IO
Public Class formNotaCreA_1o
    Private Sub FormNotaCreA_1o_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.NotaCreditoTableAdapter.Fill(Me.dsNotasCredito.NotaCredito)

        ReportViewer1.RefreshReport()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = ZoomMode.Percent
        ReportViewer1.ZoomPercent = 100
        ReportViewer1.RefreshReport()


        ' Places the form at the top, centered across Principal's width. For example, widths of
        ' 1000 and 600 give x = 200.
        Me.Location = New Point((Principal.Width - Me.Width) / 2, 0)
    End Sub

    Private Sub BtnPdf_Click(sender As Object, e As EventArgs) Handles btnPdf.Click
        Dim archivo As New SaveFileDialog
        archivo.Title = "Exportar Reporte"
        archivo.Filter = "Adobe Acrobat (*.pdf)|*.pdf"
        archivo.FilterIndex = 1
        archivo.FileName = "Cuota Pdf"

        If archivo.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim encoding As String = Nothing
            Dim mimeType As String = Nothing
            Dim extension As String = Nothing
            Dim streamids As String() = Nothing
            Dim bytes As Byte() = Nothing
            Dim warnings As Warning() = Nothing

            ' Returns the rendered PDF as a byte array. The encoding, MIME type, extension, stream
            ' and warning outputs are ignored.
            bytes = ReportViewer1.LocalReport.Render("PDF", Nothing, encoding, mimeType, extension, streamids, warnings)
            ' Creates the file, or overwrites it if it already exists.
            Using fs7 As New FileStream(archivo.FileName, FileMode.Create)
                fs7.Write(bytes, 0, bytes.Length)
                fs7.Close()
            End Using
        End If
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        ' Hands the LocalReport to Impresion.Imprimir.
        Call Impresion.Imprimir(ReportViewer1.LocalReport)
    End Sub
End Class
