' Declares the fields of a Windows Forms window: the controls placed on it, a private field typed
' LoginClass, and a group of class-level Double values. No methods appear here. Because the class
' is Partial, every declaration of Facturas compiles into one type, and all of its code shares
' these fields. The DesignerGenerated attribute marks the class as a form maintained by the
' Windows Forms designer, and the control fields follow that designer's naming pattern.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Facturas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This is the usual designer slot for non-visual components. As a reference field it stays
    ''' Nothing until something assigns it, so any code that disposes of it has to check for Nothing
    ''' first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets any method in this class with a Handles clause on one of these fields
    ''' receive that control's events. Assigning a new control to the field moves those handlers to
    ''' the new control, and setting the field to Nothing unhooks them. Friend also exposes every
    ''' control to other code in the same assembly.
    ''' </summary>
    Friend WithEvents txtFecha As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents btnCerrar As Button
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents txtNeto10 As TextBox
    Friend WithEvents txtIva10 As TextBox
    Friend WithEvents txtNeto21 As TextBox
    Friend WithEvents txtIva21 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents text12 As TextBox
    Friend WithEvents text17 As TextBox
    Friend WithEvents lblTotal As Label
    Friend WithEvents lblNeto As Label
    Friend WithEvents lblIva As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents TextBox21 As TextBox
    Friend WithEvents btnFactura As Button
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents txtFactura As TextBox
    Friend WithEvents btnBuscaRem As Button
    Friend WithEvents Label31 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents btnReimprimir As Button
    Friend WithEvents btnNotaCred As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtKms As TextBox
    Friend WithEvents txtPatente As TextBox
    Friend WithEvents btnAgregarCliente As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents DataGridView3 As DataGridView
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label21 As Label
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents btnAgregarArticulo As Button
    Friend WithEvents btnActualizarPrecio As Button
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label33 As Label
    Friend WithEvents txtCosto As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents txtIva As TextBox
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents txtContado As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents txtDescuento As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents txtLista1 As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents txtRecargo As TextBox
    Friend WithEvents txtNeto As TextBox
    Friend WithEvents Label34 As Label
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

    Private l As LoginClass

    ''' <summary>
    ''' A class-level Dim is Private. Each Double starts at 0.0 and keeps its value from one event
    ''' handler to the next, so a later calculation on the same open form starts from whatever the
    ''' previous one left unless it resets these fields.
    ''' </summary>
    Dim cantidad As Double
    ''' <summary>
    ''' Double holds binary fractions, so 0.1 + 0.2 yields 0.30000000000000004. Values worked out
    ''' from these fields should be rounded, for example with Math.Round(x, 2), before they are
    ''' compared or shown.
    ''' </summary>
    Dim unitarioconiva, precioconiva, iva, unitariosiniva, preciosiniva, ivaunitario, totalconiva, totalsiniva, ivatotal As Double
    ''' <summary>
    ''' Listing several names before one As Double gives each name its own separate Double field.
    ''' None of them share storage, so each has to be assigned and reset on its own.
    ''' </summary>
    Dim itc, itcart, itctotal As Double
    Dim iva10, iva10tot, neto10 As Double
    Dim iva21, iva21tot, neto21 As Double
    Dim BaseImp105, Importe105, BaseImp21, Importe21 As Double
End Class
