Imports RestaurantGate.BO
Imports RestaurantGate.DAO
Imports CrystalDecisions.CrystalReports.Engine
Imports RestaurantGate.MainModule


Partial Public Class frmClinicData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets handlers declared with a Handles clause attach to these controls. Assigning
    ''' a new control to one of these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents cmbPurchase As System.Windows.Forms.ComboBox
    Friend WithEvents txtNumPurc As System.Windows.Forms.TextBox
    Friend WithEvents PicDelete As System.Windows.Forms.PictureBox
    Friend WithEvents PicAddNew As System.Windows.Forms.PictureBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbmenu As System.Windows.Forms.ComboBox
    Friend WithEvents txtmenu As System.Windows.Forms.TextBox
    Friend WithEvents TBTiming As System.Windows.Forms.TabPage
    Friend WithEvents CmbFrom As System.Windows.Forms.ComboBox
    Friend WithEvents CmbTo As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmbAppontment As System.Windows.Forms.ComboBox
    Friend WithEvents dtpClosingTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TaxSystem As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents RdTax1 As System.Windows.Forms.RadioButton
    Friend WithEvents RDTaxAll As System.Windows.Forms.RadioButton
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Tax10 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Tax20 As System.Windows.Forms.TextBox
    Friend WithEvents Alias2 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Alias1 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TxtAlias2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAlias1 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtTax2 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtTax1 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents AddIn As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TxtDelivery As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TxtService As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TxtPublicNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label

    ''' <summary>
    ''' This method has no Handles clause, so it runs only where it is attached with AddHandler. As
    ''' a FormClosed handler it fires after the close has happened and can no longer be cancelled,
    ''' so Normalizeall never runs for a close that a FormClosing handler stops.
    ''' </summary>
    Private Sub frmClinicData_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        ' Nothing on the form is read or saved here; anything still typed in the fields is left as
        ' it is when the main window's state is restored.
        Normalizeall()
    End Sub
End Class
