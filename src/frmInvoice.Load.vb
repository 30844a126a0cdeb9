' Prepares an invoice entry form: the Load handler fills the entry and search combo boxes from
' database queries, reads numbering settings from the setup table and proposes an invoice number,
' then copies stored defaults into the notes, delivery, service and tax fields. The Load steps
' depend on order: numbering settings are read before the invoice number is generated, and
' OnLoadMe is cleared only after combos, grids and autocomplete are set up. ValedateSave checks
' required entry fields in a fixed order and flags the first empty or unselected one. Closing the
' form calls Normalizeall.
Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

    Private Sub frmInvoice_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call Normalizeall()
    End Sub

    Private Sub frmInvoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmLoad(Me)
        Cursor = Cursors.WaitCursor
        cmbSeorderType.Visible = True

        cmdClear.BackColor = cmd_clear
        cmdSave.BackColor = cmd_save
        cmdEdit.BackColor = cmd_edit
        cmdClose.BackColor = cmd_close
        cmdDelete.BackColor = cmd_delete
        CmdSearch.BackColor = cmd_search
        cmdPriBala.BackColor = cmd_print
        cmdPrintInvo.BackColor = cmd_print
        cmdPrint.BackColor = cmd_print
        cmdprintgraph.BackColor = cmd_print
        cmdPrintInvo.Enabled = False
        Call ApplyFormat(dtpDate)
        Call ApplyFormat(dtpFrom)
        Call ApplyFormat(dtpTo)
        LoadOthers = 0
        LoadCombo(cmbOrder, "items_menu", "select iditems as code,items as name from items_menu ", "--Select--", 0)
        'Fill Combos
        LoadCombo(CmbMenu, "Treatments", "select treatid as code,treat_name as name from Treatments order by treat_name", "-Select-", 0)
        ' The display name joins first and last name with one space, e.g. "Ann" and "Lee" become
        ' "Ann Lee", sorted by first name only.
        LoadCombo(cmbEmployee, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES order by emp_firstname", "-Select-", 0)
        LoadCombo(CmbZone, "Zones", "Select Zone_Id as code,Zone_Name as name from Zones", "--Select-", 0)
        LoadCombo(CmbTable, "Tables", "Select Table_Id as code,Table_Name as name from Tables", "--Select-", 0)
        LoadCombo(cmbPayMode, "PAYMENT_MODES", "select modeId as code,mode as name from PAYMENT_MODES order by mode", "-Select-", 0)
        ' The iif picks Customer_Name when PersonCompany is 0 and Company_Name for any other
        ' value, so a company customer is listed under its company name.
        LoadCombo(cmbSeCustomer, "CustomerFile", "SELECT CustomerFile.ID as code,iif(CustomerFile.PersonCompany=0,CustomerFile.Customer_Name,CustomerFile.Company_Name) As name From  CustomerFile", "-Select-", 0) 'Customers
        LoadCombo(cmbSeorderType, "items_menu", "select iditems as code,items as name from items_menu ", "--Select--", 0)
        cmbSeInvType.Items.Clear()
        cmbSeInvType.Items.Add("-Select-")
        cmbSeInvType.Items.Add("Invoice")
        cmbSeInvType.Items.Add("Quotation")
        cmbSeInvType.Items.Add("Reciept")
        ' Index 0 is the "-Select-" entry added just above, so no invoice type filter is chosen at
        ' start.
        cmbSeInvType.SelectedIndex = 0
        cmbsezoneType.SelectedIndex = 0
        LoadComboAdd(cmbSeEmployee, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES order by emp_firstname", "-Select-", "", 0)
        LoadCombo(cmbSeMode, "PAYMENT_MODES", "select modeId as code,mode as name from PAYMENT_MODES order by mode", "-Select-", 0)
        LoadCombo(cmbSeStatus, "payment_status", "select payment_statusid as code,payment_status as name from payment_status order by payment_status", "All", 0) '''Status
        LoadCombo(cmbSeMenuCat, "menu_category", "select CatId as code,Exp_Name as name from menu_category order by Exp_Name", "-Select-", 0)
        LoadCombo(CmbMenuItem, "Treatments", "select treatid as code,treat_name as name from Treatments order by treat_name", "-Select-", 0)
        LoadComboAdd(cmbSeMade, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES order by emp_firstname", "-Select-", "", 0) ''Made By
        ' These three combos run the same Treatments query ordered by treat_name and differ only
        ' in the displayed column (code, name or price), so each lists treatments in the same
        ' order.
        LoadCombo(ChkCode, "Treatments", "select treatid as code,Code as name from Treatments order by treat_name", "", 0)
        LoadCombo(ChkMenu, "Treatments", "select treatid as code,treat_name as name from Treatments order by treat_name", "", 0)
        LoadCombo(ChkPrice, "Treatments", "select treatid as code,treat_price as name from Treatments order by treat_name", "", 0)
        State()
        ' Reads the setup table with the shared cmd and Dr; only the first row is used.
        cmd.CommandText = "select * from setup"
        Dr = cmd.ExecuteReader
        Dr.Read()
        ' HasRows is tested after Read, so an empty setup table falls back to FileNoNone with an
        ' empty prefix rather than failing on the column reads.
        If Dr.HasRows Then
            Gd_Invoice_File_No = Dr("setup_invoice_file_no")
            Gs_Invoice_File_Prefix = Dr("setup_invoice_file_prefix")
        Else
            Gd_Invoice_File_No = FileNoType.FileNoNone
            Gs_Invoice_File_Prefix = ""

        End If
        ' The invoice number box can be edited only when numbering is manual; for any other mode
        ' it shows the generated number read-only.
        txtinvoice.Enabled = Gd_Invoice_File_No = FileNoType.FileNoManual
        ' The next number is produced from the inv_number column of the invoices table using the
        ' numbering mode and prefix just read.
        txtinvoice.Text = Gfn_GenerateFileNo("invoices", "inv_number", Gd_Invoice_File_No, Gs_Invoice_File_Prefix)
        CL_DateFormat(dtpDate)
        ApplyFormat(dtpDate)
        ApplyFormat(dtpFrom)
        ApplyFormat(dtpTo)

        DropTemp()
        cmbgraph.SelectedIndex = 0
        Call gridView()
        cmbMadeBy.Text = Employer

        cmdSave.Enabled = True

        FormValidate(Me)
        ' A freshly loaded form is in new-invoice mode: saving is allowed while edit and delete
        ' stay off.
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
        cmbsegroupby.SelectedIndex = 0
        cmbScrType.Items.Clear()
        cmbScrType.Items.Add("Invoice")
        cmbScrType.Items.Add("Quotation")
        cmbScrType.Items.Add("Reciept")
        cmbScrType.SelectedIndex = 0
        Call LoadGredT()
        OnLoadMe = False
        Call AutoCompleteCategories()
        ApplyFormat(dtpDate)
        ApplyFormat(dtpFrom)
        ApplyFormat(dtpTo)
        TxtTotal_Menu.ReadOnly = True
        'Load setups 25/11/2012
        txtNotes.Text = PublicNotes
        TxtDelivery.Text = PublicDelivery
        TxtService.Text = publicService
        TXtTax1.Text = PublicTax1
        TxtTax2.Text = PublicTax2
        TaxType = PublicTaxType
        TxtCustomer.Focus()
        ' The wait cursor set at the start of loading is restored only here, after all queries
        ' have run.
        Cursor = Cursors.Default
        cmbrec.SelectedIndex = 1
        ComboBox1.SelectedIndex = 1

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub ValedateSave()
        ' Both index 0 and index 1 of the patient combo count as no selection, so a real patient
        ' must be at index 2 or later.
        If cmbPatient.SelectedIndex = 0 Or cmbPatient.SelectedIndex = 1 Then
            Err.SetError(cmbPatient, "Cannot leave this Field blank")
            Out = True
        ElseIf cmbEmployee.SelectedIndex = 0 Then
            Err.SetError(cmbEmployee, "Cannot leave this Field blank")
            Out = True
        ElseIf txtinvoice.Text = "" Then
            Err.SetError(txtinvoice, "Cannot leave this Field blank")
            Out = True
        ElseIf cmbMadeBy.SelectedIndex = 0 Then
            Err.SetError(cmbMadeBy, "Cannot leave this Field blank")
            Out = True
        ElseIf cmbPayMode.SelectedIndex = 0 Then
            Err.SetError(cmbPayMode, "Cannot leave this Field blank")
            Out = True
        ElseIf txtFees.Text = "" Then
            Err.SetError(txtFees, "Cannot leave this Field blank")
            Out = True
        ElseIf txtNetFees.Text = "" Then
            Err.SetError(txtNetFees, "Cannot leave this Field blank")
            Out = True
        ElseIf txtBalance.Text = "" Then
            Err.SetError(txtBalance, "Cannot leave this Field blank")
            Out = True
        Else
            'just display nothing


        End If

    End Sub

End Class
