' Loads dsRemito's table into a ReportViewer on load. The same LocalReport then backs both the PDF
' export and the call to Impresion.Imprimir, so neither button has data until the load handler has
' run.
Imports Microsoft.Reporting.WinForms

Public Class formRemito1
    Private Sub FormRemito1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.DataTable1TableAdapter.Fill(Me.dsRemito.DataTable1)
        ' The first refresh shows the filled rows, and the second one, after the settings below,
        ' renders with external images, print layout and 100% zoom.
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100
        Me.ReportViewer1.RefreshReport()
        ' The integer division result is converted to a Point coordinate; for example, Principal
        ' 1200 wide and the form 800 wide give x = 200, y = 0.
        Me.Location = New Point((Principal.Width - Me.Width) / 2, 0)
    End Sub

    Private Sub BtnPdf_Click(sender As Object, e As EventArgs) Handles btnPdf.Click
        Dim sfd As New SaveFileDialog
        sfd.Title = "Exportar Reporte"
        sfd.Filter = "Adobe Acrobat (*.pdf)|*.pdf"
        sfd.FilterIndex = 1
        sfd.FileName = "Cuota Pdf"
        If (sfd.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Dim mimeType As String = Nothing
            Dim encoding As String = Nothing
            Dim extension As String = Nothing
            Dim streamids As String() = Nothing
            Dim warnings As Warning() = Nothing
            ' Render fills the out arguments (mimeType, streamids, warnings) but only the byte
            ' array is written, and an existing file is replaced.
            Dim bytes As Byte() = Me.ReportViewer1.LocalReport.Render("PDF", Nothing, mimeType, encoding, extension, streamids, warnings)
            Using fs As New System.IO.FileStream(sfd.FileName, System.IO.FileMode.Create)
                fs.Write(bytes, 0, bytes.Length)
                fs.Close()
            End Using
        End If
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Impresion.Imprimir(Me.ReportViewer1.LocalReport)
    End Sub
End Class
