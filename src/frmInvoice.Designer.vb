Partial Class frmInvoice
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInvoice))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.PnlPay = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblptype = New System.Windows.Forms.Label
        Me.lblpBalance = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.lblppaid = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.lblPamount = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.cmbpinvoice = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.GrdPay = New System.Windows.Forms.DataGridView
        Me.gridViewInv = New System.Windows.Forms.DataGridView
        Me.GrpSearch = New System.Windows.Forms.GroupBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.CmbMenuItem = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.CmbSeTable = New System.Windows.Forms.ComboBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.CmbSeZone = New System.Windows.Forms.ComboBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.cmbsegroupby = New System.Windows.Forms.ComboBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmbsezoneType = New System.Windows.Forms.ComboBox
        Me.cmbSeInvType = New System.Windows.Forms.ComboBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.CmdSearch = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdprintgraph = New System.Windows.Forms.Button
        Me.Label48 = New System.Windows.Forms.Label
        Me.cmbgraph = New System.Windows.Forms.ComboBox
        Me.dtpTo = New System.Windows.Forms.DateTimePicker
        Me.Label17 = New System.Windows.Forms.Label
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmbSeStatus = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cmbSeMade = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cmbSeMode = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmbSeorderType = New System.Windows.Forms.ComboBox
        Me.cmbSeMenuCat = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbSeEmployee = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.cmbSeCustomer = New System.Windows.Forms.ComboBox
        Me.GrpBalance = New System.Windows.Forms.GroupBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.TxtBalanceB = New System.Windows.Forms.TextBox
        Me.ChkInsPaid = New System.Windows.Forms.CheckBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.TxtInsPaid = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.TxtPpaid = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.TxtInv = New System.Windows.Forms.TextBox
        Me.cmbScrTypeB = New System.Windows.Forms.ComboBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.PnlTypeDetails = New System.Windows.Forms.Panel
        Me.TxtSeates = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.CmbTable = New System.Windows.Forms.ComboBox
        Me.CmbType = New System.Windows.Forms.ComboBox
        Me.CmbZone = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.PnlCustomer = New System.Windows.Forms.Panel
        Me.cmbrec = New System.Windows.Forms.ComboBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.picExit = New System.Windows.Forms.PictureBox
        Me.GrdCustomer = New System.Windows.Forms.DataGridView
        Me.PnlCustomerDetails = New System.Windows.Forms.Panel
        Me.txtDetails_Mobile = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.CmdDetails_Clear = New System.Windows.Forms.Button
        Me.Label67 = New System.Windows.Forms.Label
        Me.TxtDetails_Notes = New System.Windows.Forms.TextBox
        Me.txtDetails_Address = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.txtDetails_Apt = New System.Windows.Forms.TextBox
        Me.txtDetails_Floor = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.txtDetails_House = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtDetails_Sec = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.txtDetails_Area = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.pAdd = New System.Windows.Forms.Panel
        Me.Label47 = New System.Windows.Forms.Label
        Me.lAdd = New System.Windows.Forms.LinkLabel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.nCurr = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.TxtService = New System.Windows.Forms.TextBox
        Me.CmdCustomerDetails = New System.Windows.Forms.Button
        Me.TxtDelivery = New System.Windows.Forms.TextBox
        Me.CmdTableDetails = New System.Windows.Forms.Button
        Me.ChkService = New System.Windows.Forms.CheckBox
        Me.ChkPerson = New System.Windows.Forms.CheckBox
        Me.ChkDelivery = New System.Windows.Forms.CheckBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.PnlPrice = New System.Windows.Forms.Panel
        Me.txtchgprice = New System.Windows.Forms.TextBox
        Me.lblatprice = New System.Windows.Forms.Label
        Me.PnlPatPay = New System.Windows.Forms.Panel
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.lblainsprice = New System.Windows.Forms.Label
        Me.lblagrpprice = New System.Windows.Forms.Label
        Me.lblaserviceprice = New System.Windows.Forms.Label
        Me.lblatax2 = New System.Windows.Forms.Label
        Me.lblatax1 = New System.Windows.Forms.Label
        Me.lblabprice = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.cmbSePatient2 = New System.Windows.Forms.ComboBox
        Me.txtSePatient = New System.Windows.Forms.TextBox
        Me.PriceInfo = New System.Windows.Forms.Label
        Me.PnlQty = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.TxtQTY = New System.Windows.Forms.TextBox
        Me.LBLQTY = New System.Windows.Forms.Label
        Me.AddAll = New System.Windows.Forms.Label
        Me.LBLRemove = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.GRDT = New System.Windows.Forms.DataGridView
        Me.Label29 = New System.Windows.Forms.Label
        Me.TxtPrice = New System.Windows.Forms.TextBox
        Me.TxtTotal = New System.Windows.Forms.TextBox
        Me.LBLAdd = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.TxtAmount = New System.Windows.Forms.TextBox
        Me.CmbMenu = New System.Windows.Forms.ComboBox
        Me.TxtCustomer = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.cmbOrder = New System.Windows.Forms.ComboBox
        Me.PicDelete = New System.Windows.Forms.PictureBox
        Me.PicAddNew = New System.Windows.Forms.PictureBox
        Me.cmbPayMode = New System.Windows.Forms.ComboBox
        Me.cmbMadeBy = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.txtinvoice = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbPatient = New System.Windows.Forms.ComboBox
        Me.cmbEmployee = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmdPriBala = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdEdit = New System.Windows.Forms.Button
        Me.cmdPrintInvo = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtBalance = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtPaid = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtNetFees = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtDiscount = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtFees = New System.Windows.Forms.TextBox
        Me.cmbScrType = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.ChkPrice = New System.Windows.Forms.CheckedListBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtTax2 = New System.Windows.Forms.TextBox
        Me.TXtTax1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtMenuQty = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.ChkCode = New System.Windows.Forms.CheckedListBox
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox
        Me.ChkMenu = New System.Windows.Forms.CheckedListBox
        Me.TxtTotal_Menu = New System.Windows.Forms.TextBox
        Me.ChkMenuCustomer = New System.Windows.Forms.CheckedListBox
        Me.TxtSearchCat = New System.Windows.Forms.TextBox
        Me.CmdRemoveItem = New System.Windows.Forms.Button
        Me.CmdAddItem = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlPay.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdPay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridViewInv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSearch.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GrpBalance.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.PnlTypeDetails.SuspendLayout()
        Me.PnlCustomer.SuspendLayout()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCustomerDetails.SuspendLayout()
        Me.pAdd.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.PnlPrice.SuspendLayout()
        Me.PnlPatPay.SuspendLayout()
        Me.PnlQty.SuspendLayout()
        CType(Me.GRDT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAddNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'PnlPay
        '
        Me.PnlPay.BackColor = System.Drawing.Color.Thistle
        Me.PnlPay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlPay.Controls.Add(Me.PictureBox1)
        Me.PnlPay.Controls.Add(Me.lblptype)
        Me.PnlPay.Controls.Add(Me.lblpBalance)
        Me.PnlPay.Controls.Add(Me.Label53)
        Me.PnlPay.Controls.Add(Me.lblppaid)
        Me.PnlPay.Controls.Add(Me.Label51)
        Me.PnlPay.Controls.Add(Me.lblPamount)
        Me.PnlPay.Controls.Add(Me.Label45)
        Me.PnlPay.Controls.Add(Me.cmbpinvoice)
        Me.PnlPay.Controls.Add(Me.Label36)
        Me.PnlPay.Controls.Add(Me.GrdPay)
        Me.PnlPay.Location = New System.Drawing.Point(138, 333)
        Me.PnlPay.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnlPay.Name = "PnlPay"
        Me.PnlPay.Size = New System.Drawing.Size(564, 158)
        Me.PnlPay.TabIndex = 6
        Me.PnlPay.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.close
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(546, -1)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(18, 16)
        Me.PictureBox1.TabIndex = 109
        Me.PictureBox1.TabStop = False
        '
        'lblptype
        '
        Me.lblptype.AutoSize = True
        Me.lblptype.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lblptype.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblptype.Location = New System.Drawing.Point(395, 139)
        Me.lblptype.Name = "lblptype"
        Me.lblptype.Size = New System.Drawing.Size(2, 15)
        Me.lblptype.TabIndex = 108
        Me.lblptype.Visible = False
        '
        'lblpBalance
        '
        Me.lblpBalance.BackColor = System.Drawing.Color.White
        Me.lblpBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblpBalance.Location = New System.Drawing.Point(316, 139)
        Me.lblpBalance.Name = "lblpBalance"
        Me.lblpBalance.Size = New System.Drawing.Size(66, 15)
        Me.lblpBalance.TabIndex = 62
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(261, 139)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(46, 13)
        Me.Label53.TabIndex = 106
        Me.Label53.Text = "Balance"
        '
        'lblppaid
        '
        Me.lblppaid.BackColor = System.Drawing.Color.White
        Me.lblppaid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblppaid.Location = New System.Drawing.Point(177, 139)
        Me.lblppaid.Name = "lblppaid"
        Me.lblppaid.Size = New System.Drawing.Size(66, 15)
        Me.lblppaid.TabIndex = 61
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(144, 138)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(28, 13)
        Me.Label51.TabIndex = 104
        Me.Label51.Text = "Paid"
        '
        'lblPamount
        '
        Me.lblPamount.BackColor = System.Drawing.Color.White
        Me.lblPamount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPamount.Location = New System.Drawing.Point(64, 139)
        Me.lblPamount.Name = "lblPamount"
        Me.lblPamount.Size = New System.Drawing.Size(66, 15)
        Me.lblPamount.TabIndex = 60
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(2, 138)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(51, 13)
        Me.Label45.TabIndex = 102
        Me.Label45.Text = "Ammount"
        '
        'cmbpinvoice
        '
        Me.cmbpinvoice.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbpinvoice.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbpinvoice.BackColor = System.Drawing.SystemColors.Window
        Me.cmbpinvoice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbpinvoice.FormattingEnabled = True
        Me.cmbpinvoice.Location = New System.Drawing.Point(61, 2)
        Me.cmbpinvoice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbpinvoice.Name = "cmbpinvoice"
        Me.cmbpinvoice.Size = New System.Drawing.Size(132, 21)
        Me.cmbpinvoice.TabIndex = 58
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(3, 6)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(49, 13)
        Me.Label36.TabIndex = 100
        Me.Label36.Text = "Invoice#"
        '
        'GrdPay
        '
        Me.GrdPay.AllowUserToAddRows = False
        Me.GrdPay.AllowUserToDeleteRows = False
        Me.GrdPay.AllowUserToOrderColumns = True
        Me.GrdPay.AllowUserToResizeRows = False
        Me.GrdPay.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GrdPay.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdPay.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrdPay.Location = New System.Drawing.Point(1, 27)
        Me.GrdPay.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrdPay.Name = "GrdPay"
        Me.GrdPay.RowTemplate.Height = 26
        Me.GrdPay.Size = New System.Drawing.Size(559, 104)
        Me.GrdPay.TabIndex = 59
        '
        'gridViewInv
        '
        Me.gridViewInv.AllowUserToAddRows = False
        Me.gridViewInv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.gridViewInv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridViewInv.Location = New System.Drawing.Point(2, 525)
        Me.gridViewInv.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gridViewInv.MultiSelect = False
        Me.gridViewInv.Name = "gridViewInv"
        Me.gridViewInv.ReadOnly = True
        Me.gridViewInv.RowTemplate.Height = 26
        Me.gridViewInv.Size = New System.Drawing.Size(869, 89)
        Me.gridViewInv.TabIndex = 57
        '
        'GrpSearch
        '
        Me.GrpSearch.BackColor = System.Drawing.Color.DarkGray
        Me.GrpSearch.Controls.Add(Me.TextBox10)
        Me.GrpSearch.Controls.Add(Me.CmbMenuItem)
        Me.GrpSearch.Controls.Add(Me.Label12)
        Me.GrpSearch.Controls.Add(Me.Label73)
        Me.GrpSearch.Controls.Add(Me.CmbSeTable)
        Me.GrpSearch.Controls.Add(Me.Label72)
        Me.GrpSearch.Controls.Add(Me.CmbSeZone)
        Me.GrpSearch.Controls.Add(Me.Label70)
        Me.GrpSearch.Controls.Add(Me.cmbsegroupby)
        Me.GrpSearch.Controls.Add(Me.Label58)
        Me.GrpSearch.Controls.Add(Me.cmdPrint)
        Me.GrpSearch.Controls.Add(Me.cmbsezoneType)
        Me.GrpSearch.Controls.Add(Me.cmbSeInvType)
        Me.GrpSearch.Controls.Add(Me.Label56)
        Me.GrpSearch.Controls.Add(Me.Label27)
        Me.GrpSearch.Controls.Add(Me.CmdSearch)
        Me.GrpSearch.Controls.Add(Me.GroupBox1)
        Me.GrpSearch.Controls.Add(Me.dtpTo)
        Me.GrpSearch.Controls.Add(Me.Label17)
        Me.GrpSearch.Controls.Add(Me.dtpFrom)
        Me.GrpSearch.Controls.Add(Me.Label16)
        Me.GrpSearch.Controls.Add(Me.cmbSeStatus)
        Me.GrpSearch.Controls.Add(Me.Label15)
        Me.GrpSearch.Controls.Add(Me.cmbSeMade)
        Me.GrpSearch.Controls.Add(Me.Label14)
        Me.GrpSearch.Controls.Add(Me.cmbSeMode)
        Me.GrpSearch.Controls.Add(Me.Label13)
        Me.GrpSearch.Controls.Add(Me.cmbSeorderType)
        Me.GrpSearch.Controls.Add(Me.cmbSeMenuCat)
        Me.GrpSearch.Controls.Add(Me.Label11)
        Me.GrpSearch.Controls.Add(Me.cmbSeEmployee)
        Me.GrpSearch.Controls.Add(Me.Label33)
        Me.GrpSearch.Controls.Add(Me.Label32)
        Me.GrpSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpSearch.ForeColor = System.Drawing.Color.Navy
        Me.GrpSearch.Location = New System.Drawing.Point(3, 379)
        Me.GrpSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpSearch.Name = "GrpSearch"
        Me.GrpSearch.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpSearch.Size = New System.Drawing.Size(869, 143)
        Me.GrpSearch.TabIndex = 39
        Me.GrpSearch.TabStop = False
        Me.GrpSearch.Text = "Search"
        '
        'TextBox10
        '
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox10.Location = New System.Drawing.Point(7, 34)
        Me.TextBox10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(165, 20)
        Me.TextBox10.TabIndex = 109
        '
        'CmbMenuItem
        '
        Me.CmbMenuItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMenuItem.FormattingEnabled = True
        Me.CmbMenuItem.Location = New System.Drawing.Point(464, 77)
        Me.CmbMenuItem.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbMenuItem.Name = "CmbMenuItem"
        Me.CmbMenuItem.Size = New System.Drawing.Size(203, 21)
        Me.CmbMenuItem.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(467, 61)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 13)
        Me.Label12.TabIndex = 108
        Me.Label12.Text = "Menu Item"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(174, 19)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(70, 13)
        Me.Label73.TabIndex = 107
        Me.Label73.Text = "Order Type"
        '
        'CmbSeTable
        '
        Me.CmbSeTable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSeTable.FormattingEnabled = True
        Me.CmbSeTable.Location = New System.Drawing.Point(577, 34)
        Me.CmbSeTable.Name = "CmbSeTable"
        Me.CmbSeTable.Size = New System.Drawing.Size(90, 21)
        Me.CmbSeTable.TabIndex = 5
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(574, 17)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(39, 13)
        Me.Label72.TabIndex = 106
        Me.Label72.Text = "Table"
        '
        'CmbSeZone
        '
        Me.CmbSeZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSeZone.FormattingEnabled = True
        Me.CmbSeZone.Location = New System.Drawing.Point(464, 34)
        Me.CmbSeZone.Name = "CmbSeZone"
        Me.CmbSeZone.Size = New System.Drawing.Size(110, 21)
        Me.CmbSeZone.TabIndex = 4
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(467, 17)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(36, 13)
        Me.Label70.TabIndex = 104
        Me.Label70.Text = "Zone"
        '
        'cmbsegroupby
        '
        Me.cmbsegroupby.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsegroupby.FormattingEnabled = True
        Me.cmbsegroupby.Items.AddRange(New Object() {"None", "Zone Type", "Zone", "Menu Category", "Menu Item"})
        Me.cmbsegroupby.Location = New System.Drawing.Point(401, 114)
        Me.cmbsegroupby.Name = "cmbsegroupby"
        Me.cmbsegroupby.Size = New System.Drawing.Size(90, 21)
        Me.cmbsegroupby.TabIndex = 14
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(399, 98)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(59, 13)
        Me.Label58.TabIndex = 102
        Me.Label58.Text = "Group By"
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(585, 108)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(82, 24)
        Me.cmdPrint.TabIndex = 16
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmbsezoneType
        '
        Me.cmbsezoneType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsezoneType.FormattingEnabled = True
        Me.cmbsezoneType.Items.AddRange(New Object() {"--Select--", "Smoking", "None Smoking"})
        Me.cmbsezoneType.Location = New System.Drawing.Point(368, 34)
        Me.cmbsezoneType.Name = "cmbsezoneType"
        Me.cmbsezoneType.Size = New System.Drawing.Size(94, 21)
        Me.cmbsezoneType.TabIndex = 3
        '
        'cmbSeInvType
        '
        Me.cmbSeInvType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSeInvType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSeInvType.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeInvType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeInvType.FormattingEnabled = True
        Me.cmbSeInvType.Location = New System.Drawing.Point(271, 35)
        Me.cmbSeInvType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeInvType.Name = "cmbSeInvType"
        Me.cmbSeInvType.Size = New System.Drawing.Size(95, 21)
        Me.cmbSeInvType.TabIndex = 2
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(367, 17)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(68, 13)
        Me.Label56.TabIndex = 57
        Me.Label56.Text = "Zone Type"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(270, 17)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(81, 13)
        Me.Label27.TabIndex = 101
        Me.Label27.Text = "Invoice Type"
        '
        'CmdSearch
        '
        Me.CmdSearch.Location = New System.Drawing.Point(501, 108)
        Me.CmdSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmdSearch.Name = "CmdSearch"
        Me.CmdSearch.Size = New System.Drawing.Size(82, 24)
        Me.CmdSearch.TabIndex = 15
        Me.CmdSearch.Text = "Search"
        Me.CmdSearch.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdprintgraph)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.cmbgraph)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(669, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(194, 121)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Graphic  Reports"
        '
        'cmdprintgraph
        '
        Me.cmdprintgraph.Location = New System.Drawing.Point(38, 80)
        Me.cmdprintgraph.Name = "cmdprintgraph"
        Me.cmdprintgraph.Size = New System.Drawing.Size(116, 23)
        Me.cmdprintgraph.TabIndex = 19
        Me.cmdprintgraph.Text = "Print Graph"
        Me.cmdprintgraph.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(4, 23)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(73, 13)
        Me.Label48.TabIndex = 54
        Me.Label48.Text = "Graph Type"
        '
        'cmbgraph
        '
        Me.cmbgraph.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgraph.FormattingEnabled = True
        Me.cmbgraph.Items.AddRange(New Object() {"- select -", "Invoices By Order Type", "Invoices By Zone", "Invoices By Menu Category", "Invoices By Menu Item", "Invoices By One Menu Item"})
        Me.cmbgraph.Location = New System.Drawing.Point(5, 39)
        Me.cmbgraph.Name = "cmbgraph"
        Me.cmbgraph.Size = New System.Drawing.Size(183, 21)
        Me.cmbgraph.TabIndex = 18
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = "dd MMM ,yyyy"
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.Location = New System.Drawing.Point(290, 114)
        Me.dtpTo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(110, 20)
        Me.dtpTo.TabIndex = 13
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(290, 98)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 13)
        Me.Label17.TabIndex = 83
        Me.Label17.Text = "Date To"
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = "dd MMM ,yyyy"
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrom.Location = New System.Drawing.Point(176, 114)
        Me.dtpFrom.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(110, 20)
        Me.dtpFrom.TabIndex = 12
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(174, 98)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 13)
        Me.Label16.TabIndex = 81
        Me.Label16.Text = "Date From"
        '
        'cmbSeStatus
        '
        Me.cmbSeStatus.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeStatus.FormattingEnabled = True
        Me.cmbSeStatus.Location = New System.Drawing.Point(271, 77)
        Me.cmbSeStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeStatus.Name = "cmbSeStatus"
        Me.cmbSeStatus.Size = New System.Drawing.Size(95, 21)
        Me.cmbSeStatus.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(270, 61)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 13)
        Me.Label15.TabIndex = 80
        Me.Label15.Text = "Status"
        '
        'cmbSeMade
        '
        Me.cmbSeMade.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSeMade.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSeMade.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeMade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeMade.FormattingEnabled = True
        Me.cmbSeMade.Location = New System.Drawing.Point(7, 114)
        Me.cmbSeMade.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeMade.Name = "cmbSeMade"
        Me.cmbSeMade.Size = New System.Drawing.Size(168, 21)
        Me.cmbSeMade.TabIndex = 11
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 98)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 13)
        Me.Label14.TabIndex = 78
        Me.Label14.Text = "Made By"
        '
        'cmbSeMode
        '
        Me.cmbSeMode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSeMode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSeMode.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeMode.FormattingEnabled = True
        Me.cmbSeMode.Location = New System.Drawing.Point(173, 77)
        Me.cmbSeMode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeMode.Name = "cmbSeMode"
        Me.cmbSeMode.Size = New System.Drawing.Size(97, 21)
        Me.cmbSeMode.TabIndex = 7
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(174, 61)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 13)
        Me.Label13.TabIndex = 76
        Me.Label13.Text = "Payment Mode"
        '
        'cmbSeorderType
        '
        Me.cmbSeorderType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSeorderType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSeorderType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeorderType.FormattingEnabled = True
        Me.cmbSeorderType.Location = New System.Drawing.Point(173, 34)
        Me.cmbSeorderType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeorderType.Name = "cmbSeorderType"
        Me.cmbSeorderType.Size = New System.Drawing.Size(96, 21)
        Me.cmbSeorderType.TabIndex = 2
        Me.cmbSeorderType.Visible = False
        '
        'cmbSeMenuCat
        '
        Me.cmbSeMenuCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeMenuCat.FormattingEnabled = True
        Me.cmbSeMenuCat.Location = New System.Drawing.Point(368, 77)
        Me.cmbSeMenuCat.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeMenuCat.Name = "cmbSeMenuCat"
        Me.cmbSeMenuCat.Size = New System.Drawing.Size(94, 21)
        Me.cmbSeMenuCat.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(367, 61)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(92, 13)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Menu Category"
        '
        'cmbSeEmployee
        '
        Me.cmbSeEmployee.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSeEmployee.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSeEmployee.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeEmployee.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeEmployee.FormattingEnabled = True
        Me.cmbSeEmployee.Location = New System.Drawing.Point(7, 76)
        Me.cmbSeEmployee.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeEmployee.Name = "cmbSeEmployee"
        Me.cmbSeEmployee.Size = New System.Drawing.Size(165, 21)
        Me.cmbSeEmployee.TabIndex = 6
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(9, 61)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(61, 13)
        Me.Label33.TabIndex = 38
        Me.Label33.Text = "Employee"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 17)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(59, 13)
        Me.Label32.TabIndex = 36
        Me.Label32.Text = "Customer"
        '
        'cmbSeCustomer
        '
        Me.cmbSeCustomer.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSeCustomer.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSeCustomer.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeCustomer.FormattingEnabled = True
        Me.cmbSeCustomer.Location = New System.Drawing.Point(25, 347)
        Me.cmbSeCustomer.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeCustomer.Name = "cmbSeCustomer"
        Me.cmbSeCustomer.Size = New System.Drawing.Size(18, 21)
        Me.cmbSeCustomer.TabIndex = 1
        Me.cmbSeCustomer.Visible = False
        '
        'GrpBalance
        '
        Me.GrpBalance.Controls.Add(Me.Label46)
        Me.GrpBalance.Controls.Add(Me.TxtBalanceB)
        Me.GrpBalance.Controls.Add(Me.ChkInsPaid)
        Me.GrpBalance.Controls.Add(Me.Label43)
        Me.GrpBalance.Controls.Add(Me.TxtInsPaid)
        Me.GrpBalance.Controls.Add(Me.Label49)
        Me.GrpBalance.Controls.Add(Me.TxtPpaid)
        Me.GrpBalance.Controls.Add(Me.Label50)
        Me.GrpBalance.Controls.Add(Me.TxtInv)
        Me.GrpBalance.Controls.Add(Me.cmbScrTypeB)
        Me.GrpBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBalance.ForeColor = System.Drawing.Color.Navy
        Me.GrpBalance.Location = New System.Drawing.Point(2, 271)
        Me.GrpBalance.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpBalance.Name = "GrpBalance"
        Me.GrpBalance.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpBalance.Size = New System.Drawing.Size(867, 59)
        Me.GrpBalance.TabIndex = 3
        Me.GrpBalance.TabStop = False
        Me.GrpBalance.Visible = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(439, 12)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(53, 13)
        Me.Label46.TabIndex = 87
        Me.Label46.Text = "Balance"
        '
        'TxtBalanceB
        '
        Me.TxtBalanceB.BackColor = System.Drawing.Color.Honeydew
        Me.TxtBalanceB.Enabled = False
        Me.TxtBalanceB.Location = New System.Drawing.Point(441, 31)
        Me.TxtBalanceB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtBalanceB.Name = "TxtBalanceB"
        Me.TxtBalanceB.Size = New System.Drawing.Size(87, 20)
        Me.TxtBalanceB.TabIndex = 3
        '
        'ChkInsPaid
        '
        Me.ChkInsPaid.AutoSize = True
        Me.ChkInsPaid.Checked = True
        Me.ChkInsPaid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkInsPaid.Location = New System.Drawing.Point(442, 11)
        Me.ChkInsPaid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkInsPaid.Name = "ChkInsPaid"
        Me.ChkInsPaid.Size = New System.Drawing.Size(119, 17)
        Me.ChkInsPaid.TabIndex = 29
        Me.ChkInsPaid.Text = "Insurance Paid :"
        Me.ChkInsPaid.UseVisualStyleBackColor = True
        Me.ChkInsPaid.Visible = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(42, 12)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(35, 13)
        Me.Label43.TabIndex = 91
        Me.Label43.Text = "Type"
        '
        'TxtInsPaid
        '
        Me.TxtInsPaid.BackColor = System.Drawing.Color.Honeydew
        Me.TxtInsPaid.Location = New System.Drawing.Point(442, 31)
        Me.TxtInsPaid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtInsPaid.Name = "TxtInsPaid"
        Me.TxtInsPaid.Size = New System.Drawing.Size(118, 20)
        Me.TxtInsPaid.TabIndex = 30
        Me.TxtInsPaid.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(309, 12)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(92, 13)
        Me.Label49.TabIndex = 81
        Me.Label49.Text = "Customer Paid "
        '
        'TxtPpaid
        '
        Me.TxtPpaid.Location = New System.Drawing.Point(312, 31)
        Me.TxtPpaid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtPpaid.Name = "TxtPpaid"
        Me.TxtPpaid.Size = New System.Drawing.Size(106, 20)
        Me.TxtPpaid.TabIndex = 2
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(184, 12)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(103, 13)
        Me.Label50.TabIndex = 79
        Me.Label50.Text = "Invoice Balance "
        '
        'TxtInv
        '
        Me.TxtInv.BackColor = System.Drawing.Color.Honeydew
        Me.TxtInv.Enabled = False
        Me.TxtInv.Location = New System.Drawing.Point(184, 32)
        Me.TxtInv.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtInv.Name = "TxtInv"
        Me.TxtInv.Size = New System.Drawing.Size(110, 20)
        Me.TxtInv.TabIndex = 1
        '
        'cmbScrTypeB
        '
        Me.cmbScrTypeB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbScrTypeB.FormattingEnabled = True
        Me.cmbScrTypeB.Items.AddRange(New Object() {"Invoice"})
        Me.cmbScrTypeB.Location = New System.Drawing.Point(45, 32)
        Me.cmbScrTypeB.Name = "cmbScrTypeB"
        Me.cmbScrTypeB.Size = New System.Drawing.Size(128, 21)
        Me.cmbScrTypeB.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.PnlTypeDetails)
        Me.GroupBox5.Controls.Add(Me.PnlCustomer)
        Me.GroupBox5.Controls.Add(Me.PnlCustomerDetails)
        Me.GroupBox5.Controls.Add(Me.pAdd)
        Me.GroupBox5.Controls.Add(Me.Label55)
        Me.GroupBox5.Controls.Add(Me.Label54)
        Me.GroupBox5.Controls.Add(Me.TxtService)
        Me.GroupBox5.Controls.Add(Me.CmdCustomerDetails)
        Me.GroupBox5.Controls.Add(Me.TxtDelivery)
        Me.GroupBox5.Controls.Add(Me.CmdTableDetails)
        Me.GroupBox5.Controls.Add(Me.ChkService)
        Me.GroupBox5.Controls.Add(Me.ChkPerson)
        Me.GroupBox5.Controls.Add(Me.ChkDelivery)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Controls.Add(Me.TxtCustomer)
        Me.GroupBox5.Controls.Add(Me.Label59)
        Me.GroupBox5.Controls.Add(Me.cmbOrder)
        Me.GroupBox5.Controls.Add(Me.PicDelete)
        Me.GroupBox5.Controls.Add(Me.PicAddNew)
        Me.GroupBox5.Controls.Add(Me.cmbPayMode)
        Me.GroupBox5.Controls.Add(Me.cmbMadeBy)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.txtNotes)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.dtpDate)
        Me.GroupBox5.Controls.Add(Me.txtinvoice)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.cmbPatient)
        Me.GroupBox5.Controls.Add(Me.cmbEmployee)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox5.Location = New System.Drawing.Point(2, -1)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Size = New System.Drawing.Size(301, 270)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'PnlTypeDetails
        '
        Me.PnlTypeDetails.BackColor = System.Drawing.Color.Thistle
        Me.PnlTypeDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlTypeDetails.Controls.Add(Me.TxtSeates)
        Me.PnlTypeDetails.Controls.Add(Me.Label69)
        Me.PnlTypeDetails.Controls.Add(Me.CmbTable)
        Me.PnlTypeDetails.Controls.Add(Me.CmbType)
        Me.PnlTypeDetails.Controls.Add(Me.CmbZone)
        Me.PnlTypeDetails.Controls.Add(Me.Button1)
        Me.PnlTypeDetails.Controls.Add(Me.Label71)
        Me.PnlTypeDetails.Controls.Add(Me.Label75)
        Me.PnlTypeDetails.Controls.Add(Me.Label76)
        Me.PnlTypeDetails.Controls.Add(Me.Label77)
        Me.PnlTypeDetails.Location = New System.Drawing.Point(20, 85)
        Me.PnlTypeDetails.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnlTypeDetails.Name = "PnlTypeDetails"
        Me.PnlTypeDetails.Size = New System.Drawing.Size(274, 112)
        Me.PnlTypeDetails.TabIndex = 3
        Me.PnlTypeDetails.Visible = False
        '
        'TxtSeates
        '
        Me.TxtSeates.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSeates.Enabled = False
        Me.TxtSeates.Location = New System.Drawing.Point(76, 84)
        Me.TxtSeates.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtSeates.Name = "TxtSeates"
        Me.TxtSeates.Size = New System.Drawing.Size(60, 20)
        Me.TxtSeates.TabIndex = 115
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(6, 9)
        Me.Label69.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(68, 13)
        Me.Label69.TabIndex = 114
        Me.Label69.Text = "Zone Type"
        '
        'CmbTable
        '
        Me.CmbTable.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbTable.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTable.FormattingEnabled = True
        Me.CmbTable.Location = New System.Drawing.Point(76, 58)
        Me.CmbTable.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbTable.Name = "CmbTable"
        Me.CmbTable.Size = New System.Drawing.Size(175, 21)
        Me.CmbTable.TabIndex = 2
        '
        'CmbType
        '
        Me.CmbType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbType.FormattingEnabled = True
        Me.CmbType.Items.AddRange(New Object() {"--Select--", "Smoking", "None Smoking"})
        Me.CmbType.Location = New System.Drawing.Point(76, 9)
        Me.CmbType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbType.Name = "CmbType"
        Me.CmbType.Size = New System.Drawing.Size(175, 21)
        Me.CmbType.TabIndex = 0
        '
        'CmbZone
        '
        Me.CmbZone.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbZone.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbZone.FormattingEnabled = True
        Me.CmbZone.Location = New System.Drawing.Point(76, 34)
        Me.CmbZone.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbZone.Name = "CmbZone"
        Me.CmbZone.Size = New System.Drawing.Size(175, 21)
        Me.CmbZone.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(199, 84)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(51, 19)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Clear"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(38, 37)
        Me.Label71.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(36, 13)
        Me.Label71.TabIndex = 107
        Me.Label71.Text = "Zone"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(27, 86)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(46, 13)
        Me.Label75.TabIndex = 98
        Me.Label75.Text = "Seates"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(34, 65)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(39, 13)
        Me.Label76.TabIndex = 96
        Me.Label76.Text = "Table"
        '
        'Label77
        '
        Me.Label77.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label77.Image = CType(resources.GetObject("Label77.Image"), System.Drawing.Image)
        Me.Label77.Location = New System.Drawing.Point(253, 2)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(19, 16)
        Me.Label77.TabIndex = 5
        '
        'PnlCustomer
        '
        Me.PnlCustomer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlCustomer.Controls.Add(Me.cmbrec)
        Me.PnlCustomer.Controls.Add(Me.Label74)
        Me.PnlCustomer.Controls.Add(Me.picExit)
        Me.PnlCustomer.Controls.Add(Me.GrdCustomer)
        Me.PnlCustomer.Location = New System.Drawing.Point(37, 110)
        Me.PnlCustomer.Name = "PnlCustomer"
        Me.PnlCustomer.Size = New System.Drawing.Size(264, 111)
        Me.PnlCustomer.TabIndex = 103
        Me.PnlCustomer.Visible = False
        '
        'cmbrec
        '
        Me.cmbrec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbrec.FormattingEnabled = True
        Me.cmbrec.Items.AddRange(New Object() {"All   Records", "10   Record", "20   Record", "100 Record", "500 Record"})
        Me.cmbrec.Location = New System.Drawing.Point(48, 86)
        Me.cmbrec.Name = "cmbrec"
        Me.cmbrec.Size = New System.Drawing.Size(124, 21)
        Me.cmbrec.TabIndex = 127
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(4, 90)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(50, 13)
        Me.Label74.TabIndex = 126
        Me.Label74.Text = "Options"
        '
        'picExit
        '
        Me.picExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picExit.Image = My.Resources.Resources.close
        Me.picExit.InitialImage = CType(resources.GetObject("picExit.InitialImage"), System.Drawing.Image)
        Me.picExit.Location = New System.Drawing.Point(243, 4)
        Me.picExit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.picExit.Name = "picExit"
        Me.picExit.Size = New System.Drawing.Size(21, 16)
        Me.picExit.TabIndex = 111
        Me.picExit.TabStop = False
        '
        'GrdCustomer
        '
        Me.GrdCustomer.AllowUserToAddRows = False
        Me.GrdCustomer.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GrdCustomer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdCustomer.Location = New System.Drawing.Point(3, 3)
        Me.GrdCustomer.Name = "GrdCustomer"
        Me.GrdCustomer.RowHeadersWidth = 35
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdCustomer.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.GrdCustomer.RowTemplate.Height = 20
        Me.GrdCustomer.Size = New System.Drawing.Size(239, 78)
        Me.GrdCustomer.TabIndex = 12
        '
        'PnlCustomerDetails
        '
        Me.PnlCustomerDetails.BackColor = System.Drawing.Color.Thistle
        Me.PnlCustomerDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlCustomerDetails.Controls.Add(Me.txtDetails_Mobile)
        Me.PnlCustomerDetails.Controls.Add(Me.Label68)
        Me.PnlCustomerDetails.Controls.Add(Me.CmdDetails_Clear)
        Me.PnlCustomerDetails.Controls.Add(Me.Label67)
        Me.PnlCustomerDetails.Controls.Add(Me.TxtDetails_Notes)
        Me.PnlCustomerDetails.Controls.Add(Me.txtDetails_Address)
        Me.PnlCustomerDetails.Controls.Add(Me.Label66)
        Me.PnlCustomerDetails.Controls.Add(Me.txtDetails_Apt)
        Me.PnlCustomerDetails.Controls.Add(Me.txtDetails_Floor)
        Me.PnlCustomerDetails.Controls.Add(Me.Label64)
        Me.PnlCustomerDetails.Controls.Add(Me.Label65)
        Me.PnlCustomerDetails.Controls.Add(Me.txtDetails_House)
        Me.PnlCustomerDetails.Controls.Add(Me.Label63)
        Me.PnlCustomerDetails.Controls.Add(Me.txtDetails_Sec)
        Me.PnlCustomerDetails.Controls.Add(Me.Label62)
        Me.PnlCustomerDetails.Controls.Add(Me.txtDetails_Area)
        Me.PnlCustomerDetails.Controls.Add(Me.Label61)
        Me.PnlCustomerDetails.Controls.Add(Me.Label60)
        Me.PnlCustomerDetails.Location = New System.Drawing.Point(3, 129)
        Me.PnlCustomerDetails.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnlCustomerDetails.Name = "PnlCustomerDetails"
        Me.PnlCustomerDetails.Size = New System.Drawing.Size(296, 134)
        Me.PnlCustomerDetails.TabIndex = 13
        Me.PnlCustomerDetails.Visible = False
        '
        'txtDetails_Mobile
        '
        Me.txtDetails_Mobile.Location = New System.Drawing.Point(66, 105)
        Me.txtDetails_Mobile.MaxLength = 10
        Me.txtDetails_Mobile.Name = "txtDetails_Mobile"
        Me.txtDetails_Mobile.Size = New System.Drawing.Size(91, 20)
        Me.txtDetails_Mobile.TabIndex = 112
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(20, 105)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(44, 13)
        Me.Label68.TabIndex = 111
        Me.Label68.Text = "Mobile"
        '
        'CmdDetails_Clear
        '
        Me.CmdDetails_Clear.Location = New System.Drawing.Point(215, 105)
        Me.CmdDetails_Clear.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmdDetails_Clear.Name = "CmdDetails_Clear"
        Me.CmdDetails_Clear.Size = New System.Drawing.Size(51, 19)
        Me.CmdDetails_Clear.TabIndex = 110
        Me.CmdDetails_Clear.Text = "Clear"
        Me.CmdDetails_Clear.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(20, 69)
        Me.Label67.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(40, 13)
        Me.Label67.TabIndex = 109
        Me.Label67.Text = "Notes"
        '
        'TxtDetails_Notes
        '
        Me.TxtDetails_Notes.HideSelection = False
        Me.TxtDetails_Notes.Location = New System.Drawing.Point(62, 76)
        Me.TxtDetails_Notes.MaxLength = 255
        Me.TxtDetails_Notes.Multiline = True
        Me.TxtDetails_Notes.Name = "TxtDetails_Notes"
        Me.TxtDetails_Notes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtDetails_Notes.Size = New System.Drawing.Size(206, 24)
        Me.TxtDetails_Notes.TabIndex = 108
        '
        'txtDetails_Address
        '
        Me.txtDetails_Address.BackColor = System.Drawing.SystemColors.Window
        Me.txtDetails_Address.Location = New System.Drawing.Point(62, 5)
        Me.txtDetails_Address.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDetails_Address.MaxLength = 50
        Me.txtDetails_Address.Name = "txtDetails_Address"
        Me.txtDetails_Address.Size = New System.Drawing.Size(206, 20)
        Me.txtDetails_Address.TabIndex = 106
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(6, 6)
        Me.Label66.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(52, 13)
        Me.Label66.TabIndex = 107
        Me.Label66.Text = "Address"
        '
        'txtDetails_Apt
        '
        Me.txtDetails_Apt.Location = New System.Drawing.Point(227, 54)
        Me.txtDetails_Apt.MaxLength = 10
        Me.txtDetails_Apt.Name = "txtDetails_Apt"
        Me.txtDetails_Apt.Size = New System.Drawing.Size(42, 20)
        Me.txtDetails_Apt.TabIndex = 105
        '
        'txtDetails_Floor
        '
        Me.txtDetails_Floor.Location = New System.Drawing.Point(149, 53)
        Me.txtDetails_Floor.MaxLength = 10
        Me.txtDetails_Floor.Name = "txtDetails_Floor"
        Me.txtDetails_Floor.Size = New System.Drawing.Size(42, 20)
        Me.txtDetails_Floor.TabIndex = 104
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(197, 55)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(26, 13)
        Me.Label64.TabIndex = 103
        Me.Label64.Text = "Apt"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(116, 54)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(35, 13)
        Me.Label65.TabIndex = 102
        Me.Label65.Text = "Floor"
        '
        'txtDetails_House
        '
        Me.txtDetails_House.Location = New System.Drawing.Point(62, 51)
        Me.txtDetails_House.MaxLength = 10
        Me.txtDetails_House.Name = "txtDetails_House"
        Me.txtDetails_House.Size = New System.Drawing.Size(51, 20)
        Me.txtDetails_House.TabIndex = 101
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(16, 51)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(43, 13)
        Me.Label63.TabIndex = 100
        Me.Label63.Text = "House"
        '
        'txtDetails_Sec
        '
        Me.txtDetails_Sec.Location = New System.Drawing.Point(183, 28)
        Me.txtDetails_Sec.MaxLength = 50
        Me.txtDetails_Sec.Name = "txtDetails_Sec"
        Me.txtDetails_Sec.Size = New System.Drawing.Size(86, 20)
        Me.txtDetails_Sec.TabIndex = 99
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(154, 31)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(33, 13)
        Me.Label62.TabIndex = 98
        Me.Label62.Text = "Sec."
        '
        'txtDetails_Area
        '
        Me.txtDetails_Area.Location = New System.Drawing.Point(62, 28)
        Me.txtDetails_Area.MaxLength = 50
        Me.txtDetails_Area.Name = "txtDetails_Area"
        Me.txtDetails_Area.Size = New System.Drawing.Size(89, 20)
        Me.txtDetails_Area.TabIndex = 97
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(25, 28)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(33, 13)
        Me.Label61.TabIndex = 96
        Me.Label61.Text = "Area"
        '
        'Label60
        '
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label60.Image = CType(resources.GetObject("Label60.Image"), System.Drawing.Image)
        Me.Label60.Location = New System.Drawing.Point(273, 2)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(19, 16)
        Me.Label60.TabIndex = 5
        '
        'pAdd
        '
        Me.pAdd.BackColor = System.Drawing.Color.Thistle
        Me.pAdd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAdd.Controls.Add(Me.Label47)
        Me.pAdd.Controls.Add(Me.lAdd)
        Me.pAdd.Controls.Add(Me.LinkLabel1)
        Me.pAdd.Controls.Add(Me.cmdAdd)
        Me.pAdd.Controls.Add(Me.nCurr)
        Me.pAdd.Controls.Add(Me.Label52)
        Me.pAdd.Location = New System.Drawing.Point(80, 181)
        Me.pAdd.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pAdd.Name = "pAdd"
        Me.pAdd.Size = New System.Drawing.Size(218, 59)
        Me.pAdd.TabIndex = 6
        Me.pAdd.Visible = False
        '
        'Label47
        '
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label47.Image = CType(resources.GetObject("Label47.Image"), System.Drawing.Image)
        Me.Label47.Location = New System.Drawing.Point(195, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(19, 16)
        Me.Label47.TabIndex = 5
        '
        'lAdd
        '
        Me.lAdd.AutoSize = True
        Me.lAdd.LinkColor = System.Drawing.Color.Navy
        Me.lAdd.Location = New System.Drawing.Point(136, 37)
        Me.lAdd.Name = "lAdd"
        Me.lAdd.Size = New System.Drawing.Size(29, 13)
        Me.lAdd.TabIndex = 9
        Me.lAdd.TabStop = True
        Me.lAdd.Text = "Add"
        Me.lAdd.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.RosyBrown
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Navy
        Me.LinkLabel1.Location = New System.Drawing.Point(167, 37)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(44, 13)
        Me.LinkLabel1.TabIndex = 10
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Delete" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LinkLabel1.Visible = False
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(63, 34)
        Me.cmdAdd.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(51, 19)
        Me.cmdAdd.TabIndex = 12
        Me.cmdAdd.Text = "Save"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'nCurr
        '
        Me.nCurr.Location = New System.Drawing.Point(63, 11)
        Me.nCurr.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.nCurr.Name = "nCurr"
        Me.nCurr.Size = New System.Drawing.Size(127, 20)
        Me.nCurr.TabIndex = 11
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(3, 13)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(55, 13)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "Payment"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(274, 248)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(16, 13)
        Me.Label55.TabIndex = 127
        Me.Label55.Text = "%"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(274, 228)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(16, 13)
        Me.Label54.TabIndex = 126
        Me.Label54.Text = "%"
        '
        'TxtService
        '
        Me.TxtService.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtService.Enabled = False
        Me.TxtService.Location = New System.Drawing.Point(218, 247)
        Me.TxtService.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtService.Name = "TxtService"
        Me.TxtService.Size = New System.Drawing.Size(52, 20)
        Me.TxtService.TabIndex = 125
        '
        'CmdCustomerDetails
        '
        Me.CmdCustomerDetails.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdCustomerDetails.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdCustomerDetails.Location = New System.Drawing.Point(80, 110)
        Me.CmdCustomerDetails.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdCustomerDetails.Name = "CmdCustomerDetails"
        Me.CmdCustomerDetails.Size = New System.Drawing.Size(114, 19)
        Me.CmdCustomerDetails.TabIndex = 3
        Me.CmdCustomerDetails.Text = "Customer Details"
        Me.CmdCustomerDetails.UseVisualStyleBackColor = True
        '
        'TxtDelivery
        '
        Me.TxtDelivery.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDelivery.Enabled = False
        Me.TxtDelivery.Location = New System.Drawing.Point(218, 227)
        Me.TxtDelivery.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtDelivery.Name = "TxtDelivery"
        Me.TxtDelivery.Size = New System.Drawing.Size(52, 20)
        Me.TxtDelivery.TabIndex = 124
        '
        'CmdTableDetails
        '
        Me.CmdTableDetails.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdTableDetails.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdTableDetails.Location = New System.Drawing.Point(184, 64)
        Me.CmdTableDetails.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdTableDetails.Name = "CmdTableDetails"
        Me.CmdTableDetails.Size = New System.Drawing.Size(52, 19)
        Me.CmdTableDetails.TabIndex = 2
        Me.CmdTableDetails.Text = "Details"
        Me.CmdTableDetails.UseVisualStyleBackColor = True
        Me.CmdTableDetails.Visible = False
        '
        'ChkService
        '
        Me.ChkService.AutoSize = True
        Me.ChkService.Location = New System.Drawing.Point(78, 246)
        Me.ChkService.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkService.Name = "ChkService"
        Me.ChkService.Size = New System.Drawing.Size(139, 17)
        Me.ChkService.TabIndex = 9
        Me.ChkService.Text = "Add Service Charge"
        Me.ChkService.UseVisualStyleBackColor = True
        '
        'ChkPerson
        '
        Me.ChkPerson.AutoSize = True
        Me.ChkPerson.Checked = True
        Me.ChkPerson.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPerson.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ChkPerson.Location = New System.Drawing.Point(208, 110)
        Me.ChkPerson.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkPerson.Name = "ChkPerson"
        Me.ChkPerson.Size = New System.Drawing.Size(63, 17)
        Me.ChkPerson.TabIndex = 3
        Me.ChkPerson.Text = "Person"
        Me.ChkPerson.UseVisualStyleBackColor = True
        '
        'ChkDelivery
        '
        Me.ChkDelivery.AutoSize = True
        Me.ChkDelivery.Location = New System.Drawing.Point(78, 228)
        Me.ChkDelivery.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkDelivery.Name = "ChkDelivery"
        Me.ChkDelivery.Size = New System.Drawing.Size(142, 17)
        Me.ChkDelivery.TabIndex = 8
        Me.ChkDelivery.Text = "Add Delivery Charge"
        Me.ChkDelivery.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.PnlPrice)
        Me.GroupBox6.Controls.Add(Me.cmbSePatient2)
        Me.GroupBox6.Controls.Add(Me.txtSePatient)
        Me.GroupBox6.Controls.Add(Me.PriceInfo)
        Me.GroupBox6.Controls.Add(Me.PnlQty)
        Me.GroupBox6.Controls.Add(Me.LBLQTY)
        Me.GroupBox6.Controls.Add(Me.AddAll)
        Me.GroupBox6.Controls.Add(Me.LBLRemove)
        Me.GroupBox6.Controls.Add(Me.Label30)
        Me.GroupBox6.Controls.Add(Me.GRDT)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.TxtPrice)
        Me.GroupBox6.Controls.Add(Me.TxtTotal)
        Me.GroupBox6.Controls.Add(Me.LBLAdd)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.TxtAmount)
        Me.GroupBox6.Controls.Add(Me.CmbMenu)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox6.Location = New System.Drawing.Point(6, 206)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox6.Size = New System.Drawing.Size(20, 43)
        Me.GroupBox6.TabIndex = 14
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Menu"
        Me.GroupBox6.Visible = False
        '
        'PnlPrice
        '
        Me.PnlPrice.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PnlPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlPrice.Controls.Add(Me.txtchgprice)
        Me.PnlPrice.Controls.Add(Me.lblatprice)
        Me.PnlPrice.Controls.Add(Me.PnlPatPay)
        Me.PnlPrice.Controls.Add(Me.lblatax2)
        Me.PnlPrice.Controls.Add(Me.lblatax1)
        Me.PnlPrice.Controls.Add(Me.lblabprice)
        Me.PnlPrice.Controls.Add(Me.Label41)
        Me.PnlPrice.Controls.Add(Me.Label39)
        Me.PnlPrice.Controls.Add(Me.Label40)
        Me.PnlPrice.Controls.Add(Me.Label38)
        Me.PnlPrice.Controls.Add(Me.Label37)
        Me.PnlPrice.Location = New System.Drawing.Point(242, 89)
        Me.PnlPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnlPrice.Name = "PnlPrice"
        Me.PnlPrice.Size = New System.Drawing.Size(250, 130)
        Me.PnlPrice.TabIndex = 19
        Me.PnlPrice.Visible = False
        '
        'txtchgprice
        '
        Me.txtchgprice.BackColor = System.Drawing.Color.LightCyan
        Me.txtchgprice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtchgprice.Location = New System.Drawing.Point(159, 47)
        Me.txtchgprice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtchgprice.Name = "txtchgprice"
        Me.txtchgprice.Size = New System.Drawing.Size(70, 20)
        Me.txtchgprice.TabIndex = 19
        Me.txtchgprice.Visible = False
        '
        'lblatprice
        '
        Me.lblatprice.AutoSize = True
        Me.lblatprice.Location = New System.Drawing.Point(101, 106)
        Me.lblatprice.Name = "lblatprice"
        Me.lblatprice.Size = New System.Drawing.Size(14, 13)
        Me.lblatprice.TabIndex = 16
        Me.lblatprice.Text = "0"
        '
        'PnlPatPay
        '
        Me.PnlPatPay.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PnlPatPay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlPatPay.Controls.Add(Me.Label42)
        Me.PnlPatPay.Controls.Add(Me.Label34)
        Me.PnlPatPay.Controls.Add(Me.Label35)
        Me.PnlPatPay.Controls.Add(Me.lblainsprice)
        Me.PnlPatPay.Controls.Add(Me.lblagrpprice)
        Me.PnlPatPay.Controls.Add(Me.lblaserviceprice)
        Me.PnlPatPay.Location = New System.Drawing.Point(3, 2)
        Me.PnlPatPay.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnlPatPay.Name = "PnlPatPay"
        Me.PnlPatPay.Size = New System.Drawing.Size(87, 37)
        Me.PnlPatPay.TabIndex = 98
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Location = New System.Drawing.Point(0, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(86, 16)
        Me.Label42.TabIndex = 9
        Me.Label42.Text = "Service Price"
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Location = New System.Drawing.Point(144, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(95, 16)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Insurance Price"
        Me.Label34.Visible = False
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(75, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(70, 16)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "Provider Price"
        Me.Label35.Visible = False
        '
        'lblainsprice
        '
        Me.lblainsprice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblainsprice.Location = New System.Drawing.Point(144, 15)
        Me.lblainsprice.Name = "lblainsprice"
        Me.lblainsprice.Size = New System.Drawing.Size(95, 20)
        Me.lblainsprice.TabIndex = 10
        Me.lblainsprice.Text = "0"
        Me.lblainsprice.Visible = False
        '
        'lblagrpprice
        '
        Me.lblagrpprice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblagrpprice.Location = New System.Drawing.Point(75, 15)
        Me.lblagrpprice.Name = "lblagrpprice"
        Me.lblagrpprice.Size = New System.Drawing.Size(70, 20)
        Me.lblagrpprice.TabIndex = 11
        Me.lblagrpprice.Text = "0"
        Me.lblagrpprice.Visible = False
        '
        'lblaserviceprice
        '
        Me.lblaserviceprice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblaserviceprice.Location = New System.Drawing.Point(0, 15)
        Me.lblaserviceprice.Name = "lblaserviceprice"
        Me.lblaserviceprice.Size = New System.Drawing.Size(86, 20)
        Me.lblaserviceprice.TabIndex = 12
        Me.lblaserviceprice.Text = "0"
        '
        'lblatax2
        '
        Me.lblatax2.AutoSize = True
        Me.lblatax2.Location = New System.Drawing.Point(101, 82)
        Me.lblatax2.Name = "lblatax2"
        Me.lblatax2.Size = New System.Drawing.Size(14, 13)
        Me.lblatax2.TabIndex = 15
        Me.lblatax2.Text = "0"
        '
        'lblatax1
        '
        Me.lblatax1.AutoSize = True
        Me.lblatax1.Location = New System.Drawing.Point(101, 66)
        Me.lblatax1.Name = "lblatax1"
        Me.lblatax1.Size = New System.Drawing.Size(14, 13)
        Me.lblatax1.TabIndex = 14
        Me.lblatax1.Text = "0"
        '
        'lblabprice
        '
        Me.lblabprice.AutoSize = True
        Me.lblabprice.Location = New System.Drawing.Point(101, 45)
        Me.lblabprice.Name = "lblabprice"
        Me.lblabprice.Size = New System.Drawing.Size(14, 13)
        Me.lblabprice.TabIndex = 13
        Me.lblabprice.Text = "0"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(5, 106)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(93, 13)
        Me.Label41.TabIndex = 8
        Me.Label41.Text = "Total Price      "
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(89, 93)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(75, 13)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "-----------------"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(5, 77)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(94, 13)
        Me.Label40.TabIndex = 6
        Me.Label40.Text = "TAX2              "
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(5, 63)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(90, 13)
        Me.Label38.TabIndex = 4
        Me.Label38.Text = "TAX1             "
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(5, 45)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(100, 13)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "Price               :"
        '
        'cmbSePatient2
        '
        Me.cmbSePatient2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSePatient2.FormattingEnabled = True
        Me.cmbSePatient2.Items.AddRange(New Object() {"Exactly", "Begin with", "End With", "Any where"})
        Me.cmbSePatient2.Location = New System.Drawing.Point(153, 144)
        Me.cmbSePatient2.Name = "cmbSePatient2"
        Me.cmbSePatient2.Size = New System.Drawing.Size(99, 21)
        Me.cmbSePatient2.TabIndex = 23
        Me.cmbSePatient2.Visible = False
        '
        'txtSePatient
        '
        Me.txtSePatient.BackColor = System.Drawing.SystemColors.Window
        Me.txtSePatient.Location = New System.Drawing.Point(8, 144)
        Me.txtSePatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSePatient.Name = "txtSePatient"
        Me.txtSePatient.Size = New System.Drawing.Size(140, 20)
        Me.txtSePatient.TabIndex = 22
        Me.txtSePatient.Visible = False
        '
        'PriceInfo
        '
        Me.PriceInfo.BackColor = System.Drawing.Color.LightGray
        Me.PriceInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PriceInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PriceInfo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PriceInfo.Location = New System.Drawing.Point(213, 89)
        Me.PriceInfo.Name = "PriceInfo"
        Me.PriceInfo.Size = New System.Drawing.Size(29, 20)
        Me.PriceInfo.TabIndex = 18
        Me.PriceInfo.Tag = "Price Information"
        Me.PriceInfo.Text = ">>"
        '
        'PnlQty
        '
        Me.PnlQty.BackColor = System.Drawing.Color.Turquoise
        Me.PnlQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlQty.Controls.Add(Me.Label31)
        Me.PnlQty.Controls.Add(Me.Label28)
        Me.PnlQty.Controls.Add(Me.TxtQTY)
        Me.PnlQty.Location = New System.Drawing.Point(8, 172)
        Me.PnlQty.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnlQty.Name = "PnlQty"
        Me.PnlQty.Size = New System.Drawing.Size(85, 65)
        Me.PnlQty.TabIndex = 24
        Me.PnlQty.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.LightGray
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label31.Location = New System.Drawing.Point(5, 40)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(56, 15)
        Me.Label31.TabIndex = 25
        Me.Label31.Text = "Remove"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 2)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(36, 13)
        Me.Label28.TabIndex = 92
        Me.Label28.Text = "QTY "
        '
        'TxtQTY
        '
        Me.TxtQTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtQTY.Location = New System.Drawing.Point(5, 18)
        Me.TxtQTY.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtQTY.Name = "TxtQTY"
        Me.TxtQTY.Size = New System.Drawing.Size(76, 20)
        Me.TxtQTY.TabIndex = 24
        '
        'LBLQTY
        '
        Me.LBLQTY.AutoSize = True
        Me.LBLQTY.BackColor = System.Drawing.Color.LightGray
        Me.LBLQTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBLQTY.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LBLQTY.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LBLQTY.Location = New System.Drawing.Point(409, 70)
        Me.LBLQTY.Name = "LBLQTY"
        Me.LBLQTY.Size = New System.Drawing.Size(81, 15)
        Me.LBLQTY.TabIndex = 94
        Me.LBLQTY.Text = "Remove QTY"
        Me.LBLQTY.Visible = False
        '
        'AddAll
        '
        Me.AddAll.AutoSize = True
        Me.AddAll.BackColor = System.Drawing.Color.LightGray
        Me.AddAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AddAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AddAll.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.AddAll.Location = New System.Drawing.Point(444, 86)
        Me.AddAll.Name = "AddAll"
        Me.AddAll.Size = New System.Drawing.Size(48, 15)
        Me.AddAll.TabIndex = 93
        Me.AddAll.Text = "Add All"
        Me.AddAll.Visible = False
        '
        'LBLRemove
        '
        Me.LBLRemove.AutoSize = True
        Me.LBLRemove.BackColor = System.Drawing.Color.LightGray
        Me.LBLRemove.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBLRemove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LBLRemove.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LBLRemove.Location = New System.Drawing.Point(48, 114)
        Me.LBLRemove.Name = "LBLRemove"
        Me.LBLRemove.Size = New System.Drawing.Size(56, 15)
        Me.LBLRemove.TabIndex = 21
        Me.LBLRemove.Text = "Remove"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(5, 73)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(40, 13)
        Me.Label30.TabIndex = 91
        Me.Label30.Text = "Price "
        '
        'GRDT
        '
        Me.GRDT.AllowDrop = True
        Me.GRDT.AllowUserToAddRows = False
        Me.GRDT.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GRDT.BackgroundColor = System.Drawing.Color.Lavender
        Me.GRDT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GRDT.Location = New System.Drawing.Point(5, 132)
        Me.GRDT.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GRDT.Name = "GRDT"
        Me.GRDT.ReadOnly = True
        Me.GRDT.RowTemplate.Height = 26
        Me.GRDT.Size = New System.Drawing.Size(523, 131)
        Me.GRDT.TabIndex = 22
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(138, 74)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 13)
        Me.Label29.TabIndex = 88
        Me.Label29.Text = "Total "
        '
        'TxtPrice
        '
        Me.TxtPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPrice.Location = New System.Drawing.Point(8, 89)
        Me.TxtPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtPrice.Name = "TxtPrice"
        Me.TxtPrice.Size = New System.Drawing.Size(64, 20)
        Me.TxtPrice.TabIndex = 15
        Me.TxtPrice.Text = "0"
        '
        'TxtTotal
        '
        Me.TxtTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotal.Enabled = False
        Me.TxtTotal.Location = New System.Drawing.Point(141, 89)
        Me.TxtTotal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTotal.Name = "TxtTotal"
        Me.TxtTotal.Size = New System.Drawing.Size(72, 20)
        Me.TxtTotal.TabIndex = 17
        Me.TxtTotal.Text = "0"
        '
        'LBLAdd
        '
        Me.LBLAdd.AutoSize = True
        Me.LBLAdd.BackColor = System.Drawing.Color.LightGray
        Me.LBLAdd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBLAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LBLAdd.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LBLAdd.Location = New System.Drawing.Point(8, 114)
        Me.LBLAdd.Name = "LBLAdd"
        Me.LBLAdd.Size = New System.Drawing.Size(31, 15)
        Me.LBLAdd.TabIndex = 20
        Me.LBLAdd.Text = "Add"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(69, 74)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(58, 13)
        Me.Label26.TabIndex = 85
        Me.Label26.Text = "Quantity "
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 13)
        Me.Label25.TabIndex = 84
        Me.Label25.Text = "Menu"
        '
        'TxtAmount
        '
        Me.TxtAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAmount.Location = New System.Drawing.Point(72, 89)
        Me.TxtAmount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAmount.Name = "TxtAmount"
        Me.TxtAmount.Size = New System.Drawing.Size(68, 20)
        Me.TxtAmount.TabIndex = 16
        Me.TxtAmount.Text = "1"
        '
        'CmbMenu
        '
        Me.CmbMenu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMenu.FormattingEnabled = True
        Me.CmbMenu.Location = New System.Drawing.Point(9, 42)
        Me.CmbMenu.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbMenu.Name = "CmbMenu"
        Me.CmbMenu.Size = New System.Drawing.Size(519, 21)
        Me.CmbMenu.TabIndex = 14
        '
        'TxtCustomer
        '
        Me.TxtCustomer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCustomer.Location = New System.Drawing.Point(80, 88)
        Me.TxtCustomer.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtCustomer.Name = "TxtCustomer"
        Me.TxtCustomer.Size = New System.Drawing.Size(186, 20)
        Me.TxtCustomer.TabIndex = 3
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(8, 65)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(70, 13)
        Me.Label59.TabIndex = 101
        Me.Label59.Text = "Order Type"
        '
        'cmbOrder
        '
        Me.cmbOrder.BackColor = System.Drawing.Color.White
        Me.cmbOrder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrder.FormattingEnabled = True
        Me.cmbOrder.Location = New System.Drawing.Point(80, 63)
        Me.cmbOrder.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbOrder.Name = "cmbOrder"
        Me.cmbOrder.Size = New System.Drawing.Size(100, 21)
        Me.cmbOrder.TabIndex = 1
        '
        'PicDelete
        '
        Me.PicDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicDelete.Image = My.Resources.Resources.delete1
        Me.PicDelete.Location = New System.Drawing.Point(218, 160)
        Me.PicDelete.Name = "PicDelete"
        Me.PicDelete.Size = New System.Drawing.Size(16, 21)
        Me.PicDelete.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicDelete.TabIndex = 97
        Me.PicDelete.TabStop = False
        Me.PicDelete.Tag = "Delete"
        '
        'PicAddNew
        '
        Me.PicAddNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicAddNew.Image = My.Resources.Resources.addnew
        Me.PicAddNew.Location = New System.Drawing.Point(200, 160)
        Me.PicAddNew.Name = "PicAddNew"
        Me.PicAddNew.Size = New System.Drawing.Size(16, 21)
        Me.PicAddNew.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicAddNew.TabIndex = 96
        Me.PicAddNew.TabStop = False
        Me.PicAddNew.Tag = "Add New"
        '
        'cmbPayMode
        '
        Me.cmbPayMode.BackColor = System.Drawing.Color.White
        Me.cmbPayMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPayMode.FormattingEnabled = True
        Me.cmbPayMode.Location = New System.Drawing.Point(80, 160)
        Me.cmbPayMode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbPayMode.Name = "cmbPayMode"
        Me.cmbPayMode.Size = New System.Drawing.Size(115, 21)
        Me.cmbPayMode.TabIndex = 5
        '
        'cmbMadeBy
        '
        Me.cmbMadeBy.BackColor = System.Drawing.Color.Honeydew
        Me.cmbMadeBy.Enabled = False
        Me.cmbMadeBy.FormattingEnabled = True
        Me.cmbMadeBy.Location = New System.Drawing.Point(80, 160)
        Me.cmbMadeBy.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbMadeBy.Name = "cmbMadeBy"
        Me.cmbMadeBy.Size = New System.Drawing.Size(115, 21)
        Me.cmbMadeBy.TabIndex = 75
        Me.cmbMadeBy.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 163)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 74
        Me.Label8.Text = "Payment"
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(80, 188)
        Me.txtNotes.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtNotes.MaxLength = 255
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(189, 36)
        Me.txtNotes.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(36, 197)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 13)
        Me.Label10.TabIndex = 78
        Me.Label10.Text = "Notes"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(41, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 69
        Me.Label6.Text = "Date"
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "dd MMM ,yyyy"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(80, 39)
        Me.dtpDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpDate.TabIndex = 1
        '
        'txtinvoice
        '
        Me.txtinvoice.BackColor = System.Drawing.Color.White
        Me.txtinvoice.Enabled = False
        Me.txtinvoice.Location = New System.Drawing.Point(80, 14)
        Me.txtinvoice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtinvoice.Name = "txtinvoice"
        Me.txtinvoice.Size = New System.Drawing.Size(71, 20)
        Me.txtinvoice.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Customer"
        '
        'cmbPatient
        '
        Me.cmbPatient.BackColor = System.Drawing.Color.White
        Me.cmbPatient.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPatient.FormattingEnabled = True
        Me.cmbPatient.Location = New System.Drawing.Point(80, 87)
        Me.cmbPatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbPatient.Name = "cmbPatient"
        Me.cmbPatient.Size = New System.Drawing.Size(158, 21)
        Me.cmbPatient.TabIndex = 2
        Me.cmbPatient.Visible = False
        '
        'cmbEmployee
        '
        Me.cmbEmployee.BackColor = System.Drawing.Color.White
        Me.cmbEmployee.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEmployee.FormattingEnabled = True
        Me.cmbEmployee.Location = New System.Drawing.Point(80, 135)
        Me.cmbEmployee.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbEmployee.Name = "cmbEmployee"
        Me.cmbEmployee.Size = New System.Drawing.Size(187, 21)
        Me.cmbEmployee.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 137)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Employee"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(28, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 72
        Me.Label7.Text = "Invoice"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdPriBala)
        Me.GroupBox2.Controls.Add(Me.cmdDelete)
        Me.GroupBox2.Controls.Add(Me.cmdEdit)
        Me.GroupBox2.Controls.Add(Me.cmdPrintInvo)
        Me.GroupBox2.Controls.Add(Me.cmdClear)
        Me.GroupBox2.Controls.Add(Me.cmdSave)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(130, 336)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(567, 39)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        '
        'cmdPriBala
        '
        Me.cmdPriBala.Location = New System.Drawing.Point(459, 11)
        Me.cmdPriBala.Name = "cmdPriBala"
        Me.cmdPriBala.Size = New System.Drawing.Size(92, 23)
        Me.cmdPriBala.TabIndex = 38
        Me.cmdPriBala.Text = "Print Balance"
        Me.cmdPriBala.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(266, 11)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(75, 23)
        Me.cmdDelete.TabIndex = 35
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.Location = New System.Drawing.Point(102, 11)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(75, 23)
        Me.cmdEdit.TabIndex = 33
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'cmdPrintInvo
        '
        Me.cmdPrintInvo.Location = New System.Drawing.Point(345, 11)
        Me.cmdPrintInvo.Name = "cmdPrintInvo"
        Me.cmdPrintInvo.Size = New System.Drawing.Size(108, 23)
        Me.cmdPrintInvo.TabIndex = 37
        Me.cmdPrintInvo.Text = "Print Invoice"
        Me.cmdPrintInvo.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.Location = New System.Drawing.Point(20, 11)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(75, 23)
        Me.cmdClear.TabIndex = 0
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(184, 11)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.TabIndex = 34
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(745, 353)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 36
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        Me.cmdClose.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.txtStatus)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.txtBalance)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.txtPaid)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.txtNetFees)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.txtDiscount)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.txtFees)
        Me.GroupBox4.Controls.Add(Me.cmbScrType)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox4.Location = New System.Drawing.Point(1, 273)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox4.Size = New System.Drawing.Size(870, 57)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(42, 12)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 13)
        Me.Label24.TabIndex = 91
        Me.Label24.Text = "Type"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Location = New System.Drawing.Point(538, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 19)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "..."
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(677, 12)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(43, 13)
        Me.Label23.TabIndex = 89
        Me.Label23.Text = "Status"
        '
        'txtStatus
        '
        Me.txtStatus.Enabled = False
        Me.txtStatus.Location = New System.Drawing.Point(680, 31)
        Me.txtStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(112, 20)
        Me.txtStatus.TabIndex = 88
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(586, 12)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 13)
        Me.Label22.TabIndex = 87
        Me.Label22.Text = "Balance"
        '
        'txtBalance
        '
        Me.txtBalance.BackColor = System.Drawing.Color.White
        Me.txtBalance.Enabled = False
        Me.txtBalance.Location = New System.Drawing.Point(589, 32)
        Me.txtBalance.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Size = New System.Drawing.Size(72, 20)
        Me.txtBalance.TabIndex = 7
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(460, 12)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 13)
        Me.Label21.TabIndex = 85
        Me.Label21.Text = "Paid"
        '
        'txtPaid
        '
        Me.txtPaid.Location = New System.Drawing.Point(463, 32)
        Me.txtPaid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPaid.Name = "txtPaid"
        Me.txtPaid.Size = New System.Drawing.Size(76, 20)
        Me.txtPaid.TabIndex = 4
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(362, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 13)
        Me.Label20.TabIndex = 83
        Me.Label20.Text = "Net Total"
        '
        'txtNetFees
        '
        Me.txtNetFees.BackColor = System.Drawing.Color.White
        Me.txtNetFees.Enabled = False
        Me.txtNetFees.Location = New System.Drawing.Point(364, 32)
        Me.txtNetFees.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtNetFees.Name = "txtNetFees"
        Me.txtNetFees.Size = New System.Drawing.Size(82, 20)
        Me.txtNetFees.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(278, 12)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 13)
        Me.Label19.TabIndex = 81
        Me.Label19.Text = "Discount"
        '
        'txtDiscount
        '
        Me.txtDiscount.Location = New System.Drawing.Point(279, 32)
        Me.txtDiscount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(73, 20)
        Me.txtDiscount.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(184, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(36, 13)
        Me.Label18.TabIndex = 79
        Me.Label18.Text = "Total"
        '
        'txtFees
        '
        Me.txtFees.BackColor = System.Drawing.Color.White
        Me.txtFees.Enabled = False
        Me.txtFees.Location = New System.Drawing.Point(184, 32)
        Me.txtFees.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtFees.Name = "txtFees"
        Me.txtFees.Size = New System.Drawing.Size(84, 20)
        Me.txtFees.TabIndex = 1
        '
        'cmbScrType
        '
        Me.cmbScrType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbScrType.FormattingEnabled = True
        Me.cmbScrType.Items.AddRange(New Object() {"Invoice"})
        Me.cmbScrType.Location = New System.Drawing.Point(45, 32)
        Me.cmbScrType.Name = "cmbScrType"
        Me.cmbScrType.Size = New System.Drawing.Size(128, 21)
        Me.cmbScrType.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label57)
        Me.GroupBox3.Controls.Add(Me.ChkPrice)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.TxtTax2)
        Me.GroupBox3.Controls.Add(Me.TXtTax1)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.TxtMenuQty)
        Me.GroupBox3.Controls.Add(Me.Button2)
        Me.GroupBox3.Controls.Add(Me.ChkCode)
        Me.GroupBox3.Controls.Add(Me.CheckedListBox1)
        Me.GroupBox3.Controls.Add(Me.ChkMenu)
        Me.GroupBox3.Controls.Add(Me.TxtTotal_Menu)
        Me.GroupBox3.Controls.Add(Me.ChkMenuCustomer)
        Me.GroupBox3.Controls.Add(Me.TxtSearchCat)
        Me.GroupBox3.Controls.Add(Me.CmdRemoveItem)
        Me.GroupBox3.Controls.Add(Me.CmdAddItem)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(305, 1)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(560, 270)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Menu"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(6, 15)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(57, 13)
        Me.Label57.TabIndex = 129
        Me.Label57.Text = "Category"
        '
        'ChkPrice
        '
        Me.ChkPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ChkPrice.CheckOnClick = True
        Me.ChkPrice.Enabled = False
        Me.ChkPrice.FormattingEnabled = True
        Me.ChkPrice.Location = New System.Drawing.Point(225, 55)
        Me.ChkPrice.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkPrice.Name = "ChkPrice"
        Me.ChkPrice.Size = New System.Drawing.Size(66, 198)
        Me.ChkPrice.TabIndex = 4
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(500, 15)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(52, 13)
        Me.Label44.TabIndex = 121
        Me.Label44.Text = "% Tax 2"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(446, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 13)
        Me.Label9.TabIndex = 120
        Me.Label9.Text = "% Tax 1 "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(324, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 119
        Me.Label4.Text = "Amount"
        '
        'TxtTax2
        '
        Me.TxtTax2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTax2.Enabled = False
        Me.TxtTax2.Location = New System.Drawing.Point(503, 31)
        Me.TxtTax2.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtTax2.Name = "TxtTax2"
        Me.TxtTax2.Size = New System.Drawing.Size(50, 19)
        Me.TxtTax2.TabIndex = 118
        '
        'TXtTax1
        '
        Me.TXtTax1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXtTax1.Enabled = False
        Me.TXtTax1.Location = New System.Drawing.Point(448, 31)
        Me.TXtTax1.Margin = New System.Windows.Forms.Padding(2)
        Me.TXtTax1.Name = "TXtTax1"
        Me.TXtTax1.Size = New System.Drawing.Size(52, 19)
        Me.TXtTax1.TabIndex = 117
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(292, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 116
        Me.Label3.Text = "QTY"
        '
        'TxtMenuQty
        '
        Me.TxtMenuQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMenuQty.Location = New System.Drawing.Point(295, 125)
        Me.TxtMenuQty.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtMenuQty.Name = "TxtMenuQty"
        Me.TxtMenuQty.Size = New System.Drawing.Size(31, 19)
        Me.TxtMenuQty.TabIndex = 5
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Location = New System.Drawing.Point(225, 30)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(66, 19)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Search"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ChkCode
        '
        Me.ChkCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ChkCode.CheckOnClick = True
        Me.ChkCode.FormattingEnabled = True
        Me.ChkCode.Location = New System.Drawing.Point(7, 55)
        Me.ChkCode.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkCode.Name = "ChkCode"
        Me.ChkCode.Size = New System.Drawing.Size(66, 198)
        Me.ChkCode.TabIndex = 2
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CheckedListBox1.CheckOnClick = True
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(330, 54)
        Me.CheckedListBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(60, 198)
        Me.CheckedListBox1.TabIndex = 7
        '
        'ChkMenu
        '
        Me.ChkMenu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ChkMenu.CheckOnClick = True
        Me.ChkMenu.FormattingEnabled = True
        Me.ChkMenu.Location = New System.Drawing.Point(73, 55)
        Me.ChkMenu.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkMenu.Name = "ChkMenu"
        Me.ChkMenu.Size = New System.Drawing.Size(150, 198)
        Me.ChkMenu.TabIndex = 3
        '
        'TxtTotal_Menu
        '
        Me.TxtTotal_Menu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotal_Menu.Location = New System.Drawing.Point(328, 30)
        Me.TxtTotal_Menu.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtTotal_Menu.Name = "TxtTotal_Menu"
        Me.TxtTotal_Menu.Size = New System.Drawing.Size(116, 19)
        Me.TxtTotal_Menu.TabIndex = 112
        '
        'ChkMenuCustomer
        '
        Me.ChkMenuCustomer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ChkMenuCustomer.CheckOnClick = True
        Me.ChkMenuCustomer.FormattingEnabled = True
        Me.ChkMenuCustomer.Location = New System.Drawing.Point(392, 54)
        Me.ChkMenuCustomer.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkMenuCustomer.Name = "ChkMenuCustomer"
        Me.ChkMenuCustomer.Size = New System.Drawing.Size(162, 198)
        Me.ChkMenuCustomer.TabIndex = 8
        '
        'TxtSearchCat
        '
        Me.TxtSearchCat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSearchCat.Location = New System.Drawing.Point(7, 31)
        Me.TxtSearchCat.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtSearchCat.Name = "TxtSearchCat"
        Me.TxtSearchCat.Size = New System.Drawing.Size(216, 19)
        Me.TxtSearchCat.TabIndex = 0
        '
        'CmdRemoveItem
        '
        Me.CmdRemoveItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdRemoveItem.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdRemoveItem.Location = New System.Drawing.Point(295, 154)
        Me.CmdRemoveItem.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdRemoveItem.Name = "CmdRemoveItem"
        Me.CmdRemoveItem.Size = New System.Drawing.Size(31, 19)
        Me.CmdRemoveItem.TabIndex = 9
        Me.CmdRemoveItem.Text = "<<"
        Me.CmdRemoveItem.UseVisualStyleBackColor = True
        '
        'CmdAddItem
        '
        Me.CmdAddItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdAddItem.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdAddItem.Location = New System.Drawing.Point(295, 88)
        Me.CmdAddItem.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdAddItem.Name = "CmdAddItem"
        Me.CmdAddItem.Size = New System.Drawing.Size(31, 19)
        Me.CmdAddItem.TabIndex = 6
        Me.CmdAddItem.Text = ">>"
        Me.CmdAddItem.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.Label78)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Location = New System.Drawing.Point(10, 433)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(231, 111)
        Me.Panel1.TabIndex = 111
        Me.Panel1.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"All   Records", "10   Record", "20   Record", "100 Record", "500 Record"})
        Me.ComboBox1.Location = New System.Drawing.Point(48, 86)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(124, 21)
        Me.ComboBox1.TabIndex = 127
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(4, 90)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(43, 13)
        Me.Label78.TabIndex = 126
        Me.Label78.Text = "Options"
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = My.Resources.Resources.close
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(208, 3)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(21, 16)
        Me.PictureBox2.TabIndex = 111
        Me.PictureBox2.TabStop = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 35
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.RowTemplate.Height = 20
        Me.DataGridView1.Size = New System.Drawing.Size(204, 78)
        Me.DataGridView1.TabIndex = 12
        '
        'frmInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(879, 622)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PnlPay)
        Me.Controls.Add(Me.GrpSearch)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.gridViewInv)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GrpBalance)
        Me.Controls.Add(Me.cmbSeCustomer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.Name = "frmInvoice"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Invoices"
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlPay.ResumeLayout(False)
        Me.PnlPay.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdPay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridViewInv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSearch.ResumeLayout(False)
        Me.GrpSearch.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GrpBalance.ResumeLayout(False)
        Me.GrpBalance.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.PnlTypeDetails.ResumeLayout(False)
        Me.PnlTypeDetails.PerformLayout()
        Me.PnlCustomer.ResumeLayout(False)
        Me.PnlCustomer.PerformLayout()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCustomerDetails.ResumeLayout(False)
        Me.PnlCustomerDetails.PerformLayout()
        Me.pAdd.ResumeLayout(False)
        Me.pAdd.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.PnlPrice.ResumeLayout(False)
        Me.PnlPrice.PerformLayout()
        Me.PnlPatPay.ResumeLayout(False)
        Me.PnlQty.ResumeLayout(False)
        Me.PnlQty.PerformLayout()
        CType(Me.GRDT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAddNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
