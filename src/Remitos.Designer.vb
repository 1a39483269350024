<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Remitos
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Remitos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 749)
        Me.Name = "Remitos"
        Me.Text = "Remitos"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents txtFecha As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents btnCerrar As System.Windows.Forms.Button
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents btnActualizarPrecio As System.Windows.Forms.Button
    Friend WithEvents btnAgregarArticulo As System.Windows.Forms.Button
    Friend WithEvents Text13 As System.Windows.Forms.TextBox
    Friend WithEvents Text15 As System.Windows.Forms.TextBox
    Friend WithEvents Text10 As System.Windows.Forms.TextBox
    Friend WithEvents Text11 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents text12 As System.Windows.Forms.TextBox
    Friend WithEvents text17 As System.Windows.Forms.TextBox
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblNeto As System.Windows.Forms.Label
    Friend WithEvents lblIva As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents btnRemito As System.Windows.Forms.Button
    Friend WithEvents btnAgregarCliente As System.Windows.Forms.Button
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents btnImprimir As Button
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents txtRemito As TextBox
    Friend WithEvents btnBuscaRem As Button
    Friend WithEvents Label31 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents btnAnular As Button
    Friend WithEvents lblTipoComp As Label
    Friend WithEvents CheckBox1 As CheckBox
    Private cantidad As Double
    Private unitarioconiva As Double
    Private precioconiva As Double
    Private iva As Double
    Private unitariosiniva As Double
    Private preciosiniva As Double
    Private ivaunitario As Double
    Private totalconiva As Double
    Private totalsiniva As Double
    Private ivatotal As Double
    Private itc As Double
    Private itcart As Double
    Private itctotal As Double
    Private iva10 As Double
    Private iva10tot As Double
    Private neto10 As Double
    Private iva21 As Double
    Private iva21tot As Double
    Private neto21 As Double
    Private BaseImp105 As Double
    Private Importe105 As Double
    Private BaseImp21 As Double
    Private Importe21 As Double

    Friend WithEvents Label27 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtKms As TextBox
    Friend WithEvents txtPatente As TextBox
    Friend WithEvents btnActualizar As Button
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents Button4 As Button
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label33 As Label
    Friend WithEvents txtCosto As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents txtIva As TextBox
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents txtContado As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents txtDescuento As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents txtLista1 As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents txtRecargo As TextBox
    Friend WithEvents txtNeto As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents txtVacio As TextBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents lblOtro As Label
    Friend WithEvents txtOtro As TextBox
    Friend WithEvents lblBlue As Label
    Friend WithEvents txtBlue As TextBox
    Friend WithEvents btnConvertDolar As Button
    Friend WithEvents btnWWW As Button
    Friend WithEvents btnActuDolar As Button
    Friend WithEvents lblOficial As Label
    Friend WithEvents txtOficial As TextBox
    Friend WithEvents DataGridView5 As DataGridView
    Friend WithEvents txtTipoDolar As TextBox
End Class
