' Shows the ListadoRemitos table in a report viewer and lets the user save the report as a PDF or
' pass it to Impresion.Imprimir. On load, the table adapter fills the dataset before the viewer
' refreshes, so the report reads filled rows. Both buttons then work on the same LocalReport.
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Printing
Imports System.IO
Public Class formListaRemitos
    Private Sub FormListaRemitos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ListadoRemitosTableAdapter.Fill(Me.dsRemito.ListadoRemitos)

        ReportViewer1.RefreshReport()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = ZoomMode.Percent
        ReportViewer1.ZoomPercent = 100
        ReportViewer1.RefreshReport()


        ' Centers the form horizontally over Principal, at the top edge. For example, a Principal
        ' width of 1200 and a form width of 800 give x = 200; a Double result such as 200.5 is
        ' rounded to an integer.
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

            ' Rendering as "PDF" returns the whole document as one byte array. The call fills the
            ' other arguments as out values, and nothing reads them afterwards.
            bytes = ReportViewer1.LocalReport.Render("PDF", Nothing, encoding, mimeType, extension, streamids, warnings)
            ' FileMode.Create replaces any existing file at the chosen path.
            Using fs7 As New FileStream(archivo.FileName, FileMode.Create)
                fs7.Write(bytes, 0, bytes.Length)
                fs7.Close()
            End Using
        End If
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        ' Printing works from the viewer's current LocalReport.
        Call Impresion.Imprimir(ReportViewer1.LocalReport)
    End Sub
End Class
