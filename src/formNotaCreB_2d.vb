' Shows a credit-note report in a report viewer and lets the user export it to PDF or send it to
' print. On load, the form fills the dataset table that feeds the report, sets the viewer's
' layout, and positions the form.
Imports Microsoft.Reporting.WinForms

Public Class formNotaCreB_2d
    Private Sub FormNotaCreB_2d_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' The table is filled before the first refresh so that the report renders with data.
        Me.NotaCreditoTableAdapter.Fill(Me.dsNotasCredito.NotaCredito)
        Me.ReportViewer1.RefreshReport()

        ' The viewer is refreshed again after these display settings so that they take effect.
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100
        Me.ReportViewer1.RefreshReport()

        ' Centers the form horizontally on Principal's width and pins it to the top; for example,
        ' widths of 1200 and 800 give x = 200.
        Me.Location = New Point((Principal.Width - Me.Width) / 2, 0)
    End Sub

    Private Sub BtnPdf_Click(sender As Object, e As EventArgs) Handles btnPdf.Click
        Dim sfd As SaveFileDialog = New SaveFileDialog()
        sfd.Title = "Exportar Reporte"
        sfd.Filter = "Adobe Acrobat (*.pdf)|*.pdf"
        sfd.FilterIndex = 1
        sfd.FileName = "Cuota Pdf"
        If sfd.ShowDialog() = DialogResult.OK Then
            Dim bytes As Byte()
            Dim mimeType As String = Nothing
            Dim encoding As String = Nothing
            Dim extension As String = Nothing
            Dim streamids As String() = Nothing
            Dim warnings As Warning() = Nothing
            ' Renders the current local report to PDF bytes, with no device info; the returned
            ' MIME, encoding, extension, stream and warning values go unused.
            bytes = Me.ReportViewer1.LocalReport.Render("PDF", Nothing, mimeType, encoding, extension, streamids, warnings)
            ' FileMode.Create overwrites any existing file at the chosen path.
            Using fs As IO.FileStream = New IO.FileStream(sfd.FileName, IO.FileMode.Create)
                fs.Write(bytes, 0, bytes.Length)
                fs.Close()
            End Using
        End If
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        ' Hands the viewer's local report to Impresion.Imprimir for printing.
        Impresion.Imprimir(Me.ReportViewer1.LocalReport)
    End Sub
End Class
