''' <summary>
''' Shows the credit-note report in a ReportViewer. On load it fills the NotaCredito table and fixes
''' the view to print layout at 100% zoom. The PDF button renders the viewer's LocalReport to a
''' file, and the print button hands that same LocalReport to Imprimir, so both use the rows loaded
''' in Load.
''' </summary>
Public Class formNotaCreA_2d
    Private Sub FormNotaCreA_2d_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Fill runs before any refresh, so the report's first render already sees the rows.
        NotaCreditoTableAdapter.Fill(dsNotasCredito.NotaCredito)

        ReportViewer1.RefreshReport()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        ReportViewer1.ZoomPercent = 100

        ReportViewer1.RefreshReport()
        ' Centers the form horizontally on Principal's width and pins it to the top; for example,
        ' widths 1024 and 801 give 111.5, which CInt rounds to 112.
        Me.Location = New System.Drawing.Point(CInt((Principal.Width - Me.Width) / 2), 0)
    End Sub

    Private Sub BtnPdf_Click(sender As Object, e As EventArgs) Handles btnPdf.Click
        Dim saveFileDialog1 As New SaveFileDialog()
        saveFileDialog1.Title = ("Exportar Reporte")
        saveFileDialog1.Filter = ("Adobe Acrobat (*.pdf)|*.pdf")
        saveFileDialog1.FilterIndex = 1
        saveFileDialog1.FileName = ("Cuota Pdf")

        If (saveFileDialog1.ShowDialog() = DialogResult.OK) Then
            Dim extension As String = Nothing
            Dim encoding As String = Nothing
            Dim mimeType As String = Nothing
            Dim streams As String() = Nothing
            Dim warnings As Microsoft.Reporting.WinForms.Warning() = Nothing
            Dim renderedBytes As Byte()

            renderedBytes = ReportViewer1.LocalReport.Render("PDF", Nothing, extension, encoding, mimeType, streams, warnings)

            Using fileStream As New System.IO.FileStream(saveFileDialog1.FileName, System.IO.FileMode.Create)
                fileStream.Write(renderedBytes, 0, renderedBytes.Length)
                fileStream.Close()
            End Using
        End If
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Imprimir(ReportViewer1.LocalReport)
    End Sub
End Class
