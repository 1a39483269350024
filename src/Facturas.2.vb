Partial Class Facturas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each connection points to its own Jet database file on the shared server path. Creating the
    ''' object does not open it, so no file is accessed until Open is called.
    ''' </summary>
    Dim conexart As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\Articulos.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
    Dim conexcaj As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\CajaDiaria.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
    Dim conexfac As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\Facturas.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>;")
    Dim conexhis As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\Historial.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
    Dim conexcli As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\Clientes.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
    Dim conexopc As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\Opcion.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
    Dim conexcta As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\CtasCtes.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from the finalizer, so managed objects must
            ' not be touched. Components stays Nothing if the designer added none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base form is released even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms

End Class
