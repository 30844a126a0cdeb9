Imports CrystalDecisions.CrystalReports.Engine
Imports RestaurantGate.MainModule


Partial Public Class frmClinicData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' cmbPurchase and txtNumPurc hold the purchase numbering mode and prefix, filled from
    ''' setup_Purchase_file_no and setup_Purchase_file_prefix on load.
    ''' </summary>
    Friend WithEvents cmbPurchase As System.Windows.Forms.ComboBox
    Friend WithEvents txtNumPurc As System.Windows.Forms.TextBox
    Friend WithEvents PicDelete As System.Windows.Forms.PictureBox
    Friend WithEvents PicAddNew As System.Windows.Forms.PictureBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' cmbmenu and txtmenu hold the menu numbering mode and prefix, filled from the
    ''' setup_menu_file_no and setup_menu_file_prefix columns.
    ''' </summary>
    Friend WithEvents cmbmenu As System.Windows.Forms.ComboBox
    Friend WithEvents txtmenu As System.Windows.Forms.TextBox
    Friend WithEvents TBTiming As System.Windows.Forms.TabPage
    ''' <summary>
    ''' CmbFrom and CmbTo list break slots as "HH:mm" strings, and the stored break times are
    ''' matched against that text.
    ''' </summary>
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
    ''' <summary>
    ''' Tax10, Tax20, Alias1 and Alias2 receive Setup_Tax1, Setup_Tax2, Setup_Alias1 and
    ''' Setup_Alias2, with a null shown as blank.
    ''' </summary>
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
    ''' <summary>
    ''' TxtDelivery, TxtService and TxtPublicNotes receive Setup_Delivery, Setup_Service and
    ''' Setup_PublicNotes, with a null shown as blank.
    ''' </summary>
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
    ''' The setup row into the fields: its id is the row Save updates, the numbering modes 1, 2, 3
    ''' are the combos' indices 0, 1, 2, the break is chosen among the slots LoadTime lists.
    ''' </summary>
    Private Sub frmClinicData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' loadCMB runs first so the combos already hold their items when the SelectedIndex
        ' assignments below index into them.
        loadCMB()
        cmdCancel_Click(sender, e)
        State()
        cmd.CommandText = "select * from setup"
        Dr = cmd.ExecuteReader
        ' Only the first setup row is read. If the table is empty, clinicID is left unset and the
        ' fields keep whatever loadCMB and cmdCancel_Click left in them.
        If Dr.Read() Then
            clinicID = Dr("setupId")
            ' Concatenating with "" turns a DBNull column into an empty string, so a missing
            ' contact field shows as blank instead of failing.
            txtClinicName.Text = Dr("setup_clinic") & ""
            txtPhone.Text = Dr("setup_phone") & ""
            txtFax.Text = Dr("setup_fax") & ""
            txtEmail.Text = Dr("setup_email") & ""
            txtAddress.Text = Dr("setup_address") & ""
            txtCity.Text = Dr("setup_city") & ""
            txtState.Text = Dr("setup_state") & ""
            txtCountry.Text = Dr("setup_country") & ""
            txtPostal.Text = Dr("setup_zip") & ""
            FilePath = Dr("setup_logo") & ""
            ' A logo path of "" or "0" means no logo, and pbLogo is left untouched. Any other
            ' value is handed to ImageLocation as a file location.
            If FilePath <> "" And FilePath <> "0" Then pbLogo.ImageLocation = FilePath
            ' The stored numbering mode is 1-based, so 1 selects index 0. A stored value outside 1
            ' to the item count makes the SelectedIndex assignment throw.
            cmbPatient.SelectedIndex = Dr("setup_patient_file_no") - 1
            ' Unlike the contact fields, the prefixes are assigned without appending "", so these
            ' columns are read as they stand and must hold a value.
            txtNum.Text = Dr("setup_patient_file_prefix")
            cmbInvoice.SelectedIndex = Dr("setup_invoice_file_no") - 1
            txtNumInvo.Text = Dr("setup_invoice_file_prefix")
            cmbDispense.SelectedIndex = Dr("setup_Dispense_file_no") - 1
            txtNumDisp.Text = Dr("setup_Dispense_file_prefix")
            cmbPurchase.SelectedIndex = Dr("setup_Purchase_file_no") - 1
            txtNumPurc.Text = Dr("setup_Purchase_file_prefix")
            cmbmenu.SelectedIndex = Dr("setup_menu_file_no") - 1
            txtmenu.Text = Dr("setup_menu_file_prefix")
            ' Date format, financial month and interval are stored 0-based and used as indices
            ' directly, unlike the file numbering modes above.
            cmbDateformat.SelectedIndex = Dr("setup_Dateformat")
            ' The currency index is applied only when it is below the item count. For example, a
            ' stored 7 with 5 currencies leaves the combo as it was.
            If Dr("setup_currency") < cmbCurrency.Items.Count Then cmbCurrency.SelectedIndex = Dr("setup_currency")
            cmbFinanceMonth.SelectedIndex = Dr("setup_financial")
            cmbAppontment.SelectedIndex = Dr("Setup_Interval")
            ' The clinic start and closing times come straight from the row and must fall inside
            ' each picker's allowed range.
            dtpStartTime.Value = Dr("setup_clinic_start")
            dtpClosingTime.Value = Dr("setup_clinic_end")
            Tax10.Text = Dr("Setup_Tax1") & ""
            Tax20.Text = Dr("Setup_Tax2") & ""
            Alias1.Text = Dr("Setup_Alias1") & ""
            Alias2.Text = Dr("Setup_Alias2") & ""
            ' Tax type 1 checks RDTaxAll. Any other value only unchecks it, and RdTax1 is not set
            ' here.
            RDTaxAll.Checked = (Dr("Setup_Tax_Type") = 1)
            TxtDelivery.Text = Dr("Setup_Delivery") & ""
            TxtService.Text = Dr("Setup_Service") & ""
            TxtPublicNotes.Text = Dr("Setup_PublicNotes") & ""
            ' LoadTime is called after both clinic times are set and before the break lookups,
            ' which search the items it has listed.
            LoadTime()
            ' The stored break is read with CDate and formatted as "HH:mm" so it matches the list
            ' text, e.g. 13:30:00 becomes "13:30". A time not in the list gives IndexOf -1, which
            ' clears the selection.
            If Dr("setup_Break_from") & "" <> "" Then CmbFrom.SelectedIndex = CmbFrom.Items.IndexOf(Format(CDate(Dr("setup_Break_from")), "HH:mm"))
            If Dr("setup_Break_to") & "" <> "" Then CmbTo.SelectedIndex = CmbTo.Items.IndexOf(Format(CDate(Dr("setup_Break_to")), "HH:mm"))
        End If
        ' The reader is closed whether or not a row was read, so cmd can run other commands after
        ' the form loads.
        Dr.Close()
    End Sub

    ''' <summary>
    ''' As a FormClosed handler it fires after the close has happened and can no longer be
    ''' cancelled, so Normalizeall never runs for a close that a FormClosing handler stops.
    ''' </summary>
    Private Sub frmClinicData_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Nothing on the form is read or saved here; anything still typed in the fields is left as
        ' it is when the main window's state is restored.
        Normalizeall()
    End Sub
End Class
