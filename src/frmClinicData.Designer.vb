<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClinicData
    Inherits System.Windows.Forms.Form

    Public Sub New()
        'This call is required by the Windows Form Designer.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.pAdd = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.nCurr = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.nSym = New System.Windows.Forms.TextBox
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtClinicName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtState = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtCountry = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtPostal = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmbCurrency = New System.Windows.Forms.ComboBox
        Me.lAdd = New System.Windows.Forms.LinkLabel
        Me.cmdDelete = New System.Windows.Forms.LinkLabel
        Me.PicAddNew = New System.Windows.Forms.PictureBox
        Me.PicDelete = New System.Windows.Forms.PictureBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbDateformat = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmbFinanceMonth = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmbFinanceMonthTo = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.pbLogo = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmbPatient = New System.Windows.Forms.ComboBox
        Me.txtNum = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cmbInvoice = New System.Windows.Forms.ComboBox
        Me.txtNumInvo = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cmbDispense = New System.Windows.Forms.ComboBox
        Me.txtNumDisp = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.cmbPurchase = New System.Windows.Forms.ComboBox
        Me.txtNumPurc = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.cmbmenu = New System.Windows.Forms.ComboBox
        Me.txtmenu = New System.Windows.Forms.TextBox
        Me.TBTiming = New System.Windows.Forms.TabPage
        Me.Label25 = New System.Windows.Forms.Label
        Me.dtpStartTime = New System.Windows.Forms.DateTimePicker
        Me.Label30 = New System.Windows.Forms.Label
        Me.dtpClosingTime = New System.Windows.Forms.DateTimePicker
        Me.Label32 = New System.Windows.Forms.Label
        Me.cmbAppontment = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.CmbFrom = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.CmbTo = New System.Windows.Forms.ComboBox
        Me.TaxSystem = New System.Windows.Forms.TabPage
        Me.RdTax1 = New System.Windows.Forms.RadioButton
        Me.RDTaxAll = New System.Windows.Forms.RadioButton
        Me.Label31 = New System.Windows.Forms.Label
        Me.Tax10 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Tax20 = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Alias1 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Alias2 = New System.Windows.Forms.TextBox
        Me.AddIn = New System.Windows.Forms.TabPage
        Me.Label38 = New System.Windows.Forms.Label
        Me.TxtDelivery = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.TxtService = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.TxtPublicNotes = New System.Windows.Forms.TextBox
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ofdUploadlogo = New System.Windows.Forms.OpenFileDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pAdd.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TBTiming.SuspendLayout()
        Me.TaxSystem.SuspendLayout()
        Me.AddIn.SuspendLayout()
        CType(Me.PicAddNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TBTiming)
        Me.TabControl1.Controls.Add(Me.TaxSystem)
        Me.TabControl1.Controls.Add(Me.AddIn)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(584, 310)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.pAdd)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtClinicName)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtPhone)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtFax)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtEmail)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtAddress)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txtCity)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txtState)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtCountry)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txtPostal)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.cmbCurrency)
        Me.TabPage1.Controls.Add(Me.lAdd)
        Me.TabPage1.Controls.Add(Me.cmdDelete)
        Me.TabPage1.Controls.Add(Me.PicAddNew)
        Me.TabPage1.Controls.Add(Me.PicDelete)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.cmbDateformat)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.cmbFinanceMonth)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.cmbFinanceMonthTo)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.pbLogo)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Text = "Company"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'pAdd
        '
        Me.pAdd.Controls.Add(Me.Label15)
        Me.pAdd.Controls.Add(Me.nCurr)
        Me.pAdd.Controls.Add(Me.Label16)
        Me.pAdd.Controls.Add(Me.nSym)
        Me.pAdd.Controls.Add(Me.cmdAdd)
        Me.pAdd.Controls.Add(Me.cmdCancel)
        Me.pAdd.Controls.Add(Me.Label20)
        Me.pAdd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAdd.Location = New System.Drawing.Point(300, 70)
        Me.pAdd.Name = "pAdd"
        Me.pAdd.Size = New System.Drawing.Size(262, 100)
        Me.pAdd.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 11)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Currency"
        '
        'nCurr
        '
        Me.nCurr.Location = New System.Drawing.Point(70, 8)
        Me.nCurr.Name = "nCurr"
        Me.nCurr.Size = New System.Drawing.Size(150, 20)
        Me.nCurr.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 39)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Symbol"
        '
        'nSym
        '
        Me.nSym.Location = New System.Drawing.Point(70, 36)
        Me.nSym.Name = "nSym"
        Me.nSym.Size = New System.Drawing.Size(60, 20)
        Me.nSym.TabIndex = 3
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(70, 66)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(70, 23)
        Me.cmdAdd.TabIndex = 4
        Me.cmdAdd.Text = "Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(150, 66)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(70, 23)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(240, 4)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "X"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Company Name"
        '
        'txtClinicName
        '
        Me.txtClinicName.Location = New System.Drawing.Point(110, 15)
        Me.txtClinicName.Name = "txtClinicName"
        Me.txtClinicName.Size = New System.Drawing.Size(170, 20)
        Me.txtClinicName.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Phone"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(110, 43)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(170, 20)
        Me.txtPhone.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Fax"
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(110, 71)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(170, 20)
        Me.txtFax.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "E-mail"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(110, 99)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(170, 20)
        Me.txtEmail.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Address"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(110, 127)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(170, 20)
        Me.txtAddress.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "City"
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(110, 155)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(170, 20)
        Me.txtCity.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 186)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "State"
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(110, 183)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(170, 20)
        Me.txtState.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 214)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Country"
        '
        'txtCountry
        '
        Me.txtCountry.Location = New System.Drawing.Point(110, 211)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(170, 20)
        Me.txtCountry.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 242)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Postal Code"
        '
        'txtPostal
        '
        Me.txtPostal.Location = New System.Drawing.Point(110, 239)
        Me.txtPostal.Name = "txtPostal"
        Me.txtPostal.Size = New System.Drawing.Size(170, 20)
        Me.txtPostal.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(300, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Currency"
        '
        'cmbCurrency
        '
        Me.cmbCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCurrency.Location = New System.Drawing.Point(400, 15)
        Me.cmbCurrency.Name = "cmbCurrency"
        Me.cmbCurrency.Size = New System.Drawing.Size(160, 21)
        Me.cmbCurrency.TabIndex = 15
        '
        'lAdd
        '
        Me.lAdd.AutoSize = True
        Me.lAdd.Location = New System.Drawing.Point(400, 42)
        Me.lAdd.Name = "lAdd"
        Me.lAdd.Text = "Add"
        '
        'cmdDelete
        '
        Me.cmdDelete.AutoSize = True
        Me.cmdDelete.Location = New System.Drawing.Point(440, 42)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Text = "Delete"
        '
        'PicAddNew
        '
        Me.PicAddNew.Location = New System.Drawing.Point(510, 42)
        Me.PicAddNew.Name = "PicAddNew"
        Me.PicAddNew.Size = New System.Drawing.Size(16, 16)
        '
        'PicDelete
        '
        Me.PicDelete.Location = New System.Drawing.Point(530, 42)
        Me.PicDelete.Name = "PicDelete"
        Me.PicDelete.Size = New System.Drawing.Size(16, 16)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(300, 74)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Date Format"
        '
        'cmbDateformat
        '
        Me.cmbDateformat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDateformat.Location = New System.Drawing.Point(400, 71)
        Me.cmbDateformat.Name = "cmbDateformat"
        Me.cmbDateformat.Size = New System.Drawing.Size(160, 21)
        Me.cmbDateformat.TabIndex = 16
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(300, 102)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Year Starts"
        '
        'cmbFinanceMonth
        '
        Me.cmbFinanceMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFinanceMonth.Location = New System.Drawing.Point(400, 99)
        Me.cmbFinanceMonth.Name = "cmbFinanceMonth"
        Me.cmbFinanceMonth.Size = New System.Drawing.Size(160, 21)
        Me.cmbFinanceMonth.TabIndex = 17
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(300, 130)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Year Ends"
        '
        'cmbFinanceMonthTo
        '
        Me.cmbFinanceMonthTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFinanceMonthTo.Location = New System.Drawing.Point(400, 127)
        Me.cmbFinanceMonthTo.Name = "cmbFinanceMonthTo"
        Me.cmbFinanceMonthTo.Size = New System.Drawing.Size(160, 21)
        Me.cmbFinanceMonthTo.TabIndex = 18
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(300, 158)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Logo"
        '
        'pbLogo
        '
        Me.pbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbLogo.Location = New System.Drawing.Point(400, 155)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(160, 100)
        Me.pbLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(400, 262)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "Browse..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(485, 262)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = "No Logo"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.cmbPatient)
        Me.TabPage2.Controls.Add(Me.txtNum)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.cmbInvoice)
        Me.TabPage2.Controls.Add(Me.txtNumInvo)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.cmbDispense)
        Me.TabPage2.Controls.Add(Me.txtNumDisp)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Controls.Add(Me.cmbPurchase)
        Me.TabPage2.Controls.Add(Me.txtNumPurc)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.cmbmenu)
        Me.TabPage2.Controls.Add(Me.txtmenu)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Text = "Numbering"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Customer No."
        '
        'cmbPatient
        '
        Me.cmbPatient.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPatient.Items.AddRange(New Object() {"Automatic", "Automatic with Prefix", "Manual"})
        Me.cmbPatient.Location = New System.Drawing.Point(130, 15)
        Me.cmbPatient.Name = "cmbPatient"
        Me.cmbPatient.Size = New System.Drawing.Size(180, 21)
        Me.cmbPatient.TabIndex = 21
        '
        'txtNum
        '
        Me.txtNum.Location = New System.Drawing.Point(320, 15)
        Me.txtNum.Name = "txtNum"
        Me.txtNum.Size = New System.Drawing.Size(100, 20)
        Me.txtNum.TabIndex = 22
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Invoice No."
        '
        'cmbInvoice
        '
        Me.cmbInvoice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInvoice.Items.AddRange(New Object() {"Automatic", "Automatic with Prefix", "Manual"})
        Me.cmbInvoice.Location = New System.Drawing.Point(130, 45)
        Me.cmbInvoice.Name = "cmbInvoice"
        Me.cmbInvoice.Size = New System.Drawing.Size(180, 21)
        Me.cmbInvoice.TabIndex = 23
        '
        'txtNumInvo
        '
        Me.txtNumInvo.Location = New System.Drawing.Point(320, 45)
        Me.txtNumInvo.Name = "txtNumInvo"
        Me.txtNumInvo.Size = New System.Drawing.Size(100, 20)
        Me.txtNumInvo.TabIndex = 24
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 78)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Dispense No."
        '
        'cmbDispense
        '
        Me.cmbDispense.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDispense.Items.AddRange(New Object() {"Automatic", "Automatic with Prefix", "Manual"})
        Me.cmbDispense.Location = New System.Drawing.Point(130, 75)
        Me.cmbDispense.Name = "cmbDispense"
        Me.cmbDispense.Size = New System.Drawing.Size(180, 21)
        Me.cmbDispense.TabIndex = 25
        '
        'txtNumDisp
        '
        Me.txtNumDisp.Location = New System.Drawing.Point(320, 75)
        Me.txtNumDisp.Name = "txtNumDisp"
        Me.txtNumDisp.Size = New System.Drawing.Size(100, 20)
        Me.txtNumDisp.TabIndex = 26
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(12, 108)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "Purchase No."
        '
        'cmbPurchase
        '
        Me.cmbPurchase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPurchase.Items.AddRange(New Object() {"Automatic", "Automatic with Prefix", "Manual"})
        Me.cmbPurchase.Location = New System.Drawing.Point(130, 105)
        Me.cmbPurchase.Name = "cmbPurchase"
        Me.cmbPurchase.Size = New System.Drawing.Size(180, 21)
        Me.cmbPurchase.TabIndex = 27
        '
        'txtNumPurc
        '
        Me.txtNumPurc.Location = New System.Drawing.Point(320, 105)
        Me.txtNumPurc.Name = "txtNumPurc"
        Me.txtNumPurc.Size = New System.Drawing.Size(100, 20)
        Me.txtNumPurc.TabIndex = 28
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 138)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Menu Item No."
        '
        'cmbmenu
        '
        Me.cmbmenu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmenu.Items.AddRange(New Object() {"Automatic", "Automatic with Prefix", "Manual"})
        Me.cmbmenu.Location = New System.Drawing.Point(130, 135)
        Me.cmbmenu.Name = "cmbmenu"
        Me.cmbmenu.Size = New System.Drawing.Size(180, 21)
        Me.cmbmenu.TabIndex = 29
        '
        'txtmenu
        '
        Me.txtmenu.Location = New System.Drawing.Point(320, 135)
        Me.txtmenu.Name = "txtmenu"
        Me.txtmenu.Size = New System.Drawing.Size(100, 20)
        Me.txtmenu.TabIndex = 30
        '
        'TBTiming
        '
        Me.TBTiming.Controls.Add(Me.Label25)
        Me.TBTiming.Controls.Add(Me.dtpStartTime)
        Me.TBTiming.Controls.Add(Me.Label30)
        Me.TBTiming.Controls.Add(Me.dtpClosingTime)
        Me.TBTiming.Controls.Add(Me.Label32)
        Me.TBTiming.Controls.Add(Me.cmbAppontment)
        Me.TBTiming.Controls.Add(Me.Label22)
        Me.TBTiming.Controls.Add(Me.CmbFrom)
        Me.TBTiming.Controls.Add(Me.Label23)
        Me.TBTiming.Controls.Add(Me.CmbTo)
        Me.TBTiming.Name = "TBTiming"
        Me.TBTiming.Padding = New System.Windows.Forms.Padding(3)
        Me.TBTiming.Text = "Timing"
        Me.TBTiming.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 18)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Opening Time"
        '
        'dtpStartTime
        '
        Me.dtpStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpStartTime.Location = New System.Drawing.Point(160, 15)
        Me.dtpStartTime.Name = "dtpStartTime"
        Me.dtpStartTime.ShowUpDown = True
        Me.dtpStartTime.Size = New System.Drawing.Size(100, 20)
        Me.dtpStartTime.TabIndex = 31
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(12, 48)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Closing Time"
        '
        'dtpClosingTime
        '
        Me.dtpClosingTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpClosingTime.Location = New System.Drawing.Point(160, 45)
        Me.dtpClosingTime.Name = "dtpClosingTime"
        Me.dtpClosingTime.ShowUpDown = True
        Me.dtpClosingTime.Size = New System.Drawing.Size(100, 20)
        Me.dtpClosingTime.TabIndex = 32
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(12, 78)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Booking Interval (min)"
        '
        'cmbAppontment
        '
        Me.cmbAppontment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAppontment.Items.AddRange(New Object() {"10", "15", "20", "30", "60"})
        Me.cmbAppontment.Location = New System.Drawing.Point(160, 75)
        Me.cmbAppontment.Name = "cmbAppontment"
        Me.cmbAppontment.Size = New System.Drawing.Size(100, 21)
        Me.cmbAppontment.TabIndex = 33
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 108)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Break From"
        '
        'CmbFrom
        '
        Me.CmbFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFrom.Location = New System.Drawing.Point(160, 105)
        Me.CmbFrom.Name = "CmbFrom"
        Me.CmbFrom.Size = New System.Drawing.Size(100, 21)
        Me.CmbFrom.TabIndex = 34
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 138)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Break To"
        '
        'CmbTo
        '
        Me.CmbTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTo.Location = New System.Drawing.Point(160, 135)
        Me.CmbTo.Name = "CmbTo"
        Me.CmbTo.Size = New System.Drawing.Size(100, 21)
        Me.CmbTo.TabIndex = 35
        '
        'TaxSystem
        '
        Me.TaxSystem.Controls.Add(Me.RdTax1)
        Me.TaxSystem.Controls.Add(Me.RDTaxAll)
        Me.TaxSystem.Controls.Add(Me.Label31)
        Me.TaxSystem.Controls.Add(Me.Tax10)
        Me.TaxSystem.Controls.Add(Me.Label33)
        Me.TaxSystem.Controls.Add(Me.Tax20)
        Me.TaxSystem.Controls.Add(Me.Label34)
        Me.TaxSystem.Controls.Add(Me.Alias1)
        Me.TaxSystem.Controls.Add(Me.Label35)
        Me.TaxSystem.Controls.Add(Me.Alias2)
        Me.TaxSystem.Name = "TaxSystem"
        Me.TaxSystem.Padding = New System.Windows.Forms.Padding(3)
        Me.TaxSystem.Text = "Taxes"
        Me.TaxSystem.UseVisualStyleBackColor = True
        '
        'RdTax1
        '
        Me.RdTax1.AutoSize = True
        Me.RdTax1.Checked = True
        Me.RdTax1.Location = New System.Drawing.Point(12, 15)
        Me.RdTax1.Name = "RdTax1"
        Me.RdTax1.TabIndex = 36
        Me.RdTax1.Text = "Both taxes on the amount"
        '
        'RDTaxAll
        '
        Me.RDTaxAll.AutoSize = True
        Me.RDTaxAll.Location = New System.Drawing.Point(12, 40)
        Me.RDTaxAll.Name = "RDTaxAll"
        Me.RDTaxAll.TabIndex = 37
        Me.RDTaxAll.Text = "Tax 2 on the amount with Tax 1"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(12, 78)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Tax 1 (%)"
        '
        'Tax10
        '
        Me.Tax10.Location = New System.Drawing.Point(110, 75)
        Me.Tax10.Name = "Tax10"
        Me.Tax10.Size = New System.Drawing.Size(100, 20)
        Me.Tax10.TabIndex = 38
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(12, 106)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "Tax 2 (%)"
        '
        'Tax20
        '
        Me.Tax20.Location = New System.Drawing.Point(110, 103)
        Me.Tax20.Name = "Tax20"
        Me.Tax20.Size = New System.Drawing.Size(100, 20)
        Me.Tax20.TabIndex = 39
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(12, 134)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "Tax 1 Name"
        '
        'Alias1
        '
        Me.Alias1.Location = New System.Drawing.Point(110, 131)
        Me.Alias1.Name = "Alias1"
        Me.Alias1.Size = New System.Drawing.Size(100, 20)
        Me.Alias1.TabIndex = 40
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(12, 162)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "Tax 2 Name"
        '
        'Alias2
        '
        Me.Alias2.Location = New System.Drawing.Point(110, 159)
        Me.Alias2.Name = "Alias2"
        Me.Alias2.Size = New System.Drawing.Size(100, 20)
        Me.Alias2.TabIndex = 41
        '
        'AddIn
        '
        Me.AddIn.Controls.Add(Me.Label38)
        Me.AddIn.Controls.Add(Me.TxtDelivery)
        Me.AddIn.Controls.Add(Me.Label40)
        Me.AddIn.Controls.Add(Me.TxtService)
        Me.AddIn.Controls.Add(Me.Label41)
        Me.AddIn.Controls.Add(Me.TxtPublicNotes)
        Me.AddIn.Name = "AddIn"
        Me.AddIn.Padding = New System.Windows.Forms.Padding(3)
        Me.AddIn.Text = "Invoice Defaults"
        Me.AddIn.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(12, 18)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "Delivery"
        '
        'TxtDelivery
        '
        Me.TxtDelivery.Location = New System.Drawing.Point(110, 15)
        Me.TxtDelivery.Name = "TxtDelivery"
        Me.TxtDelivery.Size = New System.Drawing.Size(100, 20)
        Me.TxtDelivery.TabIndex = 42
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(12, 46)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "Service"
        '
        'TxtService
        '
        Me.TxtService.Location = New System.Drawing.Point(110, 43)
        Me.TxtService.Name = "TxtService"
        Me.TxtService.Size = New System.Drawing.Size(100, 20)
        Me.TxtService.TabIndex = 43
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(12, 74)
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "Invoice Notes"
        '
        'TxtPublicNotes
        '
        Me.TxtPublicNotes.Location = New System.Drawing.Point(110, 71)
        Me.TxtPublicNotes.Multiline = True
        Me.TxtPublicNotes.Name = "TxtPublicNotes"
        Me.TxtPublicNotes.Size = New System.Drawing.Size(400, 80)
        Me.TxtPublicNotes.TabIndex = 44
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(330, 328)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(80, 26)
        Me.cmdSave.TabIndex = 45
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.Location = New System.Drawing.Point(420, 328)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(80, 26)
        Me.cmdClear.TabIndex = 46
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(510, 328)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(80, 26)
        Me.cmdClose.TabIndex = 47
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'frmClinicData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 364)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmClinicData"
        Me.Text = "Company Setup"
        Me.AddIn.ResumeLayout(False)
        Me.AddIn.PerformLayout()
        Me.TaxSystem.ResumeLayout(False)
        Me.TaxSystem.PerformLayout()
        Me.TBTiming.ResumeLayout(False)
        Me.TBTiming.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.pAdd.ResumeLayout(False)
        Me.pAdd.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        CType(Me.PicAddNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lAdd As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdDelete As System.Windows.Forms.LinkLabel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
