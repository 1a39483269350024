' Shows a service order report, built from the remito dataset, in a report viewer, with buttons to
' save it as PDF or print it. Loading fills the report's data table first, then sets the zoom and
' print layout and places the form.
Imports Microsoft.Reporting.WinForms

Public Class formOrdenServicio
    Private Sub FormOrdenServicio_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The data must be loaded before the viewer refreshes, or the report comes up empty.
        Me.DataTable1TableAdapter.Fill(Me.dsRemito.DataTable1)
        Me.ReportViewer1.RefreshReport()

        ' A second refresh after this block applies the viewer settings.
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100
        Me.ReportViewer1.RefreshReport()

        ' The form's x position is half the width difference with Principal, and it sits at y = 0.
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
            ' Produces the whole report as one PDF byte array that is written directly to disk.
            bytes = Me.ReportViewer1.LocalReport.Render("PDF", Nothing, mimeType, encoding, extension, streamids, warnings)
            ' Any existing file with the same name is replaced.
            Using fs As IO.FileStream = New IO.FileStream(sfd.FileName, IO.FileMode.Create)
                fs.Write(bytes, 0, bytes.Length)
                fs.Close()
            End Using
        End If
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        ' Printing goes through Impresion with the same local report the viewer displays.
        Impresion.Imprimir(Me.ReportViewer1.LocalReport)
    End Sub
End Class
