Imports System.IO

''' <summary>The 24 report forms: their rows on screen, in a saved PDF and on the printer.</summary>
Public Class InformesTests
    Implements IDisposable

    ' Rows put in each table, in an order that the report's own ORDER BY (or its lack) must show.
    Private Const Clientes = "INSERT INTO Clientes VALUES (1, 'Zeta', 'Sur 1', '111', '20-1'), (2, 'Alfa', 'Norte 2', '222', '20-2');"
    ''' <summary>
    ''' Each table gets two rows, Zeta and Alfa, or Yuca and Beta. Name order and date (or number)
    ''' order disagree, so the expected order in the theory shows which sort a report uses.
    ''' </summary>
    Private Const Proveedores = "INSERT INTO Proveedores VALUES (1, 'Zeta', 'Sur 1', '111', '20-1'), (2, 'Alfa', 'Norte 2', '222', '20-2');"
    Private Const Pagos = "INSERT INTO Pagos VALUES ('2026-02-01', 'Alfa', 'Flete', 10), ('2026-01-01', 'Zeta', 'Repuestos', 20);"
    Private Const Recibo = "INSERT INTO Recibo VALUES (1, '2026-02-01', 'Zeta', 'Seña', 100), (2, '2026-01-01', 'Alfa', 'Saldo', 50);"
    ''' <summary>
    ''' The last column splits the rows into two 0s (Zeta, Alfa) and two 1s (Yuca, Beta). Each
    ''' report is expected to list only one pair, and the order of that pair shows its sort: by
    ''' name, or by date in the f variants.
    ''' </summary>
    Private Const CtaCte = "INSERT INTO CtaCteArticulos VALUES ('Zeta', '2026-01-01', 'C1', 'Filtro', 1, 10, 10, 0), ('Alfa', '2026-02-01', 'C2', 'Aceite', 2, 5, 10, 0), " &
                           "('Yuca', '2026-01-01', 'C3', 'Correa', 1, 30, 30, 1), ('Beta', '2026-02-01', 'C4', 'Bujia', 4, 2, 8, 1);"
    Private Const Caja = "INSERT INTO CajaDiaria VALUES ('2026-02-01', 'Alfa', 100, 0), ('2026-01-01', 'Zeta', 0, 40);"
    Private Const Cheques = "INSERT INTO ChequesEntrada VALUES ('11', 'Nacion', 'Alfa', '2026-02-01', 10), ('12', 'Galicia', 'Zeta', '2026-01-01', 20);"
    Private Const Movimientos = "INSERT INTO Movimientos VALUES ('2026-02-01', 'A1', 'Alfa', 1, 10), ('2026-01-01', 'Z9', 'Zeta', 2, 20);"
    Private Const Facturas = "INSERT INTO Facturas VALUES (2, '2026-01-01', 'Zeta', 100, 21, 121), (1, '2026-02-01', 'Alfa', 200, 42, 242);"
    Private Const Notas = "INSERT INTO NotaCredito VALUES (1, '2026-01-01', 'Zeta', 'Filtro', 1, 10, 10), (2, '2026-02-01', 'Alfa', 'Aceite', 2, 5, 10);"
    Private Const Remitos = "INSERT INTO Remitos VALUES (2, '2026-01-01', 'Zeta', 121), (1, '2026-02-01', 'Alfa', 242);"
    Private Const ImpreRemito = "INSERT INTO ImpreRemito VALUES (1, '2026-01-01', 'Zeta', 'AB123CD', 5000, 'Filtro', 1, 10, 10), (2, '2026-02-01', 'Alfa', 'AC456EF', 9000, 'Aceite', 2, 5, 10);"
    Private Const ImprePresupuesto = "INSERT INTO ImprePresupuesto VALUES (1, '2026-01-01', 'Zeta', 'Filtro', 1, 10, 10), (2, '2026-02-01', 'Alfa', 'Aceite', 2, 5, 10);"
    ''' <summary>
    ''' The expected header line as TextoPdf returns it: column names joined by single spaces.
    ''' </summary>
    Private Const ArticulosCtaCte = "Cliente Fecha Codigo Descripcion Cantidad Precio Importe Facturado"

    Public Sub New()
        BasesNuevas()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CerrarTodo()
    End Sub

    ''' <summary>
    ''' Runs pdftotext in layout mode, writing to standard output, and collapses each run of
    ''' whitespace to one space. Splitting on an empty char array splits on whitespace, so "Alfa
    ''' Norte 2" becomes "Alfa Norte 2". Empty lines are dropped, leaving the title at index 0, the
    ''' header at index 1 and one line per row after that.
    ''' </summary>
    Private Shared Function TextoPdf(archivo As String) As List(Of String)
        Using lector = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & archivo & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return lector.StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) String.Join(" ", l.Split(New Char() {}, StringSplitOptions.RemoveEmptyEntries))).Where(Function(l) l <> "").ToList()
        End Using
    End Function

    <Theory>
    <InlineData("formListaClientes", "Clientes", Clientes, "Codigo Nombre Direccion Telefono Cuit", "Alfa Zeta")>
    <InlineData("formReciboCtaCte", "Clientes", Recibo, "Numero Fecha Cliente Concepto Importe", "Zeta Alfa")>
    <InlineData("formListaCtaCteArticulos1", "Clientes", CtaCte, ArticulosCtaCte, "Alfa Zeta")>
    <InlineData("formListaCtaCteArticulos1f", "Clientes", CtaCte, ArticulosCtaCte, "Zeta Alfa")>
    <InlineData("formListaCtaCteArticulos2", "Clientes", CtaCte, ArticulosCtaCte, "Beta Yuca")>
    <InlineData("formListaCtaCteArticulos2f", "Clientes", CtaCte, ArticulosCtaCte, "Yuca Beta")>
    <InlineData("formListaProveedores", "Proveedores", Proveedores, "Codigo Nombre Direccion Telefono Cuit", "Alfa Zeta")>
    <InlineData("formListadoPagos", "Proveedores", Pagos, "Fecha Proveedor Concepto Importe", "Alfa Zeta")>
    <InlineData("formListadoPagosFecha", "Proveedores", Pagos, "Fecha Proveedor Concepto Importe", "Zeta Alfa")>
    <InlineData("formListaCajaDiaria", "CajaDiaria", Caja, "Fecha Concepto Entrada Salida", "Zeta Alfa")>
    <InlineData("formListaCheques", "CajaDiaria", Cheques, "Numero Banco Cliente Fecha Importe", "Zeta Alfa")>
    <InlineData("formListaChequesPorCliente", "CajaDiaria", Cheques, "Numero Banco Cliente Fecha Importe", "Alfa Zeta")>
    <InlineData("formListaArticulosVendidos", "Articulos", Movimientos, "Fecha Codigo Descripcion Cantidad Precio", "Zeta Alfa")>
    <InlineData("formListaArticulosVendidosPorCod", "Articulos", Movimientos, "Fecha Codigo Descripcion Cantidad Precio", "Alfa Zeta")>
    <InlineData("formListaFacturas", "Facturas", Facturas, "Numero Fecha Cliente Neto Iva Total", "Alfa Zeta")>
    <InlineData("formNotaCreA_1o", "Facturas", Notas, "Numero Fecha Cliente Descripcion Cantidad Precio Importe", "Zeta Alfa")>
    <InlineData("formNotaCreA_2d", "Facturas", Notas, "Numero Fecha Cliente Descripcion Cantidad Precio Importe", "Zeta Alfa")>
    <InlineData("formNotaCreB_1o", "Facturas", Notas, "Numero Fecha Cliente Descripcion Cantidad Precio Importe", "Zeta Alfa")>
    <InlineData("formNotaCreB_2d", "Facturas", Notas, "Numero Fecha Cliente Descripcion Cantidad Precio Importe", "Zeta Alfa")>
    <InlineData("formListaRemitos", "Remitos", Remitos, "Numero Fecha Cliente Total", "Alfa Zeta")>
    <InlineData("formRemito", "Remitos", ImpreRemito, "Numero Fecha Cliente Patente Kms Descripcion Cantidad Precio Importe", "Zeta Alfa")>
    <InlineData("formRemito1", "Remitos", ImpreRemito, "Numero Fecha Cliente Patente Kms Descripcion Cantidad Precio Importe", "Zeta Alfa")>
    <InlineData("formOrdenServicio", "Remitos", ImpreRemito, "Numero Fecha Cliente Patente Kms Descripcion Cantidad Precio Importe", "Zeta Alfa")>
    <InlineData("formPresupuesto", "Remitos", ImprePresupuesto, "Numero Fecha Cliente Descripcion Cantidad Precio Importe", "Zeta Alfa")>
    Public Sub CadaInformeGuardaEnPdfSuTituloYSusFilasEnOrden(formulario As String, base As String, filas As String, campos As String, orden As String)
        ' The rows go into the database that the report reads; that database is built from its
        ' schema here first.
        Ejecutar(base, filas)
        Dim informe = AbrirDesdePrincipal(formulario)
        Dim pdf = Path.Combine(Environment.GetEnvironmentVariable("JALNONEX_BASES"), "informe.pdf")

        ' Guardar types the full path into the save dialog and presses Save, so the PDF lands in
        ' the test's own folder.
        Responder(Sub() Pulsar(informe, "btnPdf"), Guardar(pdf))

        Dim lineas = TextoPdf(pdf)
        Assert.Equal(informe.Text, lineas(0))
        Assert.Equal(campos, lineas(1))
        Dim clientes = orden.Split(" "c)
        ' Each row line must contain exactly one expected name as a whole word, and the names must
        ' come in the given order. A line with no name, or with two, fails Single. For example,
        ' with the lines "1 2026-02-01 Zeta Seña 100" and "2 2026-01-01 Alfa Saldo 50", the order
        ' read is Zeta, Alfa.
        Assert.Equal(clientes, lineas.Skip(2).Select(Function(l) clientes.Single(Function(c) l.Split(" "c).Contains(c))))
    End Sub

    <Fact>
    Public Sub CancelarElDialogoNoEscribeNada()
        Dim informe = AbrirDesdePrincipal("formListaClientes")
        ' Snapshot of the working directory, to show that Cancel writes no file there either.
        Dim antes = Directory.GetFiles(Environment.CurrentDirectory)

        Responder(Sub() Pulsar(informe, "btnPdf"), Guardar(Nothing))

        Assert.Equal(antes, Directory.GetFiles(Environment.CurrentDirectory))
        Assert.Empty(Directory.GetFiles(Environment.GetEnvironmentVariable("JALNONEX_BASES"), "*.pdf"))
    End Sub

    <Fact>
    Public Sub LlenarDosVecesReemplazaLasFilasSalvoSinClearBeforeFill()
        Ejecutar("Clientes", Clientes)
        Dim datos As New JalnoNex.dsClientes()
        ' With ClearBeforeFill set, the second Fill replaces the two rows instead of adding to
        ' them.
        Dim adaptador As New JalnoNex.dsClientesTableAdapters.ClientesTableAdapter() With {.ClearBeforeFill = True}

        adaptador.Fill(datos.Clientes)
        adaptador.Fill(datos.Clientes)
        Assert.Equal(2, datos.Clientes.Rows.Count)

        adaptador.ClearBeforeFill = False
        ' With it off, the same two rows are added again, so the test expects four.
        adaptador.Fill(datos.Clientes)
        Assert.Equal(4, datos.Clientes.Rows.Count)
    End Sub

    <Fact>
    Public Sub ImprimirMandaTodasLasPaginasALaImpresora()
        ' Sixty invoices are enough to make the report run past one page; the test expects exactly
        ' two.
        Ejecutar("Facturas", String.Concat(Enumerable.Range(1, 60).Select(Function(n) $"INSERT INTO Facturas VALUES ({n}, '2026-01-01', 'Cliente {n}', 100, 21, 121);")))
        ' The printed result is expected as a new PDF file in the PDF folder under the user's
        ' home.
        Dim salida = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Files already in that folder are left out, so an older print cannot satisfy the test.
        Dim antes = If(Directory.Exists(salida), Directory.GetFiles(salida), {})
        Dim informe = AbrirDesdePrincipal("formListaFacturas")

        Pulsar(informe, "btnImprimir")

        Dim impreso As String = Nothing
        ' Polls up to 120 times, 500 ms apart (about 60 s), for a new PDF that is no longer empty.
        For espera = 1 To 120
            impreso = If(Directory.Exists(salida), Directory.GetFiles(salida, "*.pdf").Except(antes).FirstOrDefault(), Nothing)
            If impreso IsNot Nothing AndAlso New FileInfo(impreso).Length > 0 Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.NotNull(impreso)
        ' A file can be non-empty while it is still being written, so the test waits one more
        ' second before reading it.
        Threading.Thread.Sleep(1000)
        Using info = Process.Start(New ProcessStartInfo("pdfinfo", """" & impreso & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' pdfinfo prints the page count; the pattern requires exactly 2.
            Assert.Matches("Pages: +2\n", info.StandardOutput.ReadToEnd())
        End Using
    End Sub
End Class
