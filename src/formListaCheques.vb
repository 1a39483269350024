''' <summary>
''' Shows the incoming cheques dataset in a report viewer at 80 percent zoom and lets the user save
''' it as PDF or pass it to the shared print routine. Load fills the ChequesEntrada table before
''' refreshing the viewer, so the report shows current rows. It also centres the form horizontally
''' within Principal and pins it to the top. The PDF button renders that same LocalReport with
''' default device settings and writes the bytes to the chosen path, replacing any existing file,
''' while cancelling the dialog writes nothing.
''' </summary>
Public Class formListaCheques
    Private Sub FormListaCheques_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ChequesEntradaTableAdapter.Fill(Me.dsCheques.ChequesEntrada)
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 80
        Me.ReportViewer1.RefreshReport()


        Me.Location = New Point((Principal.Width - Width) / 2, 0)
    End Sub

    Private Sub BtnPdf_Click(sender As Object, e As EventArgs) Handles btnPdf.Click
        Dim Guardar As SaveFileDialog = New SaveFileDialog
        Guardar.Title = "Exportar Reporte"
        Guardar.Filter = "Adobe Acrobat (*.pdf)|*.pdf"
        Guardar.FilterIndex = 1
        Guardar.FileName = ("Cuota Pdf")

        If Guardar.ShowDialog = DialogResult.OK Then
            Dim Tipos As String
            Dim Codigo As String
            Dim Extencion As String
            Dim Secuencia() As String
            Dim Advetencia() As Microsoft.Reporting.WinForms.Warning
            Dim Dato As Byte() = Me.ReportViewer1.LocalReport.Render("PDF", Nothing, Tipos, Codigo, Extencion, Secuencia, Advetencia)
            Using Secuencia1 As New IO.FileStream(Guardar.FileName, IO.FileMode.Create)
                Secuencia1.Write(Dato, 0, Dato.Length)
                Secuencia1.Close()
            End Using
        End If
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Impresion.Imprimir(Me.ReportViewer1.LocalReport)
    End Sub
End Class
