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
        Me.btnConvertDolar = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.txtNeto = New System.Windows.Forms.TextBox()
        Me.txtCosto = New System.Windows.Forms.TextBox()
        Me.txtLista1 = New System.Windows.Forms.TextBox()
        Me.txtContado = New System.Windows.Forms.TextBox()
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
        'btnConvertDolar
        '
        Me.btnConvertDolar.Location = New System.Drawing.Point(620, 10)
        Me.btnConvertDolar.Name = "btnConvertDolar"
        Me.btnConvertDolar.Size = New System.Drawing.Size(60, 24)
        Me.btnConvertDolar.TabIndex = 4
        Me.btnConvertDolar.Text = "u$s"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(12, 60)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4.TabIndex = 5
        Me.TextBox4.Text = "0"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(100, 60)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(80, 20)
        Me.TextBox20.TabIndex = 6
        Me.TextBox20.Text = "0"
        '
        'txtNeto
        '
        Me.txtNeto.Location = New System.Drawing.Point(12, 100)
        Me.txtNeto.Name = "txtNeto"
        Me.txtNeto.Size = New System.Drawing.Size(80, 20)
        Me.txtNeto.TabIndex = 7
        Me.txtNeto.Text = "0"
        '
        'txtCosto
        '
        Me.txtCosto.Location = New System.Drawing.Point(100, 100)
        Me.txtCosto.Name = "txtCosto"
        Me.txtCosto.Size = New System.Drawing.Size(80, 20)
        Me.txtCosto.TabIndex = 8
        Me.txtCosto.Text = "0"
        '
        'txtLista1
        '
        Me.txtLista1.Location = New System.Drawing.Point(188, 100)
        Me.txtLista1.Name = "txtLista1"
        Me.txtLista1.Size = New System.Drawing.Size(80, 20)
        Me.txtLista1.TabIndex = 9
        Me.txtLista1.Text = "0"
        '
        'txtContado
        '
        Me.txtContado.Location = New System.Drawing.Point(276, 100)
        Me.txtContado.Name = "txtContado"
        Me.txtContado.Size = New System.Drawing.Size(80, 20)
        Me.txtContado.TabIndex = 10
        Me.txtContado.Text = "0"
        '
        'Presupuestos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 749)
        Me.Controls.Add(Me.txtContado)
        Me.Controls.Add(Me.txtLista1)
        Me.Controls.Add(Me.txtCosto)
        Me.Controls.Add(Me.txtNeto)
        Me.Controls.Add(Me.TextBox20)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.btnConvertDolar)
        Me.Controls.Add(Me.btnActuDolar)
        Me.Controls.Add(Me.txtTipoDolar)
        Me.Controls.Add(Me.txtOtro)
        Me.Controls.Add(Me.lblOtro)
        Me.Controls.Add(Me.txtBlue)
        Me.Controls.Add(Me.lblBlue)
        Me.Controls.Add(Me.txtOficial)
        Me.Controls.Add(Me.lblOficial)
        Me.Name = "Presupuestos"
        Me.Text = "Presupuestos"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

#Region "Inicializacion BD"
    Dim conexart As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\Articulos.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
    Dim conexpre As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\Presupuestos.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
    Dim conexhis As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\Historial.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
    Dim conexcaj As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\CajaDiaria.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
    Dim conexcli As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\Clientes.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
    Dim conexopc As New OleDb.OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\GPL.NET\Bases\Opcion.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
#End Region

End Class
