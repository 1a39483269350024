''' <summary>
''' Displays a report fed by dsPresupuesto.DataTable1 and lets the user export it to PDF or print
''' it. Load fills the data and sets up the viewer first; both buttons then work on that same
''' LocalReport, so they output whatever Load filled.
''' </summary>
Public Class formPresupuesto

    Private Sub FormPresupuesto_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The table is filled before any refresh, since the report takes its rows from this
        ' dataset.
        Me.DataTable1TableAdapter.Fill(Me.dsPresupuesto.DataTable1)
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        ReportViewer1.ZoomPercent = 100
        ReportViewer1.RefreshReport()
        ' Centers the form horizontally over Principal and pins it to the top; e.g. Principal 1200
        ' wide and this form 800 gives x = (1200 - 800) / 2 = 200.
        Me.Location = New Point(Math.Round((Principal.Width - Me.Width) / 2), 0) 'posiciona el formulario

    End Sub

    Private Sub BtnPdf_Click(sender As Object, e As EventArgs) Handles btnPdf.Click
        Dim SaveFile As New SaveFileDialog()

        SaveFile.Title = "Exportar Reporte"
        SaveFile.Filter = "Adobe Acrobat (*.pdf)|*.pdf"
        SaveFile.FilterIndex = 1
        SaveFile.FileName = "Cuota Pdf"
        If SaveFile.ShowDialog() = DialogResult.OK Then
            Dim mimeType As String
            Dim encoding As String
            Dim filenameExtension As String
            Dim streamids As String()
            Dim warnings As Microsoft.Reporting.WinForms.Warning()
            Dim renderedBytes As Byte()
            ' Renders the whole report to PDF bytes in memory; the format details and warnings
            ' returned through the other arguments go unused.
            renderedBytes = Me.ReportViewer1.LocalReport.Render("PDF", Nothing, mimeType, encoding, filenameExtension, streamids, warnings)
            Using fs As New System.IO.FileStream(SaveFile.FileName, System.IO.FileMode.Create)
                fs.Write(renderedBytes, 0, renderedBytes.Length)
                fs.Close()
            End Using
        End If
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Impresion.Imprimir(Me.ReportViewer1.LocalReport)
    End Sub
End Class
