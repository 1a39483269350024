' Fills the ListadoFacturas table of dsFacturas and shows it in a ReportViewer at page width. The
' user can save that report as PDF or hand it to Impresion.Imprimir. Both buttons use the viewer's
' LocalReport, so they rely on the Load handler having filled the data first.
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text

Public Class formListaFacturas

    Private Sub FormListaFacturas_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Fill runs first so that the refresh below draws the report with these rows.
        Me.ListadoFacturasTableAdapter.Fill(Me.dsFacturas.ListadoFacturas)

        Me.ReportViewer1.RefreshReport()

        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.PageWidth

        Me.ReportViewer1.ZoomPercent = 100

        Me.ReportViewer1.RefreshReport()

        ' Centers the form across Principal's width and pins it to the top; for example, widths
        ' 1200 and 800 give X = 200.
        Me.Location = New Point(CInt((Principal.Width - Me.Width) / 2), 0)

    End Sub

    Private Sub BtnPdf_Click(sender As Object, e As EventArgs) Handles btnPdf.Click

        Dim guardar As New SaveFileDialog
        guardar.Title = "Exportar Reporte"
        guardar.Filter = "Adobe Acrobat (*.pdf)|*.pdf"
        guardar.FilterIndex = 1
        guardar.FileName = "Cuota Pdf"

        If guardar.ShowDialog = DialogResult.OK Then
            Dim mimetype As String = Nothing
            Dim encoding As String = Nothing
            Dim filenameExtension As String = Nothing
            Dim streams As String() = Nothing
            Dim warnings As Warning() = Nothing
            ' Passing Nothing as device info keeps the PDF renderer's defaults; the out values are
            ' not read afterwards.
            Dim bytes As Byte() = Me.ReportViewer1.LocalReport.Render("PDF", Nothing, mimetype, encoding, filenameExtension, streams, warnings)
            ' FileMode.Create overwrites any file already at the chosen path.
            Using fs As New FileStream(guardar.FileName, FileMode.Create)
                fs.Write(bytes, 0, bytes.Length)
                fs.Close()
            End Using
        End If
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click

        Impresion.Imprimir(Me.ReportViewer1.LocalReport)

    End Sub

End Class
