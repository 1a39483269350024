' Fills the dsCtasCtes Articulos1f table when the form opens and displays it in a report viewer
' using print layout and 100% zoom. The loaded local report is shared by both buttons: PDF export
' renders it to a file the user selects, and printing hands it to Impresion.Imprimir. Filling
' comes first so that every refresh shows the loaded data.
Imports System.Data.SqlClient
Imports System.IO
Imports Microsoft.Reporting.WinForms

Public Class formListaCtaCteArticulos1f
    Private Sub FormListaCtaCteArticulos1f_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Articulos1fTableAdapter.Fill(Me.dsCtasCtes.Articulos1f)
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = ZoomMode.Percent
        ReportViewer1.ZoomPercent = 100
        Me.ReportViewer1.RefreshReport()

        ' Places the form at the top, centered across Principal's width; a 1000-wide Principal and
        ' a 600-wide form give X = 200.
        Me.Location = New Point((Principal.Width - Me.Width) / 2, 0)
        ReportViewer1.RefreshReport()
        Me.ReportViewer1.RefreshReport()
    End Sub

    Private Sub BtnPdf_Click(sender As Object, e As EventArgs) Handles btnPdf.Click
        Dim direc As New SaveFileDialog()
        direc.Title = "Exportar Reporte"
        direc.Filter = "Adobe Acrobat (*.pdf)|*.pdf"
        direc.FilterIndex = 1
        direc.FileName = "Cuota Pdf"
        If direc.ShowDialog() = DialogResult.OK Then
            Dim mimeType As String = Nothing
            Dim encoding As String = Nothing
            Dim fileNameExtension As String = Nothing
            Dim streams As String() = Nothing
            Dim warnings As Warning() = Nothing
            Dim bytes As Byte() = ReportViewer1.LocalReport.Render("PDF", Nothing, mimeType, encoding, fileNameExtension, streams, warnings)
            ' Creating the stream with FileMode.Create overwrites an existing file of the same
            ' name; cancelling the dialog skips the render.
            Using fs As New FileStream(direc.FileName, FileMode.Create)
                fs.Write(bytes, 0, bytes.Length)
                fs.Close()
            End Using
        End If
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Call Impresion.Imprimir(ReportViewer1.LocalReport)
    End Sub
End Class
