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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblOficial = New System.Windows.Forms.Label()
        Me.txtOficial = New System.Windows.Forms.TextBox()
        Me.lblBlue = New System.Windows.Forms.Label()
        Me.txtBlue = New System.Windows.Forms.TextBox()
        Me.lblOtro = New System.Windows.Forms.Label()
        Me.txtOtro = New System.Windows.Forms.TextBox()
        Me.txtTipoDolar = New System.Windows.Forms.TextBox()
        Me.btnActuDolar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblOficial
        '
        Me.lblOficial.AutoSize = True
        Me.lblOficial.Location = New System.Drawing.Point(12, 15)
        Me.lblOficial.Name = "lblOficial"
        Me.lblOficial.Text = "Oficial"
        '
        'txtOficial
        '
        Me.txtOficial.Location = New System.Drawing.Point(60, 12)
        Me.txtOficial.Name = "txtOficial"
        Me.txtOficial.Size = New System.Drawing.Size(80, 20)
        Me.txtOficial.TabIndex = 0
        '
        'lblBlue
        '
        Me.lblBlue.AutoSize = True
        Me.lblBlue.Location = New System.Drawing.Point(155, 15)
        Me.lblBlue.Name = "lblBlue"
        Me.lblBlue.Text = "Blue"
        '
        'txtBlue
        '
        Me.txtBlue.Location = New System.Drawing.Point(195, 12)
        Me.txtBlue.Name = "txtBlue"
        Me.txtBlue.Size = New System.Drawing.Size(80, 20)
        Me.txtBlue.TabIndex = 1
        '
        'lblOtro
        '
        Me.lblOtro.AutoSize = True
        Me.lblOtro.Location = New System.Drawing.Point(290, 15)
        Me.lblOtro.Name = "lblOtro"
        Me.lblOtro.Text = "Otro"
        '
        'txtOtro
        '
        Me.txtOtro.Location = New System.Drawing.Point(330, 12)
        Me.txtOtro.Name = "txtOtro"
        Me.txtOtro.Size = New System.Drawing.Size(80, 20)
        Me.txtOtro.TabIndex = 2
        '
        'txtTipoDolar
        '
        Me.txtTipoDolar.Location = New System.Drawing.Point(425, 12)
        Me.txtTipoDolar.Name = "txtTipoDolar"
        Me.txtTipoDolar.ReadOnly = True
        Me.txtTipoDolar.Size = New System.Drawing.Size(80, 20)
        Me.txtTipoDolar.TabStop = False
        '
        'btnActuDolar
        '
        Me.btnActuDolar.Location = New System.Drawing.Point(520, 10)
        Me.btnActuDolar.Name = "btnActuDolar"
        Me.btnActuDolar.Size = New System.Drawing.Size(90, 24)
        Me.btnActuDolar.TabIndex = 3
        Me.btnActuDolar.Text = "Actualizar"
        '
        'Facturas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 749)
        Me.Controls.Add(Me.btnActuDolar)
        Me.Controls.Add(Me.txtTipoDolar)
        Me.Controls.Add(Me.txtOtro)
        Me.Controls.Add(Me.lblOtro)
        Me.Controls.Add(Me.txtBlue)
        Me.Controls.Add(Me.lblBlue)
        Me.Controls.Add(Me.txtOficial)
        Me.Controls.Add(Me.lblOficial)
        Me.Name = "Facturas"
        Me.Text = "Facturas"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
