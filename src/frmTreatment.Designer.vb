Partial Class frmTreatment
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTreatment))
        Me.txtTreatment = New System.Windows.Forms.TextBox()
        Me.txtPrice = New System.Windows.Forms.TextBox()
        Me.clbSpiciality = New System.Windows.Forms.CheckedListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tvExpenses = New System.Windows.Forms.TreeView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RdNoneSmoking = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.RdSmoking = New System.Windows.Forms.RadioButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtzone = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Txtcode = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmdCat = New System.Windows.Forms.Button()
        Me.catName = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdClear = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbTax = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Alias2 = New System.Windows.Forms.TextBox()
        Me.Alias1 = New System.Windows.Forms.TextBox()
        Me.txtTax2 = New System.Windows.Forms.TextBox()
        Me.cbTaxAll2 = New System.Windows.Forms.CheckBox()
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.cbTaxAll = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbTax2 = New System.Windows.Forms.CheckBox()
        Me.cmbSeIns = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cbInsAll = New System.Windows.Forms.CheckBox()
        Me.PanelIns = New System.Windows.Forms.Panel()
        Me.txtInsPercent = New System.Windows.Forms.TextBox()
        Me.txtInsPrice = New System.Windows.Forms.TextBox()
        Me.rbInsPercent = New System.Windows.Forms.RadioButton()
        Me.rbInsPrice = New System.Windows.Forms.RadioButton()
        Me.cmbIns = New System.Windows.Forms.ComboBox()
        Me.cbInsPrice = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cmbGroups = New System.Windows.Forms.ComboBox()
        Me.PanelGroup = New System.Windows.Forms.Panel()
        Me.txtGroPrice = New System.Windows.Forms.TextBox()
        Me.txtGroPercent = New System.Windows.Forms.TextBox()
        Me.rbGroPercent = New System.Windows.Forms.RadioButton()
        Me.rbGroPrice = New System.Windows.Forms.RadioButton()
        Me.cbGroupsAll = New System.Windows.Forms.CheckBox()
        Me.cbGroups = New System.Windows.Forms.CheckBox()
        Me.cmbSeGroups = New System.Windows.Forms.ComboBox()
        Me.GrpSearch = New System.Windows.Forms.GroupBox()
        Me.cmorder = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmbse = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CbSeService = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbSeSpeciality = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.gridTreatment = New System.Windows.Forms.DataGridView()
        Me.errProviderCat = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.PanelIns.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.PanelGroup.SuspendLayout()
        Me.GrpSearch.SuspendLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridTreatment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.errProviderCat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtTreatment
        '
        Me.txtTreatment.BackColor = System.Drawing.Color.White
        Me.txtTreatment.Location = New System.Drawing.Point(80, 43)
        Me.txtTreatment.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTreatment.MaxLength = 100
        Me.txtTreatment.Name = "txtTreatment"
        Me.txtTreatment.Size = New System.Drawing.Size(228, 20)
        Me.txtTreatment.TabIndex = 0
        '
        'txtPrice
        '
        Me.txtPrice.BackColor = System.Drawing.Color.White
        Me.txtPrice.Location = New System.Drawing.Point(80, 105)
        Me.txtPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(102, 20)
        Me.txtPrice.TabIndex = 1
        '
        'clbSpiciality
        '
        Me.clbSpiciality.BackColor = System.Drawing.Color.White
        Me.clbSpiciality.CheckOnClick = True
        Me.clbSpiciality.FormattingEnabled = True
        Me.clbSpiciality.Location = New System.Drawing.Point(402, 14)
        Me.clbSpiciality.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.clbSpiciality.Name = "clbSpiciality"
        Me.clbSpiciality.Size = New System.Drawing.Size(154, 139)
        Me.clbSpiciality.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Menu"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Price"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(319, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Order Type"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tvExpenses)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Txtcode)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.cmdCat)
        Me.GroupBox1.Controls.Add(Me.catName)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtTreatment)
        Me.GroupBox1.Controls.Add(Me.txtPrice)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.clbSpiciality)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(7, -2)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(571, 178)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'tvExpenses
        '
        Me.tvExpenses.Location = New System.Drawing.Point(80, 38)
        Me.tvExpenses.Name = "tvExpenses"
        Me.tvExpenses.Size = New System.Drawing.Size(228, 130)
        Me.tvExpenses.TabIndex = 68
        Me.tvExpenses.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Thistle
        Me.Panel1.Controls.Add(Me.RdNoneSmoking)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.RdSmoking)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.txtzone)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(233, 129)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(9, 8)
        Me.Panel1.TabIndex = 73
        Me.Panel1.Visible = False
        '
        'RdNoneSmoking
        '
        Me.RdNoneSmoking.AutoSize = True
        Me.RdNoneSmoking.Checked = True
        Me.RdNoneSmoking.Location = New System.Drawing.Point(147, 50)
        Me.RdNoneSmoking.Name = "RdNoneSmoking"
        Me.RdNoneSmoking.Size = New System.Drawing.Size(107, 17)
        Me.RdNoneSmoking.TabIndex = 18
        Me.RdNoneSmoking.TabStop = True
        Me.RdNoneSmoking.Text = "None Smoking"
        Me.RdNoneSmoking.UseVisualStyleBackColor = True
        Me.RdNoneSmoking.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.umldoc_addnew
        Me.PictureBox1.Location = New System.Drawing.Point(25, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(19, 25)
        Me.PictureBox1.TabIndex = 72
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'RdSmoking
        '
        Me.RdSmoking.AutoSize = True
        Me.RdSmoking.Location = New System.Drawing.Point(46, 50)
        Me.RdSmoking.Name = "RdSmoking"
        Me.RdSmoking.Size = New System.Drawing.Size(73, 17)
        Me.RdSmoking.TabIndex = 17
        Me.RdSmoking.TabStop = True
        Me.RdSmoking.Text = "Smoking"
        Me.RdSmoking.UseVisualStyleBackColor = True
        Me.RdSmoking.Visible = False
        '
        'Label23
        '
        Me.Label23.Image = My.Resources.Resources.close
        Me.Label23.Location = New System.Drawing.Point(248, 2)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(24, 21)
        Me.Label23.TabIndex = 16
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(147, 77)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(66, 77)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtzone
        '
        Me.txtzone.Location = New System.Drawing.Point(46, 24)
        Me.txtzone.Name = "txtzone"
        Me.txtzone.Size = New System.Drawing.Size(208, 20)
        Me.txtzone.TabIndex = 13
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(5, 27)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(36, 13)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "Zone"
        '
        'Txtcode
        '
        Me.Txtcode.BackColor = System.Drawing.Color.White
        Me.Txtcode.Location = New System.Drawing.Point(81, 71)
        Me.Txtcode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Txtcode.MaxLength = 50
        Me.Txtcode.Name = "Txtcode"
        Me.Txtcode.Size = New System.Drawing.Size(102, 20)
        Me.Txtcode.TabIndex = 70
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(24, 74)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(43, 13)
        Me.Label21.TabIndex = 71
        Me.Label21.Text = "Item #"
        '
        'cmdCat
        '
        Me.cmdCat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCat.Image = CType(resources.GetObject("cmdCat.Image"), System.Drawing.Image)
        Me.cmdCat.Location = New System.Drawing.Point(284, 14)
        Me.cmdCat.Name = "cmdCat"
        Me.cmdCat.Size = New System.Drawing.Size(23, 22)
        Me.cmdCat.TabIndex = 67
        Me.cmdCat.UseVisualStyleBackColor = True
        '
        'catName
        '
        Me.catName.AutoEllipsis = True
        Me.catName.BackColor = System.Drawing.Color.White
        Me.catName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.catName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catName.Location = New System.Drawing.Point(81, 15)
        Me.catName.Name = "catName"
        Me.catName.Size = New System.Drawing.Size(227, 21)
        Me.catName.TabIndex = 69
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(10, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 13)
        Me.Label20.TabIndex = 66
        Me.Label20.Text = "Category"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Gray
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(477, 157)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 15)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "UnCheck All"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(388, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(12, 13)
        Me.Label18.TabIndex = 53
        Me.Label18.Text = "*"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(68, 105)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(12, 13)
        Me.Label17.TabIndex = 52
        Me.Label17.Text = "*"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(68, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(12, 13)
        Me.Label16.TabIndex = 51
        Me.Label16.Text = "*"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Gray
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(493, 157)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 15)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "Check All"
        '
        'cmdClear
        '
        Me.cmdClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.ForeColor = System.Drawing.Color.Navy
        Me.cmdClear.Location = New System.Drawing.Point(82, 184)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(75, 23)
        Me.cmdClear.TabIndex = 25
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.Navy
        Me.cmdSave.Location = New System.Drawing.Point(250, 184)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.TabIndex = 27
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.Color.Navy
        Me.cmdClose.Location = New System.Drawing.Point(436, 184)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 29
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        Me.cmdClose.Visible = False
        '
        'cmdEdit
        '
        Me.cmdEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.ForeColor = System.Drawing.Color.Navy
        Me.cmdEdit.Location = New System.Drawing.Point(166, 184)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(75, 23)
        Me.cmdEdit.TabIndex = 26
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.Navy
        Me.cmdDelete.Location = New System.Drawing.Point(334, 184)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(75, 23)
        Me.cmdDelete.TabIndex = 28
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.cbTax)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Alias2)
        Me.GroupBox5.Controls.Add(Me.Alias1)
        Me.GroupBox5.Controls.Add(Me.txtTax2)
        Me.GroupBox5.Controls.Add(Me.cbTaxAll2)
        Me.GroupBox5.Controls.Add(Me.txtTax)
        Me.GroupBox5.Controls.Add(Me.cbTaxAll)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox5.Location = New System.Drawing.Point(721, 443)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Size = New System.Drawing.Size(9, 8)
        Me.GroupBox5.TabIndex = 17
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(370, 45)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 13)
        Me.Label13.TabIndex = 61
        Me.Label13.Text = "(Max 4 Letters)"
        '
        'cbTax
        '
        Me.cbTax.AutoSize = True
        Me.cbTax.ForeColor = System.Drawing.Color.Navy
        Me.cbTax.Location = New System.Drawing.Point(0, 22)
        Me.cbTax.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbTax.Name = "cbTax"
        Me.cbTax.Size = New System.Drawing.Size(95, 17)
        Me.cbTax.TabIndex = 17
        Me.cbTax.Text = "Add Sales Tax"
        Me.cbTax.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(370, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 13)
        Me.Label12.TabIndex = 60
        Me.Label12.Text = "(Max 4 Letters)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(242, 45)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 13)
        Me.Label11.TabIndex = 59
        Me.Label11.Text = "Alias "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(242, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.TabIndex = 58
        Me.Label10.Text = "Alias "
        '
        'Alias2
        '
        Me.Alias2.BackColor = System.Drawing.Color.White
        Me.Alias2.Enabled = False
        Me.Alias2.Location = New System.Drawing.Point(286, 42)
        Me.Alias2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Alias2.MaxLength = 4
        Me.Alias2.Name = "Alias2"
        Me.Alias2.Size = New System.Drawing.Size(78, 20)
        Me.Alias2.TabIndex = 23
        '
        'Alias1
        '
        Me.Alias1.BackColor = System.Drawing.Color.White
        Me.Alias1.Enabled = False
        Me.Alias1.Location = New System.Drawing.Point(286, 12)
        Me.Alias1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Alias1.MaxLength = 4
        Me.Alias1.Name = "Alias1"
        Me.Alias1.Size = New System.Drawing.Size(78, 20)
        Me.Alias1.TabIndex = 19
        '
        'txtTax2
        '
        Me.txtTax2.BackColor = System.Drawing.Color.White
        Me.txtTax2.Enabled = False
        Me.txtTax2.Location = New System.Drawing.Point(134, 42)
        Me.txtTax2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTax2.Name = "txtTax2"
        Me.txtTax2.Size = New System.Drawing.Size(78, 20)
        Me.txtTax2.TabIndex = 22
        '
        'cbTaxAll2
        '
        Me.cbTaxAll2.AutoSize = True
        Me.cbTaxAll2.Enabled = False
        Me.cbTaxAll2.Location = New System.Drawing.Point(510, 41)
        Me.cbTaxAll2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbTaxAll2.Name = "cbTaxAll2"
        Me.cbTaxAll2.Size = New System.Drawing.Size(78, 17)
        Me.cbTaxAll2.TabIndex = 24
        Me.cbTaxAll2.Text = "Apply to All"
        Me.cbTaxAll2.UseVisualStyleBackColor = True
        '
        'txtTax
        '
        Me.txtTax.BackColor = System.Drawing.Color.White
        Me.txtTax.Enabled = False
        Me.txtTax.Location = New System.Drawing.Point(134, 12)
        Me.txtTax.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(78, 20)
        Me.txtTax.TabIndex = 18
        '
        'cbTaxAll
        '
        Me.cbTaxAll.AutoSize = True
        Me.cbTaxAll.Enabled = False
        Me.cbTaxAll.Location = New System.Drawing.Point(510, 11)
        Me.cbTaxAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbTaxAll.Name = "cbTaxAll"
        Me.cbTaxAll.Size = New System.Drawing.Size(78, 17)
        Me.cbTaxAll.TabIndex = 20
        Me.cbTaxAll.Text = "Apply to All"
        Me.cbTaxAll.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(117, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 13)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "%"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(117, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 13)
        Me.Label9.TabIndex = 55
        Me.Label9.Text = "%"
        '
        'cbTax2
        '
        Me.cbTax2.AutoSize = True
        Me.cbTax2.Location = New System.Drawing.Point(75, 430)
        Me.cbTax2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbTax2.Name = "cbTax2"
        Me.cbTax2.Size = New System.Drawing.Size(95, 17)
        Me.cbTax2.TabIndex = 21
        Me.cbTax2.Text = "Add Sales Tax"
        Me.cbTax2.UseVisualStyleBackColor = True
        '
        'cmbSeIns
        '
        Me.cmbSeIns.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeIns.FormattingEnabled = True
        Me.cmbSeIns.Location = New System.Drawing.Point(162, 405)
        Me.cmbSeIns.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeIns.Name = "cmbSeIns"
        Me.cmbSeIns.Size = New System.Drawing.Size(151, 21)
        Me.cmbSeIns.TabIndex = 33
        Me.cmbSeIns.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(191, 415)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 13)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "Insurance"
        Me.Label14.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(374, 416)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 13)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "Provider"
        Me.Label15.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cbInsAll)
        Me.GroupBox3.Controls.Add(Me.PanelIns)
        Me.GroupBox3.Controls.Add(Me.cmbIns)
        Me.GroupBox3.Controls.Add(Me.cbInsPrice)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(144, 417)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(28, 57)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Visible = False
        '
        'cbInsAll
        '
        Me.cbInsAll.AutoSize = True
        Me.cbInsAll.Enabled = False
        Me.cbInsAll.Location = New System.Drawing.Point(511, 20)
        Me.cbInsAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbInsAll.Name = "cbInsAll"
        Me.cbInsAll.Size = New System.Drawing.Size(78, 17)
        Me.cbInsAll.TabIndex = 9
        Me.cbInsAll.Text = "Apply to All"
        Me.cbInsAll.UseVisualStyleBackColor = True
        '
        'PanelIns
        '
        Me.PanelIns.Controls.Add(Me.txtInsPercent)
        Me.PanelIns.Controls.Add(Me.txtInsPrice)
        Me.PanelIns.Controls.Add(Me.rbInsPercent)
        Me.PanelIns.Controls.Add(Me.rbInsPrice)
        Me.PanelIns.Enabled = False
        Me.PanelIns.Location = New System.Drawing.Point(296, 8)
        Me.PanelIns.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelIns.Name = "PanelIns"
        Me.PanelIns.Size = New System.Drawing.Size(206, 45)
        Me.PanelIns.TabIndex = 5
        Me.PanelIns.TabStop = True
        '
        'txtInsPercent
        '
        Me.txtInsPercent.BackColor = System.Drawing.Color.White
        Me.txtInsPercent.Enabled = False
        Me.txtInsPercent.Location = New System.Drawing.Point(135, 22)
        Me.txtInsPercent.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtInsPercent.MaxLength = 50
        Me.txtInsPercent.Name = "txtInsPercent"
        Me.txtInsPercent.Size = New System.Drawing.Size(52, 20)
        Me.txtInsPercent.TabIndex = 8
        Me.txtInsPercent.Visible = False
        '
        'txtInsPrice
        '
        Me.txtInsPrice.BackColor = System.Drawing.Color.White
        Me.txtInsPrice.Enabled = False
        Me.txtInsPrice.Location = New System.Drawing.Point(135, 2)
        Me.txtInsPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtInsPrice.MaxLength = 50
        Me.txtInsPrice.Name = "txtInsPrice"
        Me.txtInsPrice.Size = New System.Drawing.Size(52, 20)
        Me.txtInsPrice.TabIndex = 6
        Me.txtInsPrice.Visible = False
        '
        'rbInsPercent
        '
        Me.rbInsPercent.AutoSize = True
        Me.rbInsPercent.Location = New System.Drawing.Point(18, 21)
        Me.rbInsPercent.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbInsPercent.Name = "rbInsPercent"
        Me.rbInsPercent.Size = New System.Drawing.Size(84, 17)
        Me.rbInsPercent.TabIndex = 7
        Me.rbInsPercent.TabStop = True
        Me.rbInsPercent.Text = "% (Discount)"
        Me.rbInsPercent.UseVisualStyleBackColor = True
        '
        'rbInsPrice
        '
        Me.rbInsPrice.AutoSize = True
        Me.rbInsPrice.Location = New System.Drawing.Point(18, 2)
        Me.rbInsPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbInsPrice.Name = "rbInsPrice"
        Me.rbInsPrice.Size = New System.Drawing.Size(49, 17)
        Me.rbInsPrice.TabIndex = 5
        Me.rbInsPrice.TabStop = True
        Me.rbInsPrice.Text = "Price"
        Me.rbInsPrice.UseVisualStyleBackColor = True
        '
        'cmbIns
        '
        Me.cmbIns.BackColor = System.Drawing.Color.White
        Me.cmbIns.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIns.Enabled = False
        Me.cmbIns.FormattingEnabled = True
        Me.cmbIns.Location = New System.Drawing.Point(135, 20)
        Me.cmbIns.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbIns.Name = "cmbIns"
        Me.cmbIns.Size = New System.Drawing.Size(155, 21)
        Me.cmbIns.TabIndex = 4
        '
        'cbInsPrice
        '
        Me.cbInsPrice.AutoSize = True
        Me.cbInsPrice.ForeColor = System.Drawing.Color.Navy
        Me.cbInsPrice.Location = New System.Drawing.Point(5, 19)
        Me.cbInsPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbInsPrice.Name = "cbInsPrice"
        Me.cbInsPrice.Size = New System.Drawing.Size(100, 17)
        Me.cbInsPrice.TabIndex = 3
        Me.cbInsPrice.Text = "Insurance Price"
        Me.cbInsPrice.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmbGroups)
        Me.GroupBox4.Controls.Add(Me.PanelGroup)
        Me.GroupBox4.Controls.Add(Me.cbGroupsAll)
        Me.GroupBox4.Controls.Add(Me.cbGroups)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox4.Location = New System.Drawing.Point(47, 417)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox4.Size = New System.Drawing.Size(110, 57)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Visible = False
        '
        'cmbGroups
        '
        Me.cmbGroups.BackColor = System.Drawing.Color.White
        Me.cmbGroups.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroups.Enabled = False
        Me.cmbGroups.FormattingEnabled = True
        Me.cmbGroups.Location = New System.Drawing.Point(133, 19)
        Me.cmbGroups.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbGroups.Name = "cmbGroups"
        Me.cmbGroups.Size = New System.Drawing.Size(156, 21)
        Me.cmbGroups.TabIndex = 11
        '
        'PanelGroup
        '
        Me.PanelGroup.Controls.Add(Me.txtGroPrice)
        Me.PanelGroup.Controls.Add(Me.txtGroPercent)
        Me.PanelGroup.Controls.Add(Me.rbGroPercent)
        Me.PanelGroup.Controls.Add(Me.rbGroPrice)
        Me.PanelGroup.Enabled = False
        Me.PanelGroup.Location = New System.Drawing.Point(294, 8)
        Me.PanelGroup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelGroup.Name = "PanelGroup"
        Me.PanelGroup.Size = New System.Drawing.Size(206, 45)
        Me.PanelGroup.TabIndex = 12
        Me.PanelGroup.TabStop = True
        '
        'txtGroPrice
        '
        Me.txtGroPrice.BackColor = System.Drawing.Color.White
        Me.txtGroPrice.Enabled = False
        Me.txtGroPrice.Location = New System.Drawing.Point(135, 2)
        Me.txtGroPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtGroPrice.MaxLength = 50
        Me.txtGroPrice.Name = "txtGroPrice"
        Me.txtGroPrice.Size = New System.Drawing.Size(52, 20)
        Me.txtGroPrice.TabIndex = 13
        Me.txtGroPrice.Visible = False
        '
        'txtGroPercent
        '
        Me.txtGroPercent.BackColor = System.Drawing.Color.White
        Me.txtGroPercent.Enabled = False
        Me.txtGroPercent.Location = New System.Drawing.Point(135, 22)
        Me.txtGroPercent.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtGroPercent.MaxLength = 50
        Me.txtGroPercent.Name = "txtGroPercent"
        Me.txtGroPercent.Size = New System.Drawing.Size(52, 20)
        Me.txtGroPercent.TabIndex = 15
        Me.txtGroPercent.Visible = False
        '
        'rbGroPercent
        '
        Me.rbGroPercent.AutoSize = True
        Me.rbGroPercent.Location = New System.Drawing.Point(17, 22)
        Me.rbGroPercent.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbGroPercent.Name = "rbGroPercent"
        Me.rbGroPercent.Size = New System.Drawing.Size(84, 17)
        Me.rbGroPercent.TabIndex = 14
        Me.rbGroPercent.TabStop = True
        Me.rbGroPercent.Text = "% (Discount)"
        Me.rbGroPercent.UseVisualStyleBackColor = True
        '
        'rbGroPrice
        '
        Me.rbGroPrice.AutoSize = True
        Me.rbGroPrice.Location = New System.Drawing.Point(17, 1)
        Me.rbGroPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbGroPrice.Name = "rbGroPrice"
        Me.rbGroPrice.Size = New System.Drawing.Size(49, 17)
        Me.rbGroPrice.TabIndex = 12
        Me.rbGroPrice.TabStop = True
        Me.rbGroPrice.Text = "Price"
        Me.rbGroPrice.UseVisualStyleBackColor = True
        '
        'cbGroupsAll
        '
        Me.cbGroupsAll.AutoSize = True
        Me.cbGroupsAll.Enabled = False
        Me.cbGroupsAll.Location = New System.Drawing.Point(509, 20)
        Me.cbGroupsAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbGroupsAll.Name = "cbGroupsAll"
        Me.cbGroupsAll.Size = New System.Drawing.Size(78, 17)
        Me.cbGroupsAll.TabIndex = 16
        Me.cbGroupsAll.Text = "Apply to All"
        Me.cbGroupsAll.UseVisualStyleBackColor = True
        '
        'cbGroups
        '
        Me.cbGroups.AutoSize = True
        Me.cbGroups.Location = New System.Drawing.Point(5, 20)
        Me.cbGroups.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbGroups.Name = "cbGroups"
        Me.cbGroups.Size = New System.Drawing.Size(70, 17)
        Me.cbGroups.TabIndex = 10
        Me.cbGroups.Text = "Providers"
        Me.cbGroups.UseVisualStyleBackColor = True
        '
        'cmbSeGroups
        '
        Me.cmbSeGroups.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeGroups.FormattingEnabled = True
        Me.cmbSeGroups.Location = New System.Drawing.Point(132, 391)
        Me.cmbSeGroups.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeGroups.Name = "cmbSeGroups"
        Me.cmbSeGroups.Size = New System.Drawing.Size(175, 21)
        Me.cmbSeGroups.TabIndex = 34
        Me.cmbSeGroups.Visible = False
        '
        'GrpSearch
        '
        Me.GrpSearch.BackColor = System.Drawing.Color.DarkGray
        Me.GrpSearch.Controls.Add(Me.cmorder)
        Me.GrpSearch.Controls.Add(Me.Label25)
        Me.GrpSearch.Controls.Add(Me.cmbse)
        Me.GrpSearch.Controls.Add(Me.Label19)
        Me.GrpSearch.Controls.Add(Me.CbSeService)
        Me.GrpSearch.Controls.Add(Me.Label4)
        Me.GrpSearch.Controls.Add(Me.cmbSeSpeciality)
        Me.GrpSearch.Controls.Add(Me.Label5)
        Me.GrpSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpSearch.ForeColor = System.Drawing.Color.Navy
        Me.GrpSearch.Location = New System.Drawing.Point(5, 213)
        Me.GrpSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpSearch.Name = "GrpSearch"
        Me.GrpSearch.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpSearch.Size = New System.Drawing.Size(573, 98)
        Me.GrpSearch.TabIndex = 30
        Me.GrpSearch.TabStop = False
        Me.GrpSearch.Text = "Search:"
        '
        'cmorder
        '
        Me.cmorder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmorder.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmorder.FormattingEnabled = True
        Me.cmorder.Location = New System.Drawing.Point(93, 65)
        Me.cmorder.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmorder.Name = "cmorder"
        Me.cmorder.Size = New System.Drawing.Size(150, 21)
        Me.cmorder.TabIndex = 36
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(10, 67)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 13)
        Me.Label25.TabIndex = 35
        Me.Label25.Text = "Order Type"
        '
        'cmbse
        '
        Me.cmbse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbse.FormattingEnabled = True
        Me.cmbse.Items.AddRange(New Object() {"None", "Service", "Department"})
        Me.cmbse.Location = New System.Drawing.Point(404, 64)
        Me.cmbse.Name = "cmbse"
        Me.cmbse.Size = New System.Drawing.Size(151, 21)
        Me.cmbse.TabIndex = 32
        Me.cmbse.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(328, 67)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(63, 13)
        Me.Label19.TabIndex = 34
        Me.Label19.Text = "Group By "
        Me.Label19.Visible = False
        '
        'CbSeService
        '
        Me.CbSeService.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CbSeService.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CbSeService.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbSeService.FormattingEnabled = True
        Me.CbSeService.Location = New System.Drawing.Point(90, 27)
        Me.CbSeService.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CbSeService.Name = "CbSeService"
        Me.CbSeService.Size = New System.Drawing.Size(151, 21)
        Me.CbSeService.TabIndex = 30
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(45, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Menu"
        '
        'cmbSeSpeciality
        '
        Me.cmbSeSpeciality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeSpeciality.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSeSpeciality.FormattingEnabled = True
        Me.cmbSeSpeciality.Location = New System.Drawing.Point(404, 27)
        Me.cmbSeSpeciality.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeSpeciality.Name = "cmbSeSpeciality"
        Me.cmbSeSpeciality.Size = New System.Drawing.Size(150, 21)
        Me.cmbSeSpeciality.TabIndex = 31
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(341, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Ctegory"
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.Color.Navy
        Me.cmdPrint.Location = New System.Drawing.Point(316, 316)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(75, 23)
        Me.cmdPrint.TabIndex = 36
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdSearch
        '
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.ForeColor = System.Drawing.Color.Navy
        Me.cmdSearch.Location = New System.Drawing.Point(232, 316)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(75, 23)
        Me.cmdSearch.TabIndex = 35
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'gridTreatment
        '
        Me.gridTreatment.AllowUserToAddRows = False
        Me.gridTreatment.AllowUserToDeleteRows = False
        Me.gridTreatment.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.gridTreatment.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridTreatment.Location = New System.Drawing.Point(5, 343)
        Me.gridTreatment.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gridTreatment.MultiSelect = False
        Me.gridTreatment.Name = "gridTreatment"
        Me.gridTreatment.ReadOnly = True
        Me.gridTreatment.RowTemplate.Height = 26
        Me.gridTreatment.Size = New System.Drawing.Size(573, 147)
        Me.gridTreatment.TabIndex = 38
        '
        'errProviderCat
        '
        Me.errProviderCat.ContainerControl = Me
        '
        'frmTreatment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 496)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.gridTreatment)
        Me.Controls.Add(Me.GrpSearch)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmbSeIns)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmbSeGroups)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cbTax2)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.Name = "frmTreatment"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Menu"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.PanelIns.ResumeLayout(False)
        Me.PanelIns.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.PanelGroup.ResumeLayout(False)
        Me.PanelGroup.PerformLayout()
        Me.GrpSearch.ResumeLayout(False)
        Me.GrpSearch.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridTreatment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.errProviderCat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
