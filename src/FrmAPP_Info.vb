Public Class FrmAPP_Info
    ' What the board hands over: the booking (0 for a new one), its customer (0 for one typed in),
    ' the zone's employees, the booked times, and whether the slot holds a booking.
    Public AppID As Integer
    Public CustomerID As Integer
    Public EmployeesIDS As String = ""
    Public TXTFORM, TXTTO As String
    Public ISEDIT As Boolean

    Private Sub FrmAPP_Info_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmLoad(Me)
        cmdSave.BackColor = colors.cmd_save
        cmdEdit.BackColor = colors.cmd_edit
        cmdClose.BackColor = colors.cmd_close
        LoadCombo(CmbZone, "Zones", "Select Zone_Id as code,Zone_Name as name from Zones", "-Select-", 0)
        LoadCombo(CmbStatus, "App_Status", "Select StatusId as code,Status as name from App_Status order by StatusId")
        cmbrec.SelectedIndex = 1
    End Sub

    ' The board shows this same form for every slot it opens and fills it afterwards, so each
    ' showing starts as a new booking.
    Public Shadows Sub Show()
        MyBase.Show()
        AppID = 0
        ISEDIT = False
        TXTFORM = ""
        TXTTO = ""
        TxtCustomer.Text = ""
        TxtMobile.Text = ""
        ChkPerson.Checked = True
        CmbType.SelectedIndex = 0
        CmbZone.SelectedIndex = 0
        TxtSeates.Text = ""
        CmbFrom.Text = ""
        CmbTo.Text = ""
        CmbStatus.SelectedIndex = 0
        TxtNotes.Text = ""
        PnlCustomer.Visible = False
        ErrProvider.Clear()
        cmdSave.Enabled = True
        FormValidate(Me)
        cmdEdit.Enabled = False
        CmdFollow.Enabled = False
        CmdInvoice.Enabled = False
    End Sub

    Private Sub CmbZone_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbZone.SelectedIndexChanged
        cmd.Parameters.AddWithValue("@Zone_Id", GetItemData(CmbZone, -1))
        LoadCombo(CmbTable, "Tables", "Select Table_Id as code,Table_Name as name from Tables where Zone_Id=?", "-Select-", 0)
        cmd.Parameters.Clear()
    End Sub

    ' A booking needs a customer.
    Private Function CheckBooking() As Boolean
        ErrProvider.Clear()
        If Not TextValidation(Me) Then Return False
        If Trim(TxtCustomer.Text) = "" Then
            ErrProvider.SetError(TxtCustomer, "Cannot leave this Field blank")
        Else
            Return True
        End If
        Return False
    End Function

    ' A customer typed in rather than picked is added as a person or a company with the next File
    ' number of Setup's mode; the trial keeps its limit of 10 customers.
    Private Function AddCustomer() As Boolean
        State()
        If MoSch.ISTrial Then
            cmd.CommandText = "Select Count(ID) from CustomerFile"
            If CInt(cmd.ExecuteScalar) >= 10 Then
                MsgBox("Only 10 Records  allowed in the trial version!", MsgBoxStyle.Information, Clinic)
                Return False
            End If
        End If
        Dim FileNo As String = Gfn_GenerateFileNo("CustomerFile", "File", Gd_Patient_File_No, Gs_Patient_File_Prefix)
        State()
        cmd.CommandText = "insert into CustomerFile(File," & IIf(ChkPerson.Checked, "Customer_Name", "Company_Name") & ",Mobile,PersonCompany,Date_Created,Address,Area,Sec,House,Floor,Apt,Notes) values(?,?,?,?,?,'','','','','','','')"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@File", FileNo)
        cmd.Parameters.AddWithValue("@Name", Trim(TxtCustomer.Text))
        cmd.Parameters.AddWithValue("@Mobile", Trim(TxtMobile.Text))
        cmd.Parameters.AddWithValue("@PersonCompany", CInt(IIf(ChkPerson.Checked, OwnerType_Enum.OwnerPerson, OwnerType_Enum.OwnerCompany)))
        cmd.Parameters.AddWithValue("@Date_Created", Date.Today)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        cmd.CommandText = "Select Max(ID) from CustomerFile"
        CustomerID = cmd.ExecuteScalar
        Return True
    End Function

    ' The values Save and Edit both write, in the order of their SQL.
    Private Sub AddBookingParameters()
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@app_status", GetItemData(CmbStatus, -1))
        cmd.Parameters.AddWithValue("@App_Zone_Id", GetItemData(CmbZone, -1))
        cmd.Parameters.AddWithValue("@App_Table_Id", GetItemData(CmbTable, -1))
        cmd.Parameters.AddWithValue("@app_CustomerID", CustomerID)
        cmd.Parameters.AddWithValue("@app_time_from", Format(CDate(CmbFrom.Text), "HH:mm"))
        cmd.Parameters.AddWithValue("@app_time_to", Format(CDate(CmbTo.Text), "HH:mm"))
        cmd.Parameters.AddWithValue("@Notes", TxtNotes.Text)
    End Sub

    ' A new booking on the board's date, made by the employee logged in.
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If Not CheckBooking() Then Exit Sub
        If CustomerID = 0 AndAlso Not AddCustomer() Then Exit Sub
        State()
        cmd.CommandText = "insert into appointments(app_status,App_Zone_Id,App_Table_Id,app_CustomerID,app_time_from,app_time_to,Notes,app_made_by,app_date_created,app_date_modified) values(?,?,?,?,?,?,?,?,?,?)"
        AddBookingParameters()
        cmd.Parameters.AddWithValue("@app_made_by", EmpId)
        cmd.Parameters.AddWithValue("@app_date_created", Date.Today)
        cmd.Parameters.AddWithValue("@app_date_modified", frmApp.DtPicker.Value.Date)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        MsgBox(msgSuccess, MsgBoxStyle.OkOnly, msgTitle)
        frmApp.LoadTime()
        Close()
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        If Not CheckBooking() Then Exit Sub
        If CustomerID = 0 AndAlso Not AddCustomer() Then Exit Sub
        State()
        cmd.CommandText = "update appointments set app_status=?,App_Zone_Id=?,App_Table_Id=?,app_CustomerID=?,app_time_from=?,app_time_to=?,Notes=? where appId=?"
        AddBookingParameters()
        cmd.Parameters.AddWithValue("@appId", AppID)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        MsgBox(msgEdited, MsgBoxStyle.OkOnly, msgTitle)
        frmApp.LoadTime()
        Close()
    End Sub

    ' Opens the follow-up calls with this customer set, as a pick from that screen's own search sets it.
    Private Sub CmdFollow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdFollow.Click
        frmfollowupcall.MdiParent = Main
        frmfollowupcall.Show()
        frmfollowupcall.TxtCustomer.Text = TxtCustomer.Text
        frmfollowupcall.PnlCustomer.Visible = False
        frmfollowupcall.SetCustomer(CustomerID)
    End Sub

    ' Opens a new invoice for this booking's customer and table, paying for the booking
    ' (PaidApp), which the board shows Khaki once it is saved.
    Private Sub CmdInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdInvoice.Click
        frmInvoice.MdiParent = Main
        frmInvoice.Show()
        frmInvoice.cmdClear.PerformClick()
        frmInvoice.CustomerID = CustomerID
        frmInvoice.TxtCustomer.Text = TxtCustomer.Text
        frmInvoice.PnlCustomer.Visible = False
        frmInvoice.ChkPerson.Checked = ChkPerson.Checked
        SelectCombo(frmInvoice.cmbOrder, 0, "Table")
        frmInvoice.CmbType.SelectedIndex = CmbType.SelectedIndex
        SelectCombo(frmInvoice.CmbZone, GetItemData(CmbZone), "")
        SelectCombo(frmInvoice.CmbTable, GetItemData(CmbTable), "")
        frmInvoice.PaidApp = AppID
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub

    ' Typing names a new customer until one is picked from the search.
    Private Sub TxtCustomer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCustomer.TextChanged
        CustomerID = 0
        PASESR()
    End Sub

    Private Sub cmbrec_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbrec.SelectedIndexChanged
        PASESR()
    End Sub

    ' The customers whose name or mobile starts with the text; none found leaves a new one typed.
    Private Sub PASESR()
        If Trim(TxtCustomer.Text) = "" Then Exit Sub
        GrdCustomer.DataSource = PatientSearch(IsNumeric(Trim(TxtCustomer.Text)), cmbrec.SelectedIndex, Trim(TxtCustomer.Text))
        For i As Integer = 0 To 7
            If i <> 1 And i <> 2 And i <> 5 Then GrdCustomer.Columns(i).Visible = False
        Next
        PnlCustomer.Visible = GrdCustomer.Rows.Count > 0
    End Sub

    Private Sub GrdCustomer_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdCustomer.CellClick
        If e.RowIndex < 0 Then Exit Sub
        ' Setting the name searches again and clears CustomerID, so the row is read first.
        Dim picked As DataRowView = GrdCustomer.Rows(e.RowIndex).DataBoundItem
        TxtCustomer.Text = picked(2).ToString
        CustomerID = picked(0)
        TxtMobile.Text = picked(5).ToString
        ChkPerson.Checked = picked(6) = OwnerType_Enum.OwnerPerson
        PnlCustomer.Visible = False
    End Sub

    Private Sub picExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picExit.Click
        PnlCustomer.Visible = False
    End Sub
End Class
