Imports System.Data.OleDb

''' <summary>
''' The typed DataSets the report forms bind to: each holds its tables from the start, so a
''' BindingSource can take one as its DataMember before any Fill. Columns come with the first Fill.
''' </summary>
Public Class dsClientes
    Inherits DataSet
    ''' <summary>
    ''' Tables.Add runs in this initializer while the DataSet is constructed, so the table is in
    ''' Tables under this name before any caller sees it. The property and Tables("Clientes") are
    ''' the same object. Adding a second table of the same name to one DataSet throws
    ''' DuplicateNameException.
    ''' </summary>
    Public ReadOnly Property Clientes As DataTable = Tables.Add("Clientes")
End Class

Public Class dsRecibo
    Inherits DataSet
    Public ReadOnly Property Recibo As DataTable = Tables.Add("Recibo")
End Class

Public Class dsCtasCtes
    Inherits DataSet
    ''' <summary>
    ''' Articulos1 and Articulos1f are filled with the same rows, those with Facturado = 0. They
    ''' differ only in order: by Cliente then Fecha, or by Fecha alone. Articulos2 and Articulos2f
    ''' do the same for Facturado = 1.
    ''' </summary>
    Public ReadOnly Property Articulos1 As DataTable = Tables.Add("Articulos1")
    Public ReadOnly Property Articulos1f As DataTable = Tables.Add("Articulos1f")
    Public ReadOnly Property Articulos2 As DataTable = Tables.Add("Articulos2")
    Public ReadOnly Property Articulos2f As DataTable = Tables.Add("Articulos2f")
End Class

Public Class dsProveedores
    Inherits DataSet
    Public ReadOnly Property Proveedores As DataTable = Tables.Add("Proveedores")
End Class

Public Class dsPagos
    Inherits DataSet
    ''' <summary>
    ''' Both tables take every Pagos row. dtPagos is ordered by Proveedor then Fecha, and
    ''' dtPagosFecha by Fecha alone.
    ''' </summary>
    Public ReadOnly Property dtPagos As DataTable = Tables.Add("dtPagos")
    Public ReadOnly Property dtPagosFecha As DataTable = Tables.Add("dtPagosFecha")
End Class

Public Class dsCajaDiaria
    Inherits DataSet
    Public ReadOnly Property CajaDiaria As DataTable = Tables.Add("CajaDiaria")
End Class

Public Class dsCheques
    Inherits DataSet
    ''' <summary>
    ''' Both take every ChequesEntrada row. ChequesEntrada is ordered by Fecha, and ChequesEntrada1
    ''' by Cliente then Fecha.
    ''' </summary>
    Public ReadOnly Property ChequesEntrada As DataTable = Tables.Add("ChequesEntrada")
    Public ReadOnly Property ChequesEntrada1 As DataTable = Tables.Add("ChequesEntrada1")
End Class

Public Class dsHistorial
    Inherits DataSet
    ''' <summary>
    ''' Both take every Movimientos row, sorted by Fecha, or by Codigo then Fecha.
    ''' </summary>
    Public ReadOnly Property MovArtPorFecha As DataTable = Tables.Add("MovArtPorFecha")
    Public ReadOnly Property MovArtPorCod As DataTable = Tables.Add("MovArtPorCod")
End Class

Public Class dsFacturas
    Inherits DataSet
    Public ReadOnly Property ListadoFacturas As DataTable = Tables.Add("ListadoFacturas")
End Class

Public Class dsNotasCredito
    Inherits DataSet
    Public ReadOnly Property NotaCredito As DataTable = Tables.Add("NotaCredito")
End Class

