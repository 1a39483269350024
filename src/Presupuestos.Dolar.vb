' Keeps a quote form's prices switchable between pesos and dollars using one of three stored
' dollar rates. On load, the rates and the chosen rate type come from the first row of the dolar
' table over conexopc, and PintoTipoDolar marks the chosen rate box. The currency button calls a
' pair of converters: one for TextBox4 and TextBox20, and one for the four price boxes. The
' button's own caption records which currency the boxes currently hold. Edited rates are written
' back to the table by ActualizarDolares.
Imports System.Data.OleDb

Partial Public Class Presupuestos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Centres the form on Principal, then shows the stored dollar rates and highlights the chosen type.
    ''' </summary>
    Private Sub Presupuestos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centres the form horizontally on Principal and pins its top edge to 0.
        Me.Location = New Point((Principal.Width - Me.Width) / 2, 0)
        Try
            ' Only row 0 is read. An empty table makes Rows(0) throw, which lands in the Catch and
            ' leaves the boxes as they were.
            Dim leerDolar As New OleDbDataAdapter("SELECT dolaroficial, dolarblue, dolarmayorista, tipodolar FROM dolar", conexopc)
            Dim dolar As New DataTable
            leerDolar.Fill(dolar)
            txtOficial.Text = dolar.Rows(0)("dolaroficial")
            txtBlue.Text = dolar.Rows(0)("dolarblue")
            txtOtro.Text = dolar.Rows(0)("dolarmayorista")
            txtTipoDolar.Text = dolar.Rows(0)("tipodolar")
        Catch ex As Exception
            MsgBox("NO FUE POSIBLE LEER LOS PRECIOS DE LOS DOLARES", MsgBoxStyle.Critical, "DOLAR")
        End Try
        ' Runs whether or not the read succeeded, so the highlight follows whatever txtTipoDolar
        ' holds at this point.
        PintoTipoDolar()
    End Sub

    ''' <summary>
    ''' The button reads "u$s" while the prices are in pesos and " $ " while they are in dollars.
    ''' </summary>
    Private Sub BtnConvertDolar_Click(sender As Object, e As EventArgs) Handles btnConvertDolar.Click
        ' Both converters of a pair run so all six price boxes change together. Each converter
        ' sets the caption itself, so the caption flips only when the chosen rate is non-zero.
        If btnConvertDolar.Text = "u$s" Then
            ConviertoADolar()
            ConviertoADolar1()
        Else
            ConviertoAPeso()
            ConviertoAPeso1()
        End If
    End Sub

    Public Function ConviertoAPeso()
        Dim valorDolar As Double
        ' If txtTipoDolar holds none of these three exact uppercase words, valorDolar stays 0.
        ' A rate of 0 leaves every price box as it is, in both directions.
        If txtTipoDolar.Text = "OFICIAL" Then valorDolar = txtOficial.Text
        If txtTipoDolar.Text = "BLUE" Then valorDolar = txtBlue.Text
        If txtTipoDolar.Text = "OTRO" Then valorDolar = txtOtro.Text
        If valorDolar = 0 Then Exit Function
        ' Prices are multiplied by the rate: at a rate of 1000, 25.00 dollars becomes 25,000.00.
        Dim preciodolar As Double = TextBox4.Text
        Dim preciodolar2 As Double = TextBox20.Text
        ' Each pass rounds to two decimals, so a round trip need not restore the starting value:
        ' 100 at rate 3 goes to 33.33 and comes back as 99.99.
        TextBox4.Text = Format(valorDolar * preciodolar, "#,##0.00")
        TextBox20.Text = Format(valorDolar * preciodolar2, "#,##0.00")
        btnConvertDolar.Text = "u$s"
    End Function
    Public Function ConviertoAPeso1()
        Dim valorDolar As Double
        If txtTipoDolar.Text = "OFICIAL" Then valorDolar = txtOficial.Text
        If txtTipoDolar.Text = "BLUE" Then valorDolar = txtBlue.Text
        If txtTipoDolar.Text = "OTRO" Then valorDolar = txtOtro.Text
        If valorDolar = 0 Then Exit Function
        ' Applies the same rate lookup and multiplication as ConviertoAPeso, but to the four price
        ' boxes.
        Dim preciodolar As Double = txtNeto.Text
        Dim preciodolar2 As Double = txtCosto.Text
        Dim preciodolar3 As Double = txtLista1.Text
        Dim preciodolar4 As Double = txtContado.Text
        txtNeto.Text = Format(preciodolar * valorDolar, "#,##0.00")
        txtCosto.Text = Format(preciodolar2 * valorDolar, "#,##0.00")
        txtLista1.Text = Format(preciodolar3 * valorDolar, "#,##0.00")
        txtContado.Text = Format(preciodolar4 * valorDolar, "#,##0.00")
        btnConvertDolar.Text = "u$s"
    End Function
    Public Function ConviertoADolar()
        Dim valorDolar As Double
        If txtTipoDolar.Text = "OFICIAL" Then valorDolar = txtOficial.Text
        If txtTipoDolar.Text = "BLUE" Then valorDolar = txtBlue.Text
        If txtTipoDolar.Text = "OTRO" Then valorDolar = txtOtro.Text
        If valorDolar = 0 Then Exit Function

        ' Dividing by the rate is the inverse of ConviertoAPeso: at 1000, 25,000.00 pesos becomes
        ' 25.00.
        Dim preciodolar As Double = TextBox4.Text
        Dim preciodolar2 As Double = TextBox20.Text
        TextBox4.Text = Format(preciodolar / valorDolar, "#,##0.00")
        TextBox20.Text = Format(preciodolar2 / valorDolar, "#,##0.00")
        btnConvertDolar.Text = " $ "
    End Function
    Public Function ConviertoADolar1()
        Dim valorDolar As Double
        If txtTipoDolar.Text = "OFICIAL" Then valorDolar = txtOficial.Text
        If txtTipoDolar.Text = "BLUE" Then valorDolar = txtBlue.Text
        If txtTipoDolar.Text = "OTRO" Then valorDolar = txtOtro.Text
        If valorDolar = 0 Then Exit Function

        ' Applies the same division to the four price boxes and leaves the caption in the same
        ' state as ConviertoADolar does.
        Dim preciodolar As Double = txtNeto.Text
        Dim preciodolar2 As Double = txtCosto.Text
        Dim preciodolar3 As Double = txtLista1.Text
        Dim preciodolar4 As Double = txtContado.Text
        txtNeto.Text = Format(preciodolar / valorDolar, "#,##0.00")
        txtCosto.Text = Format(preciodolar2 / valorDolar, "#,##0.00")
        txtLista1.Text = Format(preciodolar3 / valorDolar, "#,##0.00")
        txtContado.Text = Format(preciodolar4 / valorDolar, "#,##0.00")
        btnConvertDolar.Text = " $ "
    End Function
    Private Sub txtOficial_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub txtBlue_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub txtOtro_Click(sender As Object, e As EventArgs)

    End Sub
    Public Function ActualizarDolares()
        Try
            ' The connection is opened here and closed again in Finally, so a failure in Open or
            ' ExecuteNonQuery still leaves it closed.
            conexopc.Open()
            ' The UPDATE has no WHERE clause, so the three rates are written into every row of
            ' dolar. The tipodolar column is not changed here.
            Dim actuPrecioDolar As String = "UPDATE dolar SET dolaroficial = @dolaroficial ,dolarblue = @dolarblue ,dolarmayorista = @dolarmayorista"
            Dim actuDolares As New OleDbCommand(actuPrecioDolar, conexopc)
            ' OleDb binds parameters by position rather than by name, so these three must stay in
            ' the order their placeholders appear in the SQL. The values are passed as the boxes'
            ' text.
            actuDolares.Parameters.AddWithValue("@dolaroficial", txtOficial.Text)
            actuDolares.Parameters.AddWithValue("@dolarblue", txtBlue.Text)
            actuDolares.Parameters.AddWithValue("@dolarmayorista", txtOtro.Text)

            actuDolares.ExecuteNonQuery()
            conexopc.Close()
            MsgBox("LOS PRECIOS DE LOS DOLARES SE ACTUALIZARON", MsgBoxStyle.Information, "ACTUALIZAR")

        Catch ex As Exception
            MsgBox("NO FUE POSIBLE ACTULIZAR LOS PRECIOS DE LOS DOLARES", MsgBoxStyle.Critical, "ACTUALIZAR")
        Finally
            If conexopc IsNot Nothing Then conexopc.Close()
        End Try
    End Function
    Private Sub BtnActuDolar_Click(sender As Object, e As EventArgs) Handles btnActuDolar.Click
        ActualizarDolares()
    End Sub
    Public Function PintoTipoDolar()

        ' All three boxes are reset to the pale colour first, so a txtTipoDolar value other than
        ' OFICIAL, BLUE or OTRO leaves none of them highlighted.
        txtOficial.BackColor = Color.LightGoldenrodYellow
        txtBlue.BackColor = Color.LightGoldenrodYellow
        txtOtro.BackColor = Color.LightGoldenrodYellow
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
