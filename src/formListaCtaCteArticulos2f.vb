' Shows a local report bound to the Articulos2f table of dsCtasCtes. Loading fills that table
' before the viewer is configured and refreshed, and the buttons either export the displayed
' report as a PDF file the user picks or pass it to Impresion.Imprimir.
Imports Microsoft.Reporting.WinForms

Public Class formListaCtaCteArticulos2f
    Private Sub FormListaCtaCteArticulos2f_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The table is filled before any refresh so that the report is drawn with the loaded rows.
        Me.Articulos2fTableAdapter.Fill(Me.dsCtasCtes.Articulos2f)
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100
        Me.ReportViewer1.RefreshReport()
        ' CInt rounds a .5 result to the nearest even integer, so (1025 - 800) / 2 = 112.5 places
        ' the form at X = 112.
        Me.Location = New Point(CInt((Principal.Width - Me.Width) / 2), 0)
        Me.ReportViewer1.RefreshReport()

        Me.ReportViewer1.RefreshReport()
    End Sub

    Private Sub BtnPdf_Click(sender As Object, e As EventArgs) Handles btnPdf.Click
        Dim oDialog As New SaveFileDialog()
        oDialog.Title = "Exportar Reporte"
        oDialog.Filter = "Adobe Acrobat (*.pdf)|*.pdf"
        oDialog.FilterIndex = 1
        oDialog.FileName = "Cuota Pdf"
        ' Nothing is written if the dialog is cancelled; on OK the chosen file is overwritten
        ' because of FileMode.Create.
        If oDialog.ShowDialog = DialogResult.OK Then
            Dim mimetype As String
            Dim encoding As String
            Dim filenameextension As String
            Dim streams() As String
            Dim warnings As Warning()
            Dim bytes As Byte()
            bytes = Me.ReportViewer1.LocalReport.Render("PDF", Nothing, mimetype, encoding, filenameextension, streams, warnings)
            Using fs As New IO.FileStream(oDialog.FileName, IO.FileMode.Create)
                fs.Write(bytes, 0, bytes.Length)
                fs.Close()
            End Using
        End If
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Impresion.Imprimir(ReportViewer1.LocalReport)
    End Sub
End Class
