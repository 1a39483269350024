' A Windows Forms form that holds one OLE DB connection field per Jet Access database on a shared
' network folder. On load it positions itself horizontally centred on the Principal form's width,
' and on disposal it releases its designer components before the base form.
Imports System.Data.OleDb

Partial Public Class Remitos
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Dim conexart As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.Net\Bases\Articulos.mdb;Jet OLEDB:Database Password=DB_PASSWORD")
    ''' <summary>
    ''' Each connection targets a different .mdb file in the same shared folder; they are built with
    ''' the form but not opened here.
    ''' </summary>
    Dim conexcaj As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.Net\Bases\CajaDiaria.mdb;Jet OLEDB:Database Password=DB_PASSWORD")
    Dim conexrem As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.Net\Bases\Remitos.mdb;Jet OLEDB:Database Password=DB_PASSWORD;")
    Dim conexhis As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.Net\Bases\Historial.mdb;Jet OLEDB:Database Password=DB_PASSWORD")
    Dim conexcli As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.Net\Bases\Clientes.mdb;Jet OLEDB:Database Password=DB_PASSWORD")
    Dim conexopc As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\Opcion.mdb;Jet OLEDB:Database Password=DB_PASSWORD")

    Dim conexcta As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\CtasCtes.mdb;Jet OLEDB:Database Password=DB_PASSWORD")

    Private Sub Remitos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' X is half the width difference, so a 1000-wide Principal and a 601-wide form give 199.5,
        ' which converts to 200 by round-half-to-even; Y 0 pins the top.
        Me.Location = New Point((Principal.Width - Me.Width) / 2, 0)
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first so designer controls exist before any other code touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
