Imports System.Data.OleDb
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Presupuestos
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' Friend WithEvents lets event handlers bind to these controls through Handles clauses, so
    ''' renaming a field means renaming it in every Handles clause and designer assignment that uses
    ''' it.
    ''' </summary>
    Friend WithEvents txtFecha As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents btnCerrar As Button
    ''' <summary>
    ''' Text13 and TextBox13, like Text10/TextBox10, Text11/TextBox11 and Text15/TextBox15, are
    ''' separate controls, so an edit must name the exact field it means to change.
    ''' </summary>
    Friend WithEvents Text13 As TextBox
    Friend WithEvents Text15 As TextBox
    Friend WithEvents Text10 As TextBox
    Friend WithEvents Text11 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label20 As Label
    ''' <summary>
    ''' Visual Basic identifiers ignore case, so text12 and text17 would clash with any new member
    ''' spelled Text12 or Text17; a distinct name is needed rather than different capitalisation.
    ''' </summary>
    Friend WithEvents text12 As TextBox
    Friend WithEvents text17 As TextBox
    Friend WithEvents lblTotal As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents btnPresupuesto As Button
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents TextBox21 As TextBox
    Friend WithEvents txtPresupuesto As TextBox
    Friend WithEvents btnBuscaRem As Button
    Friend WithEvents Label31 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents btnActualizar As Button
    Friend WithEvents lblTipoComp As Label
    ''' <summary>
    ''' DateTimePicker.Value is a DateTime while a TextBox only holds a String, so any date moved
    ''' between this control and a text box needs an explicit conversion.
    ''' </summary>
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtKms As TextBox
    Friend WithEvents txtPatente As TextBox
    Friend WithEvents btnAgregarCliente As Button
    Friend WithEvents Label15 As Label
    ''' <summary>
    ''' ComboBox1.SelectedItem is Nothing and SelectedIndex is -1 until an item is chosen, so code
    ''' reading the selection has to check for that first.
    ''' </summary>
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents TextBox13 As TextBox
    ''' <summary>
    ''' Because these are WithEvents fields, assigning a different DataGridView to one detaches its
    ''' Handles-bound handlers from the old grid and attaches them to the new one, so replacing a
    ''' grid at run time keeps its handlers working.
    ''' </summary>
    Friend WithEvents DataGridView3 As DataGridView
    Friend WithEvents DataGridView2 As DataGridView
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
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox2 As TextBox
    ''' <summary>
    ''' When AllowUserToAddRows is True, a DataGridView's Rows collection includes the blank new-row
    ''' placeholder, so a loop up to Rows.Count reaches one row that holds no data.
    ''' </summary>
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label33 As Label
    ''' <summary>
    ''' Text in these boxes is a String, and turning it into a Double with CDbl or Double.Parse
    ''' follows the current culture: with a point as decimal separator, "1,5" reads as 15, not 1.5.
    ''' </summary>
    Friend WithEvents txtCosto As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents txtIva As TextBox
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents txtContado As TextBox
    Friend WithEvents Label25 As Label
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
    ''' These form-level Double fields start at 0 and keep their last value between event handlers
    ''' until reassigned, so a calculation that reads one gets whatever the previous run left there.
    ''' </summary>
    Dim cantidad As Double
    Dim unitarioconiva As Double
    Dim precioconiva As Double
    Dim iva As Double
    Dim unitariosiniva As Double
    Dim preciosiniva As Double
    Dim ivaunitario As Double
    ''' <summary>
    ''' Double cannot store most decimal amounts exactly, so adding 0.1 and 0.2 gives
    ''' 0.30000000000000004; totals accumulated in fields like this one can carry such stray digits
    ''' unless rounded before display or comparison.
    ''' </summary>
    Dim totalconiva As Double
    Dim totalsiniva As Double
    Dim ivatotal As Double
    Dim itc As Double
    Dim itcart As Double
    Dim itctotal As Double
    Dim iva10 As Double
    Dim iva10tot As Double
    Dim neto10 As Double
    Dim iva21 As Double
    Dim iva21tot As Double
    Dim neto21 As Double
    ''' <summary>
    ''' The 105 and 21 pairs appear to hold the base and amount for the 10.5% and 21% VAT rates;
    ''' each base should only be paired with the amount field of the same rate.
    ''' </summary>
    Dim BaseImp105 As Double
    Dim Importe105 As Double
    ''' <summary>
    ''' Dividing a Double by zero does not throw, so a rate derived from these with a zero base
    ''' gives Infinity, for example 21 / 0, or NaN for 0 / 0, instead of an exception.
    ''' </summary>
    Dim BaseImp21 As Double
    Dim Importe21 As Double

End Class
