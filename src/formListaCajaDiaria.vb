' Shows the daily cash dataset in a report viewer and lets the user save it as PDF or pass it to
' the shared print routine. Load fills the table before refreshing, so both buttons work from a
' report that already holds current rows.
Imports System.IO
Public Class formListaCajaDiaria
    Private Sub FormListaCajaDiaria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CajaDiariaTableAdapter.Fill(Me.dsCajaDiaria.CajaDiaria)
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100
        Me.ReportViewer1.RefreshReport()

        ' Centres the form horizontally within Principal and pins it to the top; the Double
        ' quotient is rounded, e.g. (1000 - 801) / 2 = 99.5 becomes 100.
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
            ' Renders the whole report as PDF bytes with default device settings; the returned
            ' output values are not used.
            Dim Dato As Byte() = Me.ReportViewer1.LocalReport.Render("PDF", Nothing, Tipos, Codigo, Extencion, Secuencia, Advetencia)
            ' FileMode.Create replaces any existing file at the chosen path.
            Using Secuencia1 As New FileStream(Guardar.FileName, FileMode.Create)
                Secuencia1.Write(Dato, 0, Dato.Length)
                Secuencia1.Close()
            End Using
        End If
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Impresion.Imprimir(Me.ReportViewer1.LocalReport)
    End Sub
End Class
