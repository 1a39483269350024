' Loads the three stored dollar rates and the chosen dollar type from the dolar table into the
' form's text boxes, and writes edited rates back to it. On load, the first row fills txtOficial,
' txtBlue, txtOtro and txtTipoDolar, then PintoTipoDolar highlights the box for the chosen type.
' The update button sends the three rates back through the shared conexopc connection; the type is
' read here but never written.
Imports Microsoft.Reporting.WinForms
Imports Newtonsoft.Json
Imports System.Math

Partial Public Class Facturas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Centres the form on Principal, then shows the stored dollar rates and highlights the chosen type.
    ''' </summary>
    Private Sub Facturas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centres horizontally on Principal at the top edge: with widths 1200 and 800, x is (1200
        ' - 800) / 2 = 200.
        Me.Location = New Point((Principal.Width - Me.Width) / 2, 0)
        Try
            ' Only row 0 is used; an empty table makes Rows(0) throw, which the Catch reports.
            Dim leerDolar As New OleDb.OleDbDataAdapter("SELECT dolaroficial, dolarblue, dolarmayorista, tipodolar FROM dolar", conexopc)
            Dim dolar As New DataTable
            leerDolar.Fill(dolar)
            txtOficial.Text = dolar.Rows(0)("dolaroficial")
            txtBlue.Text = dolar.Rows(0)("dolarblue")
            txtOtro.Text = dolar.Rows(0)("dolarmayorista")
            txtTipoDolar.Text = dolar.Rows(0)("tipodolar")
        Catch ex As Exception
            MsgBox("NO FUE POSIBLE LEER LOS PRECIOS DE LOS DOLARES", MsgBoxStyle.Critical, "DOLAR")
        End Try
        ' Runs even after a failed read, colouring from whatever txtTipoDolar already holds.
        PintoTipoDolar()
    End Sub

    Function ActualizarDolares()
        Dim sqlupdateSQL As String
        Dim sqlupdateCMD As OleDb.OleDbCommand

        Try
            conexopc.Open()

            ' With no WHERE clause, every row of dolar receives the same three rates.
            sqlupdateSQL = "UPDATE dolar SET dolaroficial = @dolaroficial ,dolarblue = @dolarblue ,dolarmayorista = @dolarmayorista"

            sqlupdateCMD = New OleDb.OleDbCommand(sqlupdateSQL, conexopc)
            ' OleDb binds parameters by position, so these must be added in the same order as the
            ' placeholders in the SQL.
            sqlupdateCMD.Parameters.AddWithValue("@dolaroficial", txtOficial.Text)
            sqlupdateCMD.Parameters.AddWithValue("@dolarblue", txtBlue.Text)
            sqlupdateCMD.Parameters.AddWithValue("@dolarmayorista", txtOtro.Text)
            sqlupdateCMD.ExecuteNonQuery()
            conexopc.Close()
            MsgBox("LOS PRECIOS DE LOS DOLARES SE ACTUALIZARON", MsgBoxStyle.Information, "ACTUALIZAR")
        Catch ex As Exception
            MsgBox("NO FUE POSIBLE ACTULIZAR LOS PRECIOS DE LOS DOLARES", MsgBoxStyle.Critical, "ACTUALIZAR")
        Finally
            conexopc.Close()
        End Try

    End Function

    Private Sub BtnActuDolar_Click(sender As Object, e As EventArgs) Handles btnActuDolar.Click
        ActualizarDolares()
    End Sub

    Function PintoTipoDolar()
        txtOficial.BackColor = Color.LightGoldenrodYellow
        txtBlue.BackColor = Color.LightGoldenrodYellow
        txtOtro.BackColor = Color.LightGoldenrodYellow

        ' The exact, case-sensitive text picks the highlighted box; any other value leaves all
        ' three light.
        If txtTipoDolar.Text = "OFICIAL" Then
            txtOficial.BackColor = Color.Goldenrod
            txtBlue.BackColor = Color.LightGoldenrodYellow
            txtOtro.BackColor = Color.LightGoldenrodYellow
        End If

        If txtTipoDolar.Text = "BLUE" Then
            txtOficial.BackColor = Color.LightGoldenrodYellow
            txtBlue.BackColor = Color.Goldenrod
            txtOtro.BackColor = Color.LightGoldenrodYellow
        End If

        If txtTipoDolar.Text = "OTRO" Then
            txtOficial.BackColor = Color.LightGoldenrodYellow
            txtBlue.BackColor = Color.LightGoldenrodYellow
            txtOtro.BackColor = Color.Goldenrod
        End If

    End Function


End Class
