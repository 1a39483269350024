Partial Class Presupuestos
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Inicializacion BD"
    Dim conexart As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\Articulos.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
    Dim conexpre As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\Presupuestos.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
    Dim conexhis As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\Historial.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
    Dim conexcaj As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\CajaDiaria.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
    Dim conexcli As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\Clientes.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
    Dim conexopc As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\Opcion.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
#End Region

End Class
