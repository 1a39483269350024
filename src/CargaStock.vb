' A Windows Forms form that holds five Jet OLE DB connections to separate Access databases on a
' network share and, on load, places itself at the top of the screen, centered horizontally
' against the Principal form.
Imports System.Data.OleDb
Partial Public Class CargaStock
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The connection is created with the form but not opened here, so any command run on it must
    ''' open it first.
    ''' </summary>
    Private conexart As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.Net\Bases\Articulos.mdb;Jet OLEDB:Database Password=<password>")
    Private conexcar As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.Net\Bases\FacturasPro.mdb;Jet OLEDB:Database Password=<password>;")
    Private conexpro As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.Net\Bases\Proveedores.mdb;Jet OLEDB:Database Password=<password>")
    Private conexhis As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.Net\Bases\Historial.mdb;Jet OLEDB:Database Password=<password>")
    Private conexopc As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\Opcion.mdb;Jet OLEDB:Database Password=<password>")

    Private Sub CargaStock_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' For example, if Principal is 1200 wide and this form is 984 wide, the result is X = 108
        ' and Y = 0.
        Me.Location = New Point((Principal.Width - Me.Width) / 2, 0)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'CargaStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 749)
        Me.Name = "CargaStock"
        Me.Text = "CargaStock"
        Me.ResumeLayout(False)
    End Sub

End Class
