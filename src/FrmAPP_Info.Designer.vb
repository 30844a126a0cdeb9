<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAPP_Info
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Me.PnlCustomer = New System.Windows.Forms.Panel()
        Me.GrdCustomer = New System.Windows.Forms.DataGridView()
        Me.picExit = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbrec = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtCustomer = New System.Windows.Forms.TextBox()
        Me.ChkPerson = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtMobile = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmbType = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtSeates = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmbZone = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CmbTable = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CmbFrom = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CmbTo = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CmbStatus = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtNotes = New System.Windows.Forms.TextBox()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.CmdFollow = New System.Windows.Forms.Button()
        Me.CmdInvoice = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.ErrProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.PnlCustomer.SuspendLayout()
        CType(Me.GrdCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlCustomer
        '
        Me.PnlCustomer.Controls.Add(Me.GrdCustomer)
        Me.PnlCustomer.Controls.Add(Me.picExit)
        Me.PnlCustomer.Controls.Add(Me.Label11)
        Me.PnlCustomer.Controls.Add(Me.cmbrec)
        Me.PnlCustomer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlCustomer.Location = New System.Drawing.Point(90, 34)
        Me.PnlCustomer.Name = "PnlCustomer"
        Me.PnlCustomer.Size = New System.Drawing.Size(232, 108)
        Me.PnlCustomer.TabIndex = 0
        Me.PnlCustomer.Visible = False
        '
        'GrdCustomer
        '
        Me.GrdCustomer.AllowUserToAddRows = False
        Me.GrdCustomer.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GrdCustomer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdCustomer.Location = New System.Drawing.Point(4, 4)
        Me.GrdCustomer.Name = "GrdCustomer"
        Me.GrdCustomer.ReadOnly = True
        Me.GrdCustomer.RowHeadersWidth = 35
        Me.GrdCustomer.RowTemplate.Height = 20
        Me.GrdCustomer.Size = New System.Drawing.Size(204, 73)
        Me.GrdCustomer.TabIndex = 0
        '
        'picExit
        '
        Me.picExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picExit.Image = My.Resources.Resources.close
        Me.picExit.Location = New System.Drawing.Point(210, 4)
        Me.picExit.Name = "picExit"
        Me.picExit.Size = New System.Drawing.Size(19, 20)
        Me.picExit.TabIndex = 1
        Me.picExit.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Options"
        '
        'cmbrec
        '
        Me.cmbrec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbrec.FormattingEnabled = True
        Me.cmbrec.Items.AddRange(New Object() {"All   Records", "10   Record", "20   Record", "100 Record", "500 Record"})
        Me.cmbrec.Location = New System.Drawing.Point(58, 81)
        Me.cmbrec.Name = "cmbrec"
        Me.cmbrec.Size = New System.Drawing.Size(88, 21)
        Me.cmbrec.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Customer"
        '
        'TxtCustomer
        '
        Me.TxtCustomer.Location = New System.Drawing.Point(90, 12)
        Me.TxtCustomer.Name = "TxtCustomer"
        Me.TxtCustomer.Size = New System.Drawing.Size(220, 20)
        Me.TxtCustomer.TabIndex = 2
        '
        'ChkPerson
        '
        Me.ChkPerson.AutoSize = True
        Me.ChkPerson.Checked = True
        Me.ChkPerson.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPerson.Location = New System.Drawing.Point(320, 14)
        Me.ChkPerson.Name = "ChkPerson"
        Me.ChkPerson.Size = New System.Drawing.Size(59, 17)
        Me.ChkPerson.TabIndex = 3
        Me.ChkPerson.Text = "Person"
        Me.ChkPerson.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Mobile"
        '
        'TxtMobile
        '
        Me.TxtMobile.Location = New System.Drawing.Point(90, 38)
        Me.TxtMobile.Name = "TxtMobile"
        Me.TxtMobile.Size = New System.Drawing.Size(220, 20)
        Me.TxtMobile.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Type"
        '
        'CmbType
        '
        Me.CmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbType.FormattingEnabled = True
        Me.CmbType.Items.AddRange(New Object() {"-Select-", "Smoking", "None Smoking"})
        Me.CmbType.Location = New System.Drawing.Point(90, 64)
        Me.CmbType.Name = "CmbType"
        Me.CmbType.Size = New System.Drawing.Size(130, 21)
        Me.CmbType.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(230, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Seats"
        '
        'TxtSeates
        '
        Me.TxtSeates.Location = New System.Drawing.Point(290, 64)
        Me.TxtSeates.Name = "TxtSeates"
        Me.TxtSeates.ReadOnly = True
        Me.TxtSeates.Size = New System.Drawing.Size(60, 20)
        Me.TxtSeates.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 94)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Zone"
        '
        'CmbZone
        '
        Me.CmbZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbZone.FormattingEnabled = True
        Me.CmbZone.Location = New System.Drawing.Point(90, 91)
        Me.CmbZone.Name = "CmbZone"
        Me.CmbZone.Size = New System.Drawing.Size(130, 21)
        Me.CmbZone.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(230, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Table"
        '
        'CmbTable
        '
        Me.CmbTable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTable.FormattingEnabled = True
        Me.CmbTable.Location = New System.Drawing.Point(290, 91)
        Me.CmbTable.Name = "CmbTable"
        Me.CmbTable.Size = New System.Drawing.Size(130, 21)
        Me.CmbTable.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 121)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "From"
        '
        'CmbFrom
        '
        Me.CmbFrom.FormattingEnabled = True
        Me.CmbFrom.Location = New System.Drawing.Point(90, 118)
        Me.CmbFrom.Name = "CmbFrom"
        Me.CmbFrom.Size = New System.Drawing.Size(80, 21)
        Me.CmbFrom.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(230, 121)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "To"
        '
        'CmbTo
        '
        Me.CmbTo.FormattingEnabled = True
        Me.CmbTo.Location = New System.Drawing.Point(290, 118)
        Me.CmbTo.Name = "CmbTo"
        Me.CmbTo.Size = New System.Drawing.Size(80, 21)
        Me.CmbTo.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 148)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Status"
        '
        'CmbStatus
        '
        Me.CmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStatus.FormattingEnabled = True
        Me.CmbStatus.Location = New System.Drawing.Point(90, 145)
        Me.CmbStatus.Name = "CmbStatus"
        Me.CmbStatus.Size = New System.Drawing.Size(130, 21)
        Me.CmbStatus.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 175)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Notes"
        '
        'TxtNotes
        '
        Me.TxtNotes.Location = New System.Drawing.Point(90, 172)
        Me.TxtNotes.Multiline = True
        Me.TxtNotes.Name = "TxtNotes"
        Me.TxtNotes.Size = New System.Drawing.Size(330, 60)
        Me.TxtNotes.TabIndex = 21
        '
        'cmdSave
        '
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(12, 250)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(78, 27)
        Me.cmdSave.TabIndex = 22
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'cmdEdit
        '
        Me.cmdEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdEdit.Enabled = False
        Me.cmdEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.Location = New System.Drawing.Point(96, 250)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(78, 27)
        Me.cmdEdit.TabIndex = 23
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = False
        '
        'CmdFollow
        '
        Me.CmdFollow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdFollow.Enabled = False
        Me.CmdFollow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdFollow.Location = New System.Drawing.Point(180, 250)
        Me.CmdFollow.Name = "CmdFollow"
        Me.CmdFollow.Size = New System.Drawing.Size(78, 27)
        Me.CmdFollow.TabIndex = 24
        Me.CmdFollow.Text = "Follow Up"
        Me.CmdFollow.UseVisualStyleBackColor = False
        '
        'CmdInvoice
        '
        Me.CmdInvoice.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdInvoice.Enabled = False
        Me.CmdInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdInvoice.Location = New System.Drawing.Point(264, 250)
        Me.CmdInvoice.Name = "CmdInvoice"
        Me.CmdInvoice.Size = New System.Drawing.Size(78, 27)
        Me.CmdInvoice.TabIndex = 25
        Me.CmdInvoice.Text = "Invoice"
        Me.CmdInvoice.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(348, 250)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(78, 27)
        Me.cmdClose.TabIndex = 26
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'ErrProvider
        '
        Me.ErrProvider.ContainerControl = Me
        '
        'FrmAPP_Info
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(436, 290)
        Me.Controls.Add(Me.PnlCustomer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtCustomer)
        Me.Controls.Add(Me.ChkPerson)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtMobile)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CmbType)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TxtSeates)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CmbZone)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CmbTable)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CmbFrom)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CmbTo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CmbStatus)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TxtNotes)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.CmdFollow)
        Me.Controls.Add(Me.CmdInvoice)
        Me.Controls.Add(Me.cmdClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FrmAPP_Info"
        Me.Text = "Booking"
        Me.PnlCustomer.ResumeLayout(False)
        Me.PnlCustomer.PerformLayout()
        CType(Me.GrdCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PnlCustomer As System.Windows.Forms.Panel
    Friend WithEvents GrdCustomer As System.Windows.Forms.DataGridView
    Friend WithEvents picExit As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbrec As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtCustomer As System.Windows.Forms.TextBox
    Friend WithEvents ChkPerson As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtMobile As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmbType As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtSeates As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbZone As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmbTable As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CmbFrom As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmbTo As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtNotes As System.Windows.Forms.TextBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents CmdFollow As System.Windows.Forms.Button
    Friend WithEvents CmdInvoice As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents ErrProvider As System.Windows.Forms.ErrorProvider
End Class
