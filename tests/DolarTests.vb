''' <summary>Facturas and Presupuestos: the stored dollar rates, storing new ones, and the u$s / $ conversion.</summary>
Public Class DolarTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own empty databases folder, with numbers formatted in the invariant
    ''' culture. The dolar row is then set to 350 / 1000 / 900 with BLUE as the chosen type. The
    ''' Opcion database is built from its schema on this first call, so the UPDATE always finds a
    ''' row.
    ''' </summary>
    Public Sub New()
        BasesNuevas()
        Ejecutar("Opcion", "UPDATE dolar SET dolaroficial = 350, dolarblue = 1000, dolarmayorista = 900, tipodolar = 'BLUE';")
    End Sub

    ''' <summary>
    ''' Closes every open form, including Principal and any dialog left open, so the next test
    ''' starts with no forms.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CerrarTodo()
    End Sub

    <Theory>
    <InlineData("Facturas")>
    <InlineData("Presupuestos")>
    Public Sub MuestraLosDolaresGuardadosYGuardaLosQueSeEscriben(nombre As String)
        Dim formulario = AbrirDesdePrincipal(nombre)
        ' The stored numbers show as plain text with no decimals, and the chosen type shows as it
        ' is stored.
        Assert.Equal({"350", "1000", "900", "BLUE"}, {"txtOficial", "txtBlue", "txtOtro", "txtTipoDolar"}.Select(Function(c) Buscar(formulario, c).Text))
        ' Only the box of the chosen type (BLUE, so txtBlue) is Goldenrod; the other two stay
        ' LightGoldenrodYellow.
        Assert.Equal({Color.LightGoldenrodYellow, Color.Goldenrod, Color.LightGoldenrodYellow}, {"txtOficial", "txtBlue", "txtOtro"}.Select(Function(c) Buscar(formulario, c).BackColor))

        ' A function rather than a value, so each call reads the table again after a save; the
        ' values come back as doubles.
        Dim guardados = Function() {"dolaroficial", "dolarblue", "dolarmayorista"}.Select(Function(c) Consultar("Opcion", "SELECT " & c & " FROM dolar"))
        Buscar(formulario, "txtOficial").Text = "360"
        ' With one box empty the whole save is refused, so the stored 350 and 900 stay even though
        ' the screen shows 360 and 950.
        Buscar(formulario, "txtBlue").Text = ""
        Buscar(formulario, "txtOtro").Text = "950"
        ' Responder presses the button, waits for the message box, reads it and presses OK.
        Dim sinBlue = Responder(Sub() Pulsar(formulario, "btnActuDolar"), AddressOf LeerMensaje)

        Assert.Equal("ACTUALIZAR: NO FUE POSIBLE ACTULIZAR LOS PRECIOS DE LOS DOLARES", sinBlue)
        Assert.Equal({350.0, 1000.0, 900.0}, guardados())

        Buscar(formulario, "txtBlue").Text = "1100"
        Dim mensaje = Responder(Sub() Pulsar(formulario, "btnActuDolar"), AddressOf LeerMensaje)

        Assert.Equal("ACTUALIZAR: LOS PRECIOS DE LOS DOLARES SE ACTUALIZARON", mensaje)
        Assert.Equal({360.0, 1100.0, 950.0}, guardados())
    End Sub

    <Theory>
    <InlineData("Facturas")>
    <InlineData("Presupuestos")>
    Public Sub SinLaTablaDolarAvisaQueNoPudoLeerNiGuardar(nombre As String)
        Ejecutar("Opcion", "DROP TABLE dolar;")
        Dim formulario As Form = Nothing

        ' The form is assigned inside the lambda because opening it raises the read-error box; the
        ' test needs the form afterwards to press the button.
        Dim alAbrir = Responder(Sub() formulario = AbrirDesdePrincipal(nombre), AddressOf LeerMensaje)
        Dim alGuardar = Responder(Sub() Pulsar(formulario, "btnActuDolar"), AddressOf LeerMensaje)

        Assert.Equal("DOLAR: NO FUE POSIBLE LEER LOS PRECIOS DE LOS DOLARES", alAbrir)
        Assert.Equal("ACTUALIZAR: NO FUE POSIBLE ACTULIZAR LOS PRECIOS DE LOS DOLARES", alGuardar)
    End Sub

    ''' <summary>
    ''' Each pesos value is twice its rate (700 = 2 × 350, 2000 = 2 × 1000, 1800 = 2 × 900), so
    ''' converting always gives 2.00. Converting back gives the original amount, written with
    ''' thousands separators.
    ''' </summary>
    <Theory>
    <InlineData("OFICIAL", "txtOficial", "700", "700.00")>
    <InlineData("BLUE", "txtBlue", "2000", "2,000.00")>
    <InlineData("OTRO", "txtOtro", "1800", "1,800.00")>
    Public Sub ConvierteLosPreciosAlDolarElegidoYVuelve(tipo As String, caja As String, pesos As String, vuelta As String)
        Ejecutar("Opcion", "UPDATE dolar SET tipodolar = '" & tipo & "';")
        Dim presupuesto = AbrirDesdePrincipal("Presupuestos")
        Dim boton = DirectCast(Buscar(presupuesto, "btnConvertDolar"), Button)
        ' The order matters: index 0 is TextBox4 and index 2 is txtNeto, the only two filled in;
        ' the rest go from empty to 0.00.
        Dim precios = {"TextBox4", "TextBox20", "txtNeto", "txtCosto", "txtLista1", "txtContado"}.Select(Function(c) Buscar(presupuesto, c)).ToList()
        Assert.Equal(Color.Goldenrod, Buscar(presupuesto, caja).BackColor)
        precios(0).Text = pesos
        precios(2).Text = pesos

        boton.PerformClick()
        Assert.Equal({"2.00", "0.00", "2.00", "0.00", "0.00", "0.00"}, precios.Select(Function(c) c.Text))
        ' The caption flips from u$s to " $ " after converting to dollars, and back after
        ' converting to pesos.
        Assert.Equal(" $ ", boton.Text)

        boton.PerformClick()
        Assert.Equal({vuelta, "0.00", vuelta, "0.00", "0.00", "0.00"}, precios.Select(Function(c) c.Text))
        Assert.Equal("u$s", boton.Text)
    End Sub

    <Fact>
    Public Sub SinUnTipoDeDolarConocidoLosPreciosQuedanComoEstan()
        ' Lower-case 'blue' matches none of the known types, so nothing is converted.
        Ejecutar("Opcion", "UPDATE dolar SET tipodolar = 'blue';")
        Dim presupuesto = DirectCast(AbrirDesdePrincipal("Presupuestos"), JalnoNex.Presupuestos)
        Dim precios = {"TextBox4", "TextBox20", "txtNeto", "txtCosto", "txtLista1", "txtContado"}.Select(Function(c) Buscar(presupuesto, c)).ToList()
        precios.ForEach(Sub(c) c.Text = "700")

        Pulsar(presupuesto, "btnConvertDolar")
        Assert.All(precios, Sub(c) Assert.Equal("700", c.Text))
        Assert.Equal("u$s", Buscar(presupuesto, "btnConvertDolar").Text)

        ' Calling the two conversion methods directly must leave the prices unchanged as well.
        presupuesto.ConviertoAPeso()
        presupuesto.ConviertoAPeso1()
        Assert.All(precios, Sub(c) Assert.Equal("700", c.Text))
    End Sub
End Class
