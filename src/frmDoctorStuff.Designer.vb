<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDoctorStuff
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
        Me.pAdd = New System.Windows.Forms.Panel
        Me.nCurr = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.panse_Doc = New System.Windows.Forms.Panel
        Me.picExit = New System.Windows.Forms.PictureBox
        Me.gridse_Doc = New System.Windows.Forms.DataGridView
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbTitle = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtFirstname = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtLastName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtDegree = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbDesignation = New System.Windows.Forms.ComboBox
        Me.PicAddNew = New System.Windows.Forms.PictureBox
        Me.PicDelete = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.TXTEmail = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmbAppontment = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.CmbWSDay = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.dtpStartTime = New System.Windows.Forms.DateTimePicker
        Me.Label12 = New System.Windows.Forms.Label
        Me.dtpClosingTime = New System.Windows.Forms.DateTimePicker
        Me.Label13 = New System.Windows.Forms.Label
        Me.CmbFrom = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.CmbTo = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.clbWeekdayOff = New System.Windows.Forms.CheckedListBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.clbZone = New System.Windows.Forms.CheckedListBox
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdEdit = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtNameSearch = New System.Windows.Forms.TextBox
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.gridDoctorStuff = New System.Windows.Forms.DataGridView
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtname = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Dtpickerfrom = New System.Windows.Forms.DateTimePicker
        Me.Label20 = New System.Windows.Forms.Label
        Me.Dtpickerto = New System.Windows.Forms.DateTimePicker
        Me.RDNormal = New System.Windows.Forms.RadioButton
        Me.RDMonth = New System.Windows.Forms.RadioButton
        Me.RDYear = New System.Windows.Forms.RadioButton
        Me.Label21 = New System.Windows.Forms.Label
        Me.clbDoctors = New System.Windows.Forms.CheckedListBox
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button25 = New System.Windows.Forms.Button
        Me.GrdHolidays = New System.Windows.Forms.DataGridView
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.pAdd.SuspendLayout()
        Me.panse_Doc.SuspendLayout()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridse_Doc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAddNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridDoctorStuff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdHolidays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pAdd
        '
        Me.pAdd.Controls.Add(Me.nCurr)
        Me.pAdd.Controls.Add(Me.Label28)
        Me.pAdd.Controls.Add(Me.cmdAdd)
        Me.pAdd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAdd.Location = New System.Drawing.Point(100, 143)
        Me.pAdd.Name = "pAdd"
        Me.pAdd.Size = New System.Drawing.Size(250, 56)
        Me.pAdd.TabIndex = 0
        Me.pAdd.Visible = False
        '
        'nCurr
        '
        Me.nCurr.Location = New System.Drawing.Point(5, 5)
        Me.nCurr.Name = "nCurr"
        Me.nCurr.Size = New System.Drawing.Size(200, 20)
        Me.nCurr.TabIndex = 0
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(220, 8)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(20, 13)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "X"
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(5, 28)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(75, 23)
        Me.cmdAdd.TabIndex = 2
        Me.cmdAdd.Text = "Add"
        '
        'panse_Doc
        '
        Me.panse_Doc.Controls.Add(Me.picExit)
        Me.panse_Doc.Controls.Add(Me.gridse_Doc)
        Me.panse_Doc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panse_Doc.Location = New System.Drawing.Point(570, 256)
        Me.panse_Doc.Name = "panse_Doc"
        Me.panse_Doc.Size = New System.Drawing.Size(300, 150)
        Me.panse_Doc.TabIndex = 1
        Me.panse_Doc.Visible = False
        '
        'picExit
        '
        Me.picExit.Image = Global.RestaurantGate.My.Resources.Resources.close
        Me.picExit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picExit.Location = New System.Drawing.Point(278, 0)
        Me.picExit.Name = "picExit"
        Me.picExit.Size = New System.Drawing.Size(20, 20)
        Me.picExit.TabIndex = 0
        '
        'gridse_Doc
        '
        Me.gridse_Doc.AllowUserToAddRows = False
        Me.gridse_Doc.ReadOnly = True
        Me.gridse_Doc.Location = New System.Drawing.Point(0, 20)
        Me.gridse_Doc.Name = "gridse_Doc"
        Me.gridse_Doc.Size = New System.Drawing.Size(298, 128)
        Me.gridse_Doc.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Title"
        '
        'cmbTitle
        '
        Me.cmbTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTitle.Location = New System.Drawing.Point(100, 12)
        Me.cmbTitle.Name = "cmbTitle"
        Me.cmbTitle.Size = New System.Drawing.Size(200, 21)
        Me.cmbTitle.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "First Name"
        '
        'txtFirstname
        '
        Me.txtFirstname.Location = New System.Drawing.Point(100, 39)
        Me.txtFirstname.Name = "txtFirstname"
        Me.txtFirstname.Size = New System.Drawing.Size(200, 20)
        Me.txtFirstname.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Last Name"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(100, 66)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(200, 20)
        Me.txtLastName.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Degree"
        '
        'txtDegree
        '
        Me.txtDegree.Location = New System.Drawing.Point(100, 93)
        Me.txtDegree.Name = "txtDegree"
        Me.txtDegree.Size = New System.Drawing.Size(200, 20)
        Me.txtDegree.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Designation"
        '
        'cmbDesignation
        '
        Me.cmbDesignation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDesignation.Location = New System.Drawing.Point(100, 120)
        Me.cmbDesignation.Name = "cmbDesignation"
        Me.cmbDesignation.Size = New System.Drawing.Size(200, 21)
        Me.cmbDesignation.TabIndex = 11
        '
        'PicAddNew
        '
        Me.PicAddNew.Image = Global.RestaurantGate.My.Resources.Resources.addnew
        Me.PicAddNew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicAddNew.Location = New System.Drawing.Point(305, 120)
        Me.PicAddNew.Name = "PicAddNew"
        Me.PicAddNew.Size = New System.Drawing.Size(20, 20)
        Me.PicAddNew.TabIndex = 12
        '
        'PicDelete
        '
        Me.PicDelete.Image = Global.RestaurantGate.My.Resources.Resources.delete1
        Me.PicDelete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicDelete.Location = New System.Drawing.Point(330, 120)
        Me.PicDelete.Name = "PicDelete"
        Me.PicDelete.Size = New System.Drawing.Size(20, 20)
        Me.PicDelete.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "SSN"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(100, 147)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(200, 20)
        Me.TextBox1.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 177)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Joining Date"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(100, 174)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(200, 20)
        Me.DateTimePicker1.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 204)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Email"
        '
        'TXTEmail
        '
        Me.TXTEmail.Location = New System.Drawing.Point(100, 201)
        Me.TXTEmail.Name = "TXTEmail"
        Me.TXTEmail.Size = New System.Drawing.Size(200, 20)
        Me.TXTEmail.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(370, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 13)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Appointment"
        '
        'cmbAppontment
        '
        Me.cmbAppontment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAppontment.Items.AddRange(New Object() {"10", "15", "20", "30", "60"})
        Me.cmbAppontment.Location = New System.Drawing.Point(460, 12)
        Me.cmbAppontment.Name = "cmbAppontment"
        Me.cmbAppontment.Size = New System.Drawing.Size(120, 21)
        Me.cmbAppontment.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(370, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 13)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Week Starts"
        '
        'CmbWSDay
        '
        Me.CmbWSDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbWSDay.Items.AddRange(New Object() {"-Select-", "Saturday", "Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday"})
        Me.CmbWSDay.Location = New System.Drawing.Point(460, 39)
        Me.CmbWSDay.Name = "CmbWSDay"
        Me.CmbWSDay.Size = New System.Drawing.Size(120, 21)
        Me.CmbWSDay.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(370, 69)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(85, 13)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Start Time"
        '
        'dtpStartTime
        '
        Me.dtpStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpStartTime.ShowUpDown = True
        Me.dtpStartTime.Location = New System.Drawing.Point(460, 66)
        Me.dtpStartTime.Name = "dtpStartTime"
        Me.dtpStartTime.Size = New System.Drawing.Size(120, 20)
        Me.dtpStartTime.TabIndex = 25
        Me.dtpStartTime.Value = New Date(2000, 1, 1, 9, 0, 0, 0)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(370, 96)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 13)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Closing Time"
        '
        'dtpClosingTime
        '
        Me.dtpClosingTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpClosingTime.ShowUpDown = True
        Me.dtpClosingTime.Location = New System.Drawing.Point(460, 93)
        Me.dtpClosingTime.Name = "dtpClosingTime"
        Me.dtpClosingTime.Size = New System.Drawing.Size(120, 20)
        Me.dtpClosingTime.TabIndex = 27
        Me.dtpClosingTime.Value = New Date(2000, 1, 1, 17, 0, 0, 0)
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(370, 123)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 13)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "From"
        '
        'CmbFrom
        '
        Me.CmbFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFrom.Location = New System.Drawing.Point(460, 120)
        Me.CmbFrom.Name = "CmbFrom"
        Me.CmbFrom.Size = New System.Drawing.Size(120, 21)
        Me.CmbFrom.TabIndex = 29
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(370, 150)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 13)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "To"
        '
        'CmbTo
        '
        Me.CmbTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTo.Location = New System.Drawing.Point(460, 147)
        Me.CmbTo.Name = "CmbTo"
        Me.CmbTo.Size = New System.Drawing.Size(120, 21)
        Me.CmbTo.TabIndex = 31
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(640, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(85, 13)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Day Off"
        '
        'clbWeekdayOff
        '
        Me.clbWeekdayOff.Items.AddRange(New Object() {"Saturday", "Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday"})
        Me.clbWeekdayOff.Location = New System.Drawing.Point(640, 30)
        Me.clbWeekdayOff.Name = "clbWeekdayOff"
        Me.clbWeekdayOff.Size = New System.Drawing.Size(150, 109)
        Me.clbWeekdayOff.TabIndex = 33
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(810, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 13)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Zones"
        '
        'clbZone
        '
        Me.clbZone.Location = New System.Drawing.Point(810, 30)
        Me.clbZone.Name = "clbZone"
        Me.clbZone.Size = New System.Drawing.Size(150, 109)
        Me.clbZone.TabIndex = 35
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(12, 232)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.TabIndex = 36
        Me.cmdSave.Text = "Save"
        '
        'cmdEdit
        '
        Me.cmdEdit.Location = New System.Drawing.Point(93, 232)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(75, 23)
        Me.cmdEdit.TabIndex = 37
        Me.cmdEdit.Text = "Edit"
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(174, 232)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(75, 23)
        Me.cmdDelete.TabIndex = 38
        Me.cmdDelete.Text = "Delete"
        '
        'cmdClear
        '
        Me.cmdClear.Location = New System.Drawing.Point(255, 232)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(75, 23)
        Me.cmdClear.TabIndex = 39
        Me.cmdClear.Text = "Clear"
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(336, 232)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(75, 23)
        Me.cmdPrint.TabIndex = 40
        Me.cmdPrint.Text = "Print"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(417, 232)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 41
        Me.cmdClose.Text = "Close"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(520, 235)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 13)
        Me.Label17.TabIndex = 42
        Me.Label17.Text = "Search"
        '
        'txtNameSearch
        '
        Me.txtNameSearch.Location = New System.Drawing.Point(570, 234)
        Me.txtNameSearch.Name = "txtNameSearch"
        Me.txtNameSearch.Size = New System.Drawing.Size(200, 20)
        Me.txtNameSearch.TabIndex = 43
        '
        'cmdSearch
        '
        Me.cmdSearch.Location = New System.Drawing.Point(776, 232)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(75, 23)
        Me.cmdSearch.TabIndex = 44
        Me.cmdSearch.Text = "Search"
        '
        'gridDoctorStuff
        '
        Me.gridDoctorStuff.AllowUserToAddRows = False
        Me.gridDoctorStuff.ReadOnly = True
        Me.gridDoctorStuff.Location = New System.Drawing.Point(12, 262)
        Me.gridDoctorStuff.Name = "gridDoctorStuff"
        Me.gridDoctorStuff.Size = New System.Drawing.Size(956, 170)
        Me.gridDoctorStuff.TabIndex = 45
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(12, 448)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(85, 13)
        Me.Label18.TabIndex = 46
        Me.Label18.Text = "Holiday"
        '
        'txtname
        '
        Me.txtname.Location = New System.Drawing.Point(100, 445)
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(200, 20)
        Me.txtname.TabIndex = 47
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(12, 475)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 13)
        Me.Label19.TabIndex = 48
        Me.Label19.Text = "From"
        '
        'Dtpickerfrom
        '
        Me.Dtpickerfrom.Location = New System.Drawing.Point(100, 472)
        Me.Dtpickerfrom.Name = "Dtpickerfrom"
        Me.Dtpickerfrom.Size = New System.Drawing.Size(200, 20)
        Me.Dtpickerfrom.TabIndex = 49
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(12, 502)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(85, 13)
        Me.Label20.TabIndex = 50
        Me.Label20.Text = "To"
        '
        'Dtpickerto
        '
        Me.Dtpickerto.Location = New System.Drawing.Point(100, 499)
        Me.Dtpickerto.Name = "Dtpickerto"
        Me.Dtpickerto.Size = New System.Drawing.Size(200, 20)
        Me.Dtpickerto.TabIndex = 51
        '
        'RDNormal
        '
        Me.RDNormal.Location = New System.Drawing.Point(100, 526)
        Me.RDNormal.Name = "RDNormal"
        Me.RDNormal.Size = New System.Drawing.Size(65, 17)
        Me.RDNormal.TabIndex = 52
        Me.RDNormal.Text = "Once"
        '
        'RDMonth
        '
        Me.RDMonth.Location = New System.Drawing.Point(170, 526)
        Me.RDMonth.Name = "RDMonth"
        Me.RDMonth.Size = New System.Drawing.Size(75, 17)
        Me.RDMonth.TabIndex = 53
        Me.RDMonth.Text = "Monthly"
        '
        'RDYear
        '
        Me.RDYear.Location = New System.Drawing.Point(250, 526)
        Me.RDYear.Name = "RDYear"
        Me.RDYear.Size = New System.Drawing.Size(70, 17)
        Me.RDYear.TabIndex = 54
        Me.RDYear.Text = "Yearly"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(330, 448)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 13)
        Me.Label21.TabIndex = 55
        Me.Label21.Text = "Apply To"
        '
        'clbDoctors
        '
        Me.clbDoctors.Location = New System.Drawing.Point(400, 445)
        Me.clbDoctors.Name = "clbDoctors"
        Me.clbDoctors.Size = New System.Drawing.Size(150, 109)
        Me.clbDoctors.TabIndex = 56
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(12, 562)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(75, 23)
        Me.Button23.TabIndex = 57
        Me.Button23.Text = "Add"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(93, 562)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(75, 23)
        Me.Button24.TabIndex = 58
        Me.Button24.Text = "Update"
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(174, 562)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(75, 23)
        Me.Button22.TabIndex = 59
        Me.Button22.Text = "Delete"
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(255, 562)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(75, 23)
        Me.Button25.TabIndex = 60
        Me.Button25.Text = "Clear"
        '
        'GrdHolidays
        '
        Me.GrdHolidays.AllowUserToAddRows = False
        Me.GrdHolidays.ReadOnly = True
        Me.GrdHolidays.Location = New System.Drawing.Point(570, 445)
        Me.GrdHolidays.Name = "GrdHolidays"
        Me.GrdHolidays.Size = New System.Drawing.Size(398, 140)
        Me.GrdHolidays.TabIndex = 61
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'frmDoctorStuff
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(980, 597)
        Me.Controls.Add(Me.pAdd)
        Me.Controls.Add(Me.panse_Doc)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbTitle)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtFirstname)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtDegree)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbDesignation)
        Me.Controls.Add(Me.PicAddNew)
        Me.Controls.Add(Me.PicDelete)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TXTEmail)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmbAppontment)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CmbWSDay)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.dtpStartTime)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.dtpClosingTime)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.CmbFrom)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.CmbTo)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.clbWeekdayOff)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.clbZone)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtNameSearch)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.gridDoctorStuff)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtname)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Dtpickerfrom)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Dtpickerto)
        Me.Controls.Add(Me.RDNormal)
        Me.Controls.Add(Me.RDMonth)
        Me.Controls.Add(Me.RDYear)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.clbDoctors)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.GrdHolidays)
        Me.Name = "frmDoctorStuff"
        Me.Text = "Employees"
        Me.pAdd.ResumeLayout(False)
        Me.pAdd.PerformLayout()
        Me.panse_Doc.ResumeLayout(False)
        Me.panse_Doc.PerformLayout()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridse_Doc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAddNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridDoctorStuff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdHolidays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PicAddNew As System.Windows.Forms.PictureBox
    Friend WithEvents PicDelete As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
End Class
