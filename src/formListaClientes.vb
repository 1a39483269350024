' Shows the client list report in a ReportViewer and fills its Clientes table on load. Buttons
' export the rendered report to a PDF file or pass its LocalReport to Impresion.Imprimir.
Imports Microsoft.Reporting.WinForms

Public Class formListaClientes
    Private Sub FormListaClientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ClientesTableAdapter.Fill(Me.dsClientes.Clientes)

        Me.ReportViewer1.RefreshReport()

        'link
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        ' These settings come after the first refresh, so the report is refreshed again to redraw
        ' in print layout at full size.
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100
        Me.ReportViewer1.RefreshReport()

        ' Centres the form horizontally on Principal with its top edge at y = 0; a Principal width
        ' of 1200 and a form width of 800 give x = 200.
        Me.Location = New Point((Principal.Width - Me.Width) / 2, 0)
    End Sub

    Private Sub BtnPdf_Click(sender As Object, e As EventArgs) Handles btnPdf.Click
        Dim save_file As New SaveFileDialog
        save_file.Title = "Exportar Reporte"
        save_file.Filter = "Adobe Acrobat (*.pdf)|*.pdf"
        save_file.FilterIndex = 1

        save_file.FileName = "Cuota Pdf"
        If save_file.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim warnings() As Warning = Nothing
            Dim streamids() As String = Nothing
            Dim mimeType As String = Nothing
            Dim encoding As String = Nothing
            Dim filenameExtension As String = Nothing


            ' Passing Nothing as device info uses the default PDF settings, and the ByRef
            ' arguments return mime type, encoding, extension, stream ids and warnings.
            Dim bytes As Byte() = ReportViewer1.LocalReport.Render(
                        "PDF", Nothing, mimeType, encoding, filenameExtension, streamids, warnings)

            ' FileMode.Create replaces an existing file of the same name; nothing is written if
            ' the dialog is cancelled.
            Using stream As System.IO.FileStream = New System.IO.FileStream(save_file.FileName, System.IO.FileMode.Create)
                stream.Write(bytes, 0, bytes.Length)
                stream.Close()
            End Using

        End If
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Call Impresion.Imprimir(Me.ReportViewer1.LocalReport)
    End Sub
End Class
