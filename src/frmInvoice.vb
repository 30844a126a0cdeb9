Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is Friend WithEvents, so any code in the assembly can reach it. Because
    ''' WithEvents wraps the field in a property, assigning a new control to it moves every
    ''' Handles-clause event handler onto the new instance. Renaming a field here breaks any Handles
    ''' clause that names it.
    ''' </summary>
    Friend WithEvents lblaserviceprice As System.Windows.Forms.Label
    Friend WithEvents lblatax2 As System.Windows.Forms.Label
    Friend WithEvents lblatax1 As System.Windows.Forms.Label
    Friend WithEvents lblabprice As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cmbSePatient2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSePatient As System.Windows.Forms.TextBox
    Friend WithEvents PriceInfo As System.Windows.Forms.Label
    Friend WithEvents PnlQty As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text boxes such as TxtQTY, TxtPrice and TxtTotal hold strings only. A numeric value taken
    ''' from them has to be parsed, and empty or non-numeric text fails to convert unless it is
    ''' checked first.
    ''' </summary>
    Friend WithEvents TxtQTY As System.Windows.Forms.TextBox
    Friend WithEvents LBLQTY As System.Windows.Forms.Label
    Friend WithEvents AddAll As System.Windows.Forms.Label
    Friend WithEvents LBLRemove As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' GRDT and DataGridView1 are two separate grids. Rows, selection and column layout in one have
    ''' no effect on the other.
    ''' </summary>
    Friend WithEvents GRDT As System.Windows.Forms.DataGridView
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TxtPrice As System.Windows.Forms.TextBox
    Friend WithEvents TxtTotal As System.Windows.Forms.TextBox
    Friend WithEvents LBLAdd As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TxtAmount As System.Windows.Forms.TextBox
    Friend WithEvents CmbMenu As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdPriBala As System.Windows.Forms.Button
    Friend WithEvents cmdPrintInvo As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtPaid As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtNetFees As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtFees As System.Windows.Forms.TextBox
    Friend WithEvents cmbScrType As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lAdd As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents pAdd As System.Windows.Forms.Panel
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents nCurr As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents CmbType As System.Windows.Forms.ComboBox
    Friend WithEvents TxtSeates As System.Windows.Forms.TextBox
    Friend WithEvents CmbSeTable As System.Windows.Forms.ComboBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents CmbSeZone As System.Windows.Forms.ComboBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents CmbMenuItem As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmdprintgraph As System.Windows.Forms.Button
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents TxtService As System.Windows.Forms.TextBox
    Friend WithEvents TxtDelivery As System.Windows.Forms.TextBox
    Friend WithEvents ChkService As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDelivery As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' ChkPrice and ChkCode are separate CheckedListBox controls whose items and checked states are
    ''' stored independently. An entry in one matches an entry in the other only if the same index
    ''' is used in both.
    ''' </summary>
    Friend WithEvents ChkPrice As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents ChkCode As System.Windows.Forms.CheckedListBox
    Friend WithEvents cmbrec As System.Windows.Forms.ComboBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Plain Dim at class level makes these fields Private to the form, and they keep their values
    ''' across every event handler call for the life of the form instance. String fields start as
    ''' Nothing. With the = operator, Nothing = "" compares True, but calling a method such as Trim
    ''' on Nothing throws NullReferenceException.
    ''' </summary>
    Dim chkTretment As String
    Dim InsNum As String
    ''' <summary>
    ''' Integer fields start at 0. A 0 in inv_ID, PatId, CustomerID or patientId cannot be told
    ''' apart from "never set" unless 0 is kept out of real ids.
    ''' </summary>
    Dim inv_ID As Integer
    Dim PatId As Integer
    ''' <summary>
    ''' One Dim with a list of names and a single As clause gives every name that type, so all six
    ''' names here are Integer and all start at 0.
    ''' </summary>
    Dim DocId, InsId, LoadOthers, RowID, Temp_ID, GroupId As Integer
    ''' <summary>
    ''' Likewise all four names here, and the seven on the next line, are Double and start at 0.0.
    ''' </summary>
    Dim InsPrice, InsPercent, GroupPrice, groupPercent As Double
    Dim Tax1, tax2, Ins, GRP, ServicePrice, Price, PayEdit As Double
    Dim Amount, TotalAmount, Discount, Balance As Double
    ''' <summary>
    ''' Inv and Type2 are Byte, with a range of 0 to 255. A negative value cannot be stored, and
    ''' assigning a value above 255 raises OverflowException under VB's default integer overflow
    ''' checking.
    ''' </summary>
    Dim Inv, Type2 As Byte
    ''' <summary>
    ''' PaidApp is the only field declared Public in this list, so other classes holding a reference
    ''' to this form can read or set it directly. Like the other Integer fields, it starts at 0.
    ''' </summary>
    Public PaidApp As Integer
    ''' <summary>
    ''' The invoice amounts are Double. Most decimal fractions cannot be stored in them exactly; for
    ''' example, 0.1 + 0.2 is not exactly 0.3. Comparing a derived total with a fixed value, such as
    ''' checking for a balance of zero, needs rounding to the currency's decimal places first.
    ''' </summary>
    Dim InvoiceDiscount As Double
    Dim InviceService As Double
    Dim InvoiceDelivery As Double
    Dim InvoiceTax1 As Double
    Dim InvoiceTax2 As Double
    Dim InvoicePaid As Double
    Dim InvoiceBalance As Double
    ''' <summary>
    ''' The InvoiceBeforeAll and InvoiceAfter fields are distinct Doubles, and each keeps its last
    ''' assigned value until it is overwritten. A value left from an earlier invoice on the same
    ''' form instance is still present when the next invoice begins unless it is reset.
    ''' </summary>
    Dim InvoiceBeforeAll As Double
    Dim InvoiceAfterDiscount As Double
    Dim InvoiceAfterCharge As Double
    Dim InvoiceAfterService As Double
    Dim InvoiceAfterDelivery As Double
    Dim InvoiceAfterAll As Double
    Dim patientId As Integer

End Class