Public Class dsRemito
    Inherits DataSet
    ''' <summary>
    ''' dsPresupuesto also has a table named DataTable1. Each DataSet has its own Tables collection,
    ''' so the names do not clash. The two adapter classes that fill them also share a class name
    ''' and differ only by namespace.
    ''' </summary>
    Public ReadOnly Property DataTable1 As DataTable = Tables.Add("DataTable1")
    Public ReadOnly Property ListadoRemitos As DataTable = Tables.Add("ListadoRemitos")
End Class

Public Class dsPresupuesto
    Inherits DataSet
    Public ReadOnly Property DataTable1 As DataTable = Tables.Add("DataTable1")
End Class

''' <summary>
''' What every TableAdapter does, as Visual Studio's generated ones do: Fill runs the adapter's SELECT
''' on the connection string of its My.Settings entry, emptying the table first when ClearBeforeFill.
''' </summary>
Public MustInherit Class TableAdapterBase
    ''' <summary>
    ''' The subclass constructor fixes both values. Each Fill builds a new OleDbConnection from
    ''' conexion, so no two fills share a connection.
    ''' </summary>
    Private ReadOnly conexion, consulta As String

    ''' <summary>
    ''' When this is False, Fill adds to what the table already holds. These tables are given no
    ''' primary key, so rows are not merged: 10 rows filled a second time become 20.
    ''' </summary>
    Public Property ClearBeforeFill As Boolean = True

    ''' <summary>
    ''' Only subclasses call this, each passing a My.Settings connection string and a fixed SELECT.
    ''' </summary>
    Protected Sub New(conexion As String, consulta As String)
        Me.conexion = conexion
        Me.consulta = consulta
    End Sub

    ''' <summary>
    ''' Returns the row count from DbDataAdapter.Fill. The adapter opens the closed connection for
    ''' the fill and closes it again, so a caller never opens it. A Nothing table throws. No
    ''' subclass here overrides this method.
    ''' </summary>
    Public Overridable Function Fill(dataTable As DataTable) As Integer
        If ClearBeforeFill Then dataTable.Clear()
        Return New OleDbDataAdapter(consulta, New OleDbConnection(conexion)).Fill(dataTable)
    End Function
End Class

Namespace dsClientesTableAdapters
    Public Class ClientesTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            ' My.Settings.conexClientes is read only here, at construction, so an adapter created
            ' before the setting changes keeps the old string. The SELECT's column list becomes
            ' the columns of a table that has none yet.
            MyBase.New(My.Settings.conexClientes, "SELECT Codigo, Nombre, Direccion, Telefono, Cuit FROM Clientes ORDER BY Nombre")
        End Sub
    End Class
End Namespace

Namespace dsReciboTableAdapters
    Public Class ReciboTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            ' There is no ORDER BY, so rows come in whatever order the provider returns.
            MyBase.New(My.Settings.conexClientes, "SELECT Numero, Fecha, Cliente, Concepto, Importe FROM Recibo")
        End Sub
    End Class
End Namespace

Namespace dsCtasCtesTableAdapters
    Public Class Articulos1TableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            ' All four CtaCteArticulos adapters select the same columns, so their four tables end
            ' up with identical columns. Only the Facturado value and the ORDER BY differ.
            MyBase.New(My.Settings.conexClientes, "SELECT Cliente, Fecha, Codigo, Descripcion, Cantidad, Precio, Importe, Facturado FROM CtaCteArticulos WHERE Facturado = 0 ORDER BY Cliente, Fecha")
        End Sub
    End Class

    Public Class Articulos1fTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New(My.Settings.conexClientes, "SELECT Cliente, Fecha, Codigo, Descripcion, Cantidad, Precio, Importe, Facturado FROM CtaCteArticulos WHERE Facturado = 0 ORDER BY Fecha")
        End Sub
    End Class

    Public Class Articulos2TableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New(My.Settings.conexClientes, "SELECT Cliente, Fecha, Codigo, Descripcion, Cantidad, Precio, Importe, Facturado FROM CtaCteArticulos WHERE Facturado = 1 ORDER BY Cliente, Fecha")
        End Sub
    End Class

    Public Class Articulos2fTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New(My.Settings.conexClientes, "SELECT Cliente, Fecha, Codigo, Descripcion, Cantidad, Precio, Importe, Facturado FROM CtaCteArticulos WHERE Facturado = 1 ORDER BY Fecha")
        End Sub
    End Class
End Namespace

Namespace dsProveedoresTableAdapters
    Public Class ProveedoresTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New(My.Settings.conexProveedores, "SELECT Codigo, Nombre, Direccion, Telefono, Cuit FROM Proveedores ORDER BY Nombre")
        End Sub
    End Class
End Namespace

Namespace dsPagosTableAdapters
    Public Class dtPagosTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            ' Ordering by Proveedor first keeps each supplier's payments together, in date order
            ' within the supplier.
            MyBase.New(My.Settings.conexProveedores, "SELECT Fecha, Proveedor, Concepto, Importe FROM Pagos ORDER BY Proveedor, Fecha")
        End Sub
    End Class

    Public Class dtPagosFechaTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New(My.Settings.conexProveedores, "SELECT Fecha, Proveedor, Concepto, Importe FROM Pagos ORDER BY Fecha")
        End Sub
    End Class
End Namespace

Namespace dsCajaDiariaTableAdapters
    Public Class CajaDiariaTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New(My.Settings.conexCajaDiaria, "SELECT Fecha, Concepto, Entrada, Salida FROM CajaDiaria ORDER BY Fecha")
        End Sub
    End Class
End Namespace

Namespace dsChequesTableAdapters
    Public Class ChequesEntradaTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New(My.Settings.conexCajaDiaria, "SELECT Numero, Banco, Cliente, Fecha, Importe FROM ChequesEntrada ORDER BY Fecha")
        End Sub
    End Class

    Public Class ChequesEntrada1TableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New(My.Settings.conexCajaDiaria, "SELECT Numero, Banco, Cliente, Fecha, Importe FROM ChequesEntrada ORDER BY Cliente, Fecha")
        End Sub
    End Class
End Namespace

Namespace dsHistorialTableAdapters
    Public Class MovArtPorFechaTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New(My.Settings.conexArticulos, "SELECT Fecha, Codigo, Descripcion, Cantidad, Precio FROM Movimientos ORDER BY Fecha")
        End Sub
    End Class

    Public Class MovArtPorCodTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New(My.Settings.conexArticulos, "SELECT Fecha, Codigo, Descripcion, Cantidad, Precio FROM Movimientos ORDER BY Codigo, Fecha")
        End Sub
    End Class
End Namespace

Namespace dsFacturasTableAdapters
    Public Class ListadoFacturasTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New(My.Settings.conexFacturas, "SELECT Numero, Fecha, Cliente, Neto, Iva, Total FROM Facturas ORDER BY Numero")
        End Sub
    End Class
End Namespace

Namespace dsNotasCreditoTableAdapters
    Public Class NotaCreditoTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            ' Like Recibo, ImpreRemito and ImprePresupuesto, this query has no ORDER BY, so row
            ' order is the provider's.
            MyBase.New(My.Settings.conexFacturas, "SELECT Numero, Fecha, Cliente, Descripcion, Cantidad, Precio, Importe FROM NotaCredito")
        End Sub
    End Class
End Namespace

Namespace dsRemitoTableAdapters
    Public Class DataTable1TableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New(My.Settings.conexRemito, "SELECT Numero, Fecha, Cliente, Patente, Kms, Descripcion, Cantidad, Precio, Importe FROM ImpreRemito")
        End Sub
    End Class

    Public Class ListadoRemitosTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New(My.Settings.conexRemito, "SELECT Numero, Fecha, Cliente, Total FROM Remitos ORDER BY Numero")
        End Sub
    End Class
End Namespace

Namespace dsPresupuestoTableAdapters
    ''' <summary>
    ''' This class has the same name as dsRemitoTableAdapters.DataTable1TableAdapter, so code
    ''' importing both namespaces must qualify it. It reads ImprePresupuesto through conexRemito.
    ''' </summary>
    Public Class DataTable1TableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New(My.Settings.conexRemito, "SELECT Numero, Fecha, Cliente, Descripcion, Cantidad, Precio, Importe FROM ImprePresupuesto")
        End Sub
    End Class
End Namespace
