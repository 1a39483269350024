' Shows the MovArtPorFecha table of dsHistorial in ReportViewer1 and lets the user save the report
' as a PDF or hand it to Impresion.Imprimir. The load handler fills the table and sets up the
' viewer. Both buttons then work on that same LocalReport, so they only reflect data loaded when
' the form opened.
Imports Microsoft.Reporting.WinForms

Public Class formListaArticulosVendidos

    Private Sub FormListaArticulosVendidos_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' The table is filled before any refresh so the first render already has the loaded rows.
        Me.MovArtPorFechaTableAdapter.Fill(Me.dsHistorial.MovArtPorFecha)
        Me.ReportViewer1.RefreshReport()

        ' Set after the first refresh, so the second refresh below is what applies it together
        ' with the layout and zoom settings.
        ReportViewer1.LocalReport.EnableExternalImages = True

        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = ZoomMode.Percent
        ReportViewer1.ZoomPercent = 100
        ReportViewer1.RefreshReport()

        ' Centres the form horizontally over Principal and pins it to the top; for example, widths
        ' 1200 and 900 give X = 150.
        Me.Location = New Point((Principal.Width - Me.Width) / 2, 0)

    End Sub

    '**************************************************************Boton exportar a pdf*****************************************************************************

    Private Sub BtnPdf_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPdf.Click

        'Código abre PDF
        Dim guardar As New SaveFileDialog
        guardar.Title = "Exportar Reporte"
        guardar.Filter = "Adobe Acrobat (*.pdf)|*.pdf"
        guardar.FilterIndex = 1


        ' The name is only a suggestion; if the user cancels the dialog, nothing is rendered or
        ' written.
        guardar.FileName = "Cuota Pdf"

        If guardar.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim mimeType As String = Nothing
            Dim encoding As String = Nothing
            Dim extension As String = Nothing
            Dim streams() As String = Nothing
            Dim warnings() As Warning = Nothing

            ' Renders the whole local report to PDF bytes in memory, with no device info; the
            ' output parameters are filled but not used afterwards.
            Dim bytes() As Byte = Me.ReportViewer1.LocalReport.Render("PDF",
            Nothing,
            mimeType,
            encoding,
            extension,
            streams,
            warnings)

            ' FileMode.Create overwrites any existing file at the chosen path instead of failing.
            Using archivo As New System.IO.FileStream(guardar.FileName, System.IO.FileMode.Create)
                archivo.Write(bytes, 0, bytes.Length)
                archivo.Close()
            End Using

        End If
        'FIN codigo

    End Sub
    '********************************************************Fin boton exportar a pdf********************************************************************************

    '*********************************************************Boton imprimir*****************************************************************************************
    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        ' Passes the viewer's LocalReport as it is, so printing uses the same data and report as
        ' the screen.
        Impresion.Imprimir(Me.ReportViewer1.LocalReport)

    End Sub
    '*********************************************************Fin boton imprimir*************************************************************************************

End Class
