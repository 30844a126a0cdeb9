' Keeps the form's holiday records and its employee search, and also adds and deletes
' designations. HolidaysGrid loads holidays from the Holidays table into GrdHolidays. A grid click
' copies the row into the edit controls and sets HolidayId, which the update and delete handlers
' depend on. ClearHoliday resets the controls, sets HolidayId back to 0 and reloads the grid after
' every save. Doctors are stored as a comma-separated list of clbDoctors item data, and the first
' clbDoctors entry acts as a check-all toggle. On closing, the form reloads employee combos on
' whichever form RMadule.Frm_Enum names as its opener.
Partial Public Class frmDoctorStuff
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtNameSearch As System.Windows.Forms.TextBox
    Friend WithEvents RDNormal As System.Windows.Forms.RadioButton
    Friend WithEvents RDMonth As System.Windows.Forms.RadioButton
    Friend WithEvents RDYear As System.Windows.Forms.RadioButton
    Friend WithEvents Dtpickerto As System.Windows.Forms.DateTimePicker
    Friend WithEvents GrdHolidays As System.Windows.Forms.DataGridView
    Friend WithEvents clbDoctors As System.Windows.Forms.CheckedListBox
    Friend WithEvents Dtpickerfrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents panse_Doc As System.Windows.Forms.Panel
    Friend WithEvents gridse_Doc As System.Windows.Forms.DataGridView
    Friend WithEvents picExit As System.Windows.Forms.PictureBox
    Friend WithEvents pAdd As System.Windows.Forms.Panel
    Friend WithEvents nCurr As System.Windows.Forms.TextBox

    ''' <summary>
    ''' HolidayId is the Id of the holiday row last clicked in GrdHolidays, and 0 means none is
    ''' picked. Options holds the code written to the Options column: 1 for RDNormal, 2 for RDMonth,
    ''' 3 for RDYear.
    ''' </summary>
    Dim HolidayId, Options As Integer

    ''' <summary>
    ''' Runs only when RMadule.frmOpen shows another form opened this one. It restores that caller's
    ''' window and reloads its employee combos so employees added here appear there. Several
    ''' branches reset frmOpen so a later close does not repeat the refresh.
    ''' </summary>
    Private Sub frmDoctorStuff_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If RMadule.frmOpen = True Then

            If RMadule.Frm_Enum = FormName.PatientFile Then
                frmPatFile.WindowState = FormWindowState.Normal
                RMadule.frmOpen = False
            ElseIf RMadule.Frm_Enum = FormName.PatientMedical Then
                frmPatMedical.WindowState = FormWindowState.Normal
                ' Each combo is cleared before reloading, otherwise the loaders would append a
                ' second copy of every employee.
                frmPatMedical.cmbDoctor.Items.Clear()
                ' The editing combo is filled with LoadComboAdd, which also gets a "-Add New-"
                ' entry; the search combo below uses LoadCombo with only "-Select-".
                RMadule.LoadComboAdd(frmPatMedical.cmbDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES  order by emp_firstname", "-Select-", "-Add New-", 0)
                frmPatMedical.cmbSeDoctor.Items.Clear()
                RMadule.LoadCombo(frmPatMedical.cmbSeDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES  order by emp_firstname", "-Select-", 0)
                ' Rebuilds the caller's grids so rows showing doctor names reflect the current
                ' employee list.
                frmPatMedical.gridView()
                frmPatMedical.gridViewDia()
                RMadule.frmOpen = False
            ElseIf RMadule.Frm_Enum = FormName.Prescription Then
                PatientPrescription.WindowState = FormWindowState.Normal
                PatientPrescription.cmbDoctor.Items.Clear()
                RMadule.LoadComboAdd(PatientPrescription.cmbDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES  order by emp_firstname", "-Select-", "-Add New-", 0)
                PatientPrescription.cmbSeDoctor.Items.Clear()
                RMadule.LoadCombo(PatientPrescription.cmbSeDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES  order by emp_firstname", "-Select-", 0)
                PatientPrescription.gridView()
                PatientPrescription.gridViewDia()
                RMadule.frmOpen = False
            ElseIf RMadule.Frm_Enum = FormName.invoice_doctor Then
                frmInvoice.WindowState = FormWindowState.Normal
                frmInvoice.cmbEmployee.Items.Clear()
                RMadule.LoadComboAdd(frmInvoice.cmbEmployee, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES order by emp_firstname", "-Select-", "-Add New-", 0)
                frmInvoice.cmbSeEmployee.Items.Clear()
                RMadule.LoadCombo(frmInvoice.cmbSeEmployee, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES  order by emp_firstname", "-Select-", 0)
            ElseIf RMadule.Frm_Enum = FormName.Appointment Then
            ElseIf RMadule.Frm_Enum = FormName.Purchase Then
                frmPurchases.WindowState = FormWindowState.Normal
                frmPurchases.cmbDoctor.Items.Clear()
                RMadule.LoadComboAdd(frmPurchases.cmbDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES  order by emp_firstname", "-Select-", "-Add New-", 0)
                frmPurchases.cmbseDoctor.Items.Clear()
                RMadule.LoadCombo(frmPurchases.cmbseDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES  order by emp_firstname", "-Select-", 0)
            End If

        End If


    End Sub


    ''' <summary>
    ''' Shows the ten holidays with the highest ID, newest first. The old "Holidays" table is
    ''' removed before filling because Fill into an existing table would merge rows into it rather
    ''' than replace them.
    ''' </summary>
    Private Sub HolidaysGrid()
        State()
        If ds.Tables.Contains("Holidays") Then
            ds.Tables.Remove("Holidays")
        End If
        ' The grid column indexes below rely on select * returning Id, Holidays, DateFrom, DateTO,
        ' ApplyTo, Options in that order. This is the same column order that the insert and update
        ' statements write.
        cmd.CommandText = "select Top 10 * from Holidays Order By ID DESC"
        ad.SelectCommand = cmd
        ad.Fill(ds, "Holidays")
        GrdHolidays.DataSource = ds.Tables("Holidays")
        With GrdHolidays
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Holiday Name"
            .Columns(2).HeaderCell.Value = "Date From"
            .Columns(2).DefaultCellStyle.Format = DateFormate
            .Columns(3).HeaderCell.Value = "Date To"
            .Columns(3).DefaultCellStyle.Format = DateFormate

            ' ApplyTo (column 4) and Options (column 5) stay hidden, but GrdHolidays_CellClick
            ' still reads them from the row.
            .Columns(4).Visible = False
            .Columns(5).Visible = False

        End With
    End Sub

    ''' <summary>
    ''' Copies the clicked holiday into the edit controls and remembers its Id for update or delete.
    ''' Any failure, such as a null cell or a date that cannot convert, is swallowed and leaves the
    ''' controls partly filled.
    ''' </summary>
    Private Sub GrdHolidays_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdHolidays.CellClick
        Try
            With GrdHolidays
                Dim I As Short = .CurrentCell.RowIndex
                HolidayId = CInt(.Rows(I).Cells(0).Value)
                txtname.Text = .Rows(I).Cells(1).Value.ToString
                Dtpickerfrom.Value = .Rows(I).Cells(2).Value
                Dtpickerto.Value = .Rows(I).Cells(3).Value


                Dim List As Object
                Dim J As Object
                ' Every doctor is unchecked first, so checks from the previously clicked holiday
                ' do not carry over.
                For J = 0 To clbDoctors.Items.Count - 1
                    clbDoctors.SetItemChecked(J, False)
                Next
                ' ApplyTo is stored with a trailing comma. For example, "3,7," splits into "3",
                ' "7" and "", and the empty last piece is skipped below.
                List = Split(.Rows(I).Cells(4).Value, ",")
                For J = 0 To UBound(List)
                    If List(J) = "" Then
                    Else
                        ' Each non-empty id from the stored list is passed to CheckItem with True
                        ' to re-check it in clbDoctors.
                        CheckItem(clbDoctors, True, List(J), "")
                    End If

                Next

                ' Values other than 1, 2 or 3 match no case and leave the radio buttons as they
                ' were.
                Select Case CByte(.Rows(I).Cells(5).Value)
                    Case 1
                        RDNormal.Checked = True
                    Case 2
                        RDMonth.Checked = True
                    Case 3
                        RDYear.Checked = True
                End Select

            End With
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        ClearHoliday()
    End Sub

    ''' <summary>
    ''' Saves the form as a new holiday. It stops early with an error marker when the name is blank
    ''' or no doctor is checked.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        If Trim(txtname.Text) = "" Then
            Err.SetError(txtname, "Cannot leave this Field blank")
            Exit Sub
        End If
        Dim Item As String
        Dim I As Object
        Dim ItemId As Integer
        Item = ""
        If clbDoctors.CheckedItems.Count = 0 Then
            Item = ""
        Else
            ' Builds ApplyTo from the item data of each checked entry, each followed by a comma.
            ' For example, checked ids 3 and 7 give "3,7,". IndexOf turns the checked object back
            ' into its position, because GetItemData works by index. When the first entry is
            ' checked, its item data is included as well.
            For I = 0 To clbDoctors.CheckedItems.Count - 1
                ItemId = clbDoctors.Items.IndexOf(clbDoctors.CheckedItems(I))
                Item = Item & GetItemData(clbDoctors, ItemId) & ","
            Next
        End If

        ' An empty list means nothing was checked, and a holiday without any doctor is refused.
        If Item = "" Then
            Err.SetError(clbDoctors, "Please Select one at least!")
            Exit Sub
        End If

        ' If no radio button is checked, Options keeps the value from the last save. ClearHoliday
        ' normally prevents this by checking RDNormal.
        If RDNormal.Checked = True Then
            Options = 1
        ElseIf RDMonth.Checked = True Then
            Options = 2
        ElseIf RDYear.Checked = True Then
            Options = 3
        End If


        ' Only the name has its quotes doubled; both dates are formatted with LocalFormat. Item
        ' and Options are placed into the statement exactly as built above.
        Sql = "Insert into holidays(Holidays,DateFrom,DateTO,ApplyTo,Options) values('" & Replace(Trim(txtname.Text), "'", "''") & "','" & Format(Dtpickerfrom.Value, LocalFormat) & "','" & Format(Dtpickerto.Value, LocalFormat) & "','" & Item & "'," & Options & ")"
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()

        MsgBox(msgSuccess, MsgBoxStyle.Exclamation, Clinic)
        ' ClearHoliday reloads the grid, so the new row shows when it falls among the ten highest
        ' IDs.
        ClearHoliday()
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        ' As for delete, HolidayId 0 means no holiday is picked, so there is none to update.
        If HolidayId = 0 Then Exit Sub

        If Trim(txtname.Text) = "" Then
            Err.SetError(txtname, "Cannot leave this Field blank")
            Exit Sub
        End If
        Dim Item As String
        Dim I As Object
        Dim ItemId As Integer
        Item = ""
        If clbDoctors.CheckedItems.Count = 0 Then
            Item = ""
        Else
            For I = 0 To clbDoctors.CheckedItems.Count - 1
                ItemId = clbDoctors.Items.IndexOf(clbDoctors.CheckedItems(I))
                Item = Item & GetItemData(clbDoctors, ItemId) & ","
            Next
        End If
        If Item = "" Then
            Err.SetError(clbDoctors, "Please Select one at least!")
            Exit Sub
        End If
        If RDNormal.Checked = True Then
            Options = 1
        ElseIf RDMonth.Checked = True Then
            Options = 2
        ElseIf RDYear.Checked = True Then
            Options = 3
        End If

        ' The shared reader Dr is closed first if it is open, because a connection generally
        ' cannot run another command while one of its readers is still open.
        If Not Dr.IsClosed Then Dr.Close()

        ' Rewrites every column of the row whose Id is HolidayId, using the same formatting as the
        ' insert.
        Sql = "Update holidays set Holidays ='" & Replace(Trim(txtname.Text), "'", "''") & "',DateFrom='" & Format(Dtpickerfrom.Value, LocalFormat) & "',DateTO='" & Format(Dtpickerto.Value, LocalFormat) & "',ApplyTo='" & Item & "',Options=" & Options & " where Id =" & HolidayId
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()

        MsgBox(msgEdited, MsgBoxStyle.Exclamation, Clinic)
        ClearHoliday()

    End Sub

    ''' <summary>
    ''' Deletes the picked holiday. Zeroing HolidayId at once keeps a second click from reusing the
    ''' removed Id.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        If HolidayId = 0 Then Exit Sub
        cmd.CommandText = "Delete From Holidays Where Id = " & HolidayId
        cmd.ExecuteNonQuery()
        MsgBox(msgDeleted, MsgBoxStyle.Information, Clinic)
        HolidayId = 0
        ClearHoliday()
    End Sub

    ''' <summary>
    ''' Item 0 works as a check-all entry. Selecting it while it is checked checks every other item,
    ''' and selecting it while unchecked clears them. The checked items from 1 onward are then
    ''' counted, and item 0's check is synced to that count. For example, with four items and all
    ''' three doctors checked, Count - 1 = 3 equals total, so item 0 becomes checked.
    ''' </summary>
    Private Sub clbDoctors_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clbDoctors.SelectedIndexChanged
        Try
            Dim total, I
            If clbDoctors.SelectedIndex = 0 And clbDoctors.GetItemChecked(0) = True Then
                For I = 1 To clbDoctors.Items.Count - 1
                    clbDoctors.SetItemChecked(I, True)
                Next
            ElseIf clbDoctors.SelectedIndex = 0 And clbDoctors.GetItemChecked(0) = False Then
                For I = 1 To clbDoctors.Items.Count - 1
                    clbDoctors.SetItemChecked(I, False)
                Next
            End If
            total = 0
            For I = 1 To clbDoctors.Items.Count - 1
                If clbDoctors.GetItemChecked(I) = True Then total += 1
            Next
            If clbDoctors.Items.Count - 1 = total Then
                clbDoctors.SetItemChecked(0, True)
            Else
                clbDoctors.SetItemChecked(0, False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Puts the holiday editor back to a blank new entry: empty name, both dates today, no doctors,
    ''' RDNormal, no error markers and HolidayId 0. It then reloads the grid so recent saves or
    ''' deletes show.
    ''' </summary>
    Private Sub ClearHoliday()
        txtname.Text = ""
        Dtpickerfrom.Value = Date.Today
        Dtpickerto.Value = Date.Today
        Dim I As Object
        For I = 0 To clbDoctors.Items.Count - 1
            clbDoctors.SetItemChecked(I, False)
        Next
        RDNormal.Checked = True
        ApplyFormat(Dtpickerfrom)
        ApplyFormat(Dtpickerto)
        Err.Clear()
        ' Zeroing HolidayId here makes the update and delete handlers do nothing until another
        ' grid row is clicked.
        HolidayId = 0
        HolidaysGrid()
    End Sub

    Private Sub cmdClear_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        clearMe()
    End Sub

    Private Sub cmdClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub CmbFrom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbFrom.SelectedIndexChanged
        Err.Clear()
    End Sub

    Private Sub dtpStartTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpStartTime.ValueChanged
        ' Both time pickers call LoadTime whenever either value changes.
        LoadTime()
    End Sub
    Private Sub dtpClosingTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpClosingTime.ValueChanged
        LoadTime()
    End Sub


    Private Sub txtFirstname_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFirstname.Leave
        ' These Leave handlers pass the text through upper when focus leaves the box, so the value
        ' is stored in that form.
        txtFirstname.Text = upper(txtFirstname.Text)
    End Sub

    Private Sub txtLastName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLastName.Leave
        txtLastName.Text = upper(txtLastName.Text)
    End Sub


    Private Sub txtname_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtname.Leave
        txtname.Text = upper(txtname.Text)
    End Sub

    ''' <summary>
    ''' Each keystroke shows the popup panel and grid and runs the search again. Text that is
    ''' numeric after trimming is searched as a mobile number; any other text is searched as a name.
    ''' </summary>
    Private Sub txtNameSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNameSearch.TextChanged
        panse_Doc.Visible = True
        gridse_Doc.Visible = True
        picExit.Visible = True
        subGridResult(IsNumeric(Trim(txtNameSearch.Text)))
    End Sub


    ''' <summary>
    ''' Builds a prefix filter from txtNameSearch. For example, "055" gives emp_mobileno like
    ''' '055%', and "Ann" gives emp_firstname or emp_lastname like 'Ann%'. Because str starts empty,
    ''' only the first branch of each inner If ever runs.
    ''' </summary>
    Private Sub subGridResult(ByVal N As Boolean)
        Dim str As String = ""
        If N = True Then

            If Trim(txtNameSearch.Text) <> "" Then
                If str = "" Then
                    str = "(Employees.emp_mobileno like '" & Replace(Trim(txtNameSearch.Text), "'", "''") & "%') "
                Else
                    str = " and (Employees.emp_mobileno like '" & Replace(Trim(txtNameSearch.Text), "'", "''") & "%') "
                End If
            End If
        Else
            If Trim(txtNameSearch.Text) <> "" Then
                If str = "" Then
                    str = "(Employees.emp_firstname like '" & Replace(Trim(txtNameSearch.Text), "'", "''") & "%' or Employees.emp_lastname like '" & Replace(Trim(txtNameSearch.Text), "'", "''") & "%') "
                Else
                    str = " and (Employees.emp_firstname like '" & Replace(Trim(txtNameSearch.Text), "'", "''") & "%' or Employees.emp_lastname like '" & Replace(Trim(txtNameSearch.Text), "'", "''") & "%') "
                End If
            End If
        End If

        State()
        ' Clears every table in the shared dataset, not only Employees, before filling it again.
        ds.Tables.Clear()

        Sql = "Select Employees.empId,Employees.emp_firstname+' '+Employees.emp_lastname as DoctorName,Employees.emp_firstname,Employees.emp_lastname from Employees "
        If str <> "" Then
            Sql &= " where (" & str & ")" & " ORDER BY Employees.emp_firstname"
        Else
            ' Without search text every employee is listed, sorted by first name descending; with
            ' text the matches are sorted ascending.
            Sql &= " ORDER BY Employees.emp_firstname Desc"
        End If

        cmd.CommandText = Sql
        ad.SelectCommand = cmd
        ad.Fill(ds, "Employees")

        ' Column 0 holds empId and column 1 the combined first and last name. Only that combined
        ' name column stays visible.
        gridse_Doc.DataSource = ds.Tables("Employees")
        With gridse_Doc
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Employee Name"
            .Columns(2).HeaderCell.Value = "Mobile"
            .Columns(2).Visible = False
            .Columns(3).Visible = False

        End With
    End Sub

    Private Sub picExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picExit.Click
        panse_Doc.Visible = False
        gridse_Doc.Visible = False
        picExit.Visible = False
    End Sub

    ''' <summary>
    ''' Stores the clicked employee's id in empID and puts the name in the search box. Setting the
    ''' text fires txtNameSearch_TextChanged, which shows the popup again and runs a new query. The
    ''' popup must therefore be hidden after the text is set, not before.
    ''' </summary>
    Private Sub gridse_Doc_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridse_Doc.CellClick
        Try
            Dim Row As Integer
            With gridse_Doc
                Row = .CurrentCell.RowIndex
                empID = CInt(.Rows(Row).Cells(0).Value)
                txtNameSearch.Text = .Rows(Row).Cells(1).Value.ToString
            End With

            panse_Doc.Visible = False
            gridse_Doc.Visible = False
            picExit.Visible = False
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Opens the small panel for typing a new designation, starting with an empty box.
    ''' </summary>
    Private Sub PicAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicAddNew.Click
        nCurr.Text = ""
        pAdd.Visible = True
    End Sub

    Private Sub Label28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label28.Click
        pAdd.Visible = False
    End Sub

    ''' <summary>
    ''' Runs TextValidation on the whole form first, then requires nCurr. The designation is
    ''' inserted with status 1 and today's date as both created and modified date. cmbDesignation is
    ''' then reloaded so the new entry can be picked at once.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If TextValidation(Me) = False Then
            Exit Sub
        End If
        If Trim(nCurr.Text).Equals("") Then
            Err.SetError(nCurr, "Cannot leave Currancy Blank !")
            Exit Sub
        End If
        Err.Clear()

        State()
        If Not Dr.IsClosed Then Dr.Close()
        Sql = "Insert into DESIGNATIONS(desig_name,desig_status,desig_date_created,desig_date_modified) values('" & Replace(Trim(nCurr.Text), "'", "''") & "',1,'" & Format(Date.Today, LocalFormat) & "','" & Format(Date.Today, LocalFormat) & "')"
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()
        cmbDesignation.Items.Clear()
        LoadCombo(cmbDesignation, "DESIGNATIONS", "select desigId as code,desig_name as name from DESIGNATIONS order by desig_name", "-- Select --", 0)
        nCurr.Text = ""
        pAdd.Visible = False
        MsgBox(msgSuccess, MsgBoxStyle.OkOnly, msgTitle)
    End Sub

    Private Sub PicDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicDelete.Click
        nCurr.Text = ""
        pAdd.Visible = False
        ' The designation id is read from cmbDesignation through GetItemData. Ids 1, 2 and 3 are
        ' refused with a message. Any other id is deleted only after the user confirms with OK,
        ' and the combo is then reloaded.
        Dim CurId As Integer = CInt(GetItemData(cmbDesignation, -1))
        Select Case CurId
            Case 1, 2, 3
                MsgBox("Cannot delete 'Admin,Employee or Nurse' DESIGNATION", MsgBoxStyle.Critical, Clinic)
            Case Else
                If MsgBox("Are You Sure ! You want to delete this DESIGNATION", MsgBoxStyle.OkCancel, Clinic) = MsgBoxResult.Ok Then

                    State()
                    If Not Dr.IsClosed Then Dr.Close()
                    Sql = "Delete * from DESIGNATIONS where desigId = " & CurId
                    cmd.CommandText = Sql
                    cmd.ExecuteNonQuery()
                    cmbDesignation.Items.Clear()
                    LoadCombo(cmbDesignation, "DESIGNATIONS", "select desigId as code,desig_name as name from DESIGNATIONS order by desig_name", "-- Select --", 0)

                End If
        End Select
    End Sub

    Private Sub gridDoctorStuff_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridDoctorStuff.CellContentClick

    End Sub

    Private Sub clbZone_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clbZone.SelectedIndexChanged
        Try
            Dim total, I

            total = 0
            For I = 1 To clbZone.Items.Count

                If clbZone.GetItemChecked(I) = True Then total += 1

            Next
            If clbZone.Items.Count = total Then
                clbZone.SetItemChecked(I, True)
            Else
                clbZone.SetItemChecked(I, False)
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
