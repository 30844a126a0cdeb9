' Adds, edits and deletes employee records in EMPLOYEES, along with their zone links in
' Employee_Zone, and on each save appends the new id to the All_Doctors list in Rights. Clicking a
' grid row copies that employee into the editor and sets empID, which switches the buttons from
' Save to Edit and Delete; clearMe sets empID back to 0 and reverses the buttons. Every write ends
' with clearMe and then subGridView, whose column order is the order gridDoctorStuff_CellClick
' reads by position. All database work goes through the shared cmd, Dr, Sql and ad, and State() is
' called before each batch. LoadTime fills the From and To combos with appointment slot times.
Partial Public Class frmDoctorStuff
    Inherits System.Windows.Forms.Form

    Friend WithEvents CmbFrom As System.Windows.Forms.ComboBox
    Friend WithEvents CmbTo As System.Windows.Forms.ComboBox
    Friend WithEvents clbWeekdayOff As System.Windows.Forms.CheckedListBox
    Friend WithEvents cmbAppontment As System.Windows.Forms.ComboBox
    Friend WithEvents dtpClosingTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbDesignation As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTitle As System.Windows.Forms.ComboBox
    Friend WithEvents txtDegree As System.Windows.Forms.TextBox
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstname As System.Windows.Forms.TextBox
    Friend WithEvents gridDoctorStuff As System.Windows.Forms.DataGridView
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    ''' <summary>
    ''' Each check below marks only the control that failed; Err.Clear removes every mark, including
    ''' marks left by an earlier check.
    ''' </summary>
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents CmbWSDay As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents clbZone As System.Windows.Forms.CheckedListBox
    Friend WithEvents TXTEmail As System.Windows.Forms.TextBox

#Region "Declare Varialbles"
    ''' <summary>
    ''' Id of the employee loaded from the grid, where 0 means none is loaded; Edit and Delete exit
    ''' at once on 0, and clearMe sets it back to 0.
    ''' </summary>
    Private empID As Integer


    ''' <summary>
    ''' Runs the checks in order and stops at the first that fails, then inserts the employee, the
    ''' zone links and the Rights update as separate commands.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim EmpIDid As Integer

        Dim i As Object
        Dim strZone As String
        ' TextValidation runs before the field checks, and a False result ends the save with
        ' nothing written.
        If TextValidation(Me) = False Then Exit Sub


        ' Index 0 counts as no choice in both this combo and designation, so a selection is
        ' required.
        If cmbTitle.SelectedIndex = 0 Then
            Err.SetError(cmbTitle, "Cannot leave this Field blank")
            Exit Sub
        Else
            Err.Clear()
        End If
        If txtFirstname.Text = "" Then
            Err.SetError(txtFirstname, "Cannot leave this Field blank")
            Exit Sub
        Else
            Err.Clear()
        End If
        If txtLastName.Text = "" Then
            Err.SetError(txtLastName, "Cannot leave this Field blank")
            Exit Sub
        Else
            Err.Clear()
        End If


        If cmbDesignation.SelectedIndex = 0 Then
            Err.SetError(cmbDesignation, "Cannot leave this Field blank")
            Exit Sub
        Else
            Err.Clear()
        End If
        If ChkValidEmail(TXTEmail.Text) = False Then
            Err.SetError(TXTEmail, "You have enterd Invalid Email !")
            TXTEmail.Focus()
            TXTEmail.SelectAll()
            Exit Sub
        Else
            Err.Clear()
        End If
        ' This tests the highlighted zones, not the checked ones; the checked zones are tested
        ' just below.
        If clbZone.SelectedItems.Count = 0 Then
            Err.SetError(clbZone, "Select an Item")
            Exit Sub
        Else

            Err.Clear()

        End If

        strZone = ""

        If clbZone.CheckedItems.Count = 0 Then
            strZone = ""
            Err.SetError(clbZone, "Select an Item")
            Exit Sub
        Else
            ' Joins the item data of each checked zone with commas; zones with data 2 and 5 give
            ' "2,5," and the Substring trims that to "2,5".
            For i = 0 To clbZone.CheckedItems.Count - 1
                strZone = strZone & GetItemData(clbZone, clbZone.Items.IndexOf(clbZone.CheckedItems.Item(i))) & ","
            Next
            strZone = strZone.Substring(0, (strZone.Length - 1))

        End If

        Dim StrZones As String

        StrZones = ""
        If clbZone.CheckedItems.Count = 0 Then
            StrZones = ""
        Else

            ' StrZones keeps its trailing comma, for example "2,5,".
            For i = 0 To clbZone.CheckedItems.Count - 1
                StrZones = StrZones & GetItemData(clbZone, clbZone.Items.IndexOf(clbZone.CheckedItems.Item(i))) & ","
            Next
        End If

        If StrZones = "" Then
            Err.SetError(clbZone, "Please Select one at least!")
        Else
            Err.Clear()

            ' An open reader is closed before cmd runs the next command on the shared connection.
            If Dr.IsClosed = False Then Dr.Close()
            State()

            ' emp_dept gets StrZones without its last comma ("2,5") and strspecialitys gets it
            ' with the comma ("2,5,"); emp_appointment stores the combo's index, not its minutes,
            ' and Emp_StartDay stores the index minus 1, so the first entry gives -1.
            Sql = "insert into EMPLOYEES(emp_title,emp_firstname,emp_lastname,emp_designation,emp_dept,emp_degree,emp_appointment,Emp_StartDay,SSN,Joining_Date,strspecialitys,emp_email) values(" & GetItemData(cmbTitle, -1) & ",@firstname,@lastname," & GetItemData(cmbDesignation, -1) & ",'" & Mid(StrZones, 1, StrZones.Length - 1) & "',@degree,'" & cmbAppontment.SelectedIndex & "','" & (CmbWSDay.SelectedIndex - 1) & "',@ssn,'" & Format(DateTimePicker1.Value, LocalFormat) & "','" & StrZones & "',@email)"

            cmd.CommandText = Sql
            ' The parameters are added in the order their markers appear in the SQL text.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@firstname", txtFirstname.Text)
            cmd.Parameters.AddWithValue("@lastname", txtLastName.Text)
            cmd.Parameters.AddWithValue("@degree", txtDegree.Text)
            cmd.Parameters.AddWithValue("@ssn", TextBox1.Text)
            cmd.Parameters.AddWithValue("@email", TXTEmail.Text)

            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()

            Try
                ' The new row's id is taken as the largest empId. If the result cannot convert to
                ' Integer, for example a DBNull, the InvalidCastException sets it to 1.
                cmd.CommandText = "Select Max(empId) from EMPLOYEES"
                EmpIDid = cmd.ExecuteScalar
            Catch ex As InvalidCastException
                EmpIDid = 1
            End Try


            State()

            ' Writes one Employee_Zone row for each checked zone, all under the id read above.
            For i = 0 To clbZone.CheckedItems.Count - 1
                Sql = "Insert into Employee_Zone(Emp_ID,Zone_ID) values(" & EmpIDid & "," & GetItemData(clbZone, clbZone.Items.IndexOf(clbZone.CheckedItems.Item(i))) & " )"
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            Next


            Dim defualtId As Integer
            ' Reads the largest empId again; this is the value appended to the Rights lists.
            Sql = "select Max(empid) as Emp_Id From EMPLOYEES"
            cmd.CommandText = Sql
            defualtId = cmd.ExecuteScalar

            Sql = "Select * from Rights"
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            Dr.Read()

            ' Takes the first Rights row. The new id is appended after a comma, so "1,4" with id 7
            ' becomes "1,4,7", and it is written back to the row with rightsId 1. allEmp is
            ' extended only in memory.
            All_Doctors = Dr("All_Doctors")
            All_Doctors = All_Doctors & "," & defualtId
            allEmp = allEmp & "," & defualtId
            Dr.Close()

            Sql = "update Rights set All_Doctors='" & All_Doctors & "' where rightsId = 1"
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            MsgBox(msgSuccess, MsgBoxStyle.OkOnly, msgTitle)
            clearMe()
            Call subGridView()
        End If

    End Sub

    ''' <summary>
    ''' Copies the clicked row into the editor by column index, matching the select order in
    ''' subGridView, and then switches the form to edit mode.
    ''' </summary>
    Private Sub gridDoctorStuff_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridDoctorStuff.CellClick

        Try
            With gridDoctorStuff
                Dim z As Short
                Dim mystrZ As Object
                Dim mystrz2 As Object
                Dim myArraySp As Object
                Dim P As Integer
                z = .CurrentCell.RowIndex
                ' empID is set before the other fields, so Edit and Delete target this row even if
                ' a later field fails to load.
                empID = .Rows(z).Cells(0).Value.ToString
                txtFirstname.Text = .Rows(z).Cells(6).Value.ToString
                txtLastName.Text = .Rows(z).Cells(7).Value.ToString
                txtDegree.Text = .Rows(z).Cells(4).Value.ToString
                ' A DBNull code is treated as 0, and SelectCombo is given that code to choose an
                ' item.
                SelectCombo(cmbDesignation, Val(IIf(IsDBNull(.Rows(z).Cells(13).Value), 0, .Rows(z).Cells(13).Value)), "")
                SelectCombo(cmbTitle, Val(IIf(IsDBNull(.Rows(z).Cells(12).Value), 0, .Rows(z).Cells(12).Value)), "")

                ' Column 10 holds the combo index that Save wrote, so it is assigned straight back
                ' as an index.
                cmbAppontment.SelectedIndex = .Rows(z).Cells(10).Value.ToString

                TextBox1.Text = .Rows(z).Cells(18).Value.ToString

                ' A missing joining date shows as today.
                DateTimePicker1.Value = IIf(IsDBNull(.Rows(z).Cells(19).Value), Date.Today, .Rows(z).Cells(19).Value)

                TXTEmail.Text = .Rows(z).Cells(21).Value.ToString


                ' emp_dayoff (column 11) is split on "|" and each non-empty piece is used as an
                ' item index, so "0|6" checks items 0 and 6 once all the items have been
                ' unchecked.
                mystrZ = IIf(IsDBNull(.Rows(z).Cells(11).Value), "", .Rows(z).Cells(11).Value)
                mystrz2 = Split(mystrZ, "|")

                For r As Integer = 0 To clbWeekdayOff.Items.Count - 1
                    clbWeekdayOff.SetItemChecked(r, False)

                Next
                For r As Integer = 0 To mystrz2.Length - 1
                    If mystrz2(r) <> "" Then
                        clbWeekdayOff.SetItemChecked(mystrz2(r), True)
                    End If
                Next

                ' strspecialitys (column 20) is split on commas, and CheckItem checks the zone for
                ' each piece.
                myArraySp = Split(.Rows(z).Cells(20).Value, ",")

                For r As Integer = 0 To clbZone.Items.Count - 1
                    clbZone.SetItemChecked(r, False)
                Next
                For r As Integer = 0 To UBound(myArraySp)
                    P = myArraySp(r)
                    Call CheckItem(clbZone, True, P, "")
                Next

            End With

        Catch ex As Exception
        End Try

        ' These lines run even if the Try failed partway, so the form is in edit mode with Save
        ' disabled until clearMe resets it.
        cmdEdit.Enabled = True
        cmdDelete.Enabled = True
        Call FormValidate(Me)
        cmdSave.Enabled = False
        Call ApplyFormat(DateTimePicker1)
    End Sub

    ''' <summary>
    ''' Repeats the Save checks without clearing marks between them, then rewrites the employee row
    ''' and replaces its zone links.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click

        Dim i As Object
        Dim StrZones As String
        If TextValidation(Me) = False Then Exit Sub

        ' Needs an employee loaded from the grid.
        If empID = 0 Then Exit Sub

        If cmbTitle.SelectedIndex = 0 Then
            Err.SetError(cmbTitle, "Cannot leave this Field blank")
            Exit Sub
        End If
        If txtFirstname.Text = "" Then
            Err.SetError(txtFirstname, "Cannot leave this Field blank")
            Exit Sub
        End If
        If txtLastName.Text = "" Then
            Err.SetError(txtLastName, "Cannot leave this Field blank")
            Exit Sub
        End If

        If cmbDesignation.SelectedIndex = 0 Then
            Err.SetError(cmbDesignation, "Cannot leave this Field blank")
            Exit Sub
        End If

        ' Applies only when the designation text reads Doctor, and it tests which zone is
        ' highlighted, not which are checked.
        If cmbDesignation.Text = "Doctor" Then

            If clbZone.SelectedIndex = 0 Then
                Err.SetError(clbZone, "Cannot leave this Field blank")
                Exit Sub
            End If
        End If

        If ChkValidEmail(TXTEmail.Text) = False Then
            Err.SetError(TXTEmail, "You have enterd Invalid Email !")
            TXTEmail.Focus()
            TXTEmail.SelectAll()
            Exit Sub
        Else
            Err.Clear()
        End If

        StrZones = ""

        If clbZone.CheckedItems.Count = 0 Then
            StrZones = ""
        Else

            For i = 0 To clbZone.CheckedItems.Count - 1
                StrZones = StrZones & GetItemData(clbZone, clbZone.Items.IndexOf(clbZone.CheckedItems.Item(i))) & ","
            Next
        End If

        If StrZones = "" Then
            Err.SetError(clbZone, "Select an Item")
            Exit Sub
        End If

        State()
        ' Updates the same columns as Save except emp_appointment and Emp_StartDay, which keep
        ' their stored values.
        Sql = "update EMPLOYEES set emp_title='" & GetItemData(cmbTitle, -1) & "',emp_firstname=@firstname" & _
           ",emp_lastname=@lastname,emp_degree=@degree" & _
            ",emp_designation ='" & _
           GetItemData(cmbDesignation, -1) & "',emp_dept ='" & _
           Mid(StrZones, 1, StrZones.Length - 1) & "',SSN=@ssn,Joining_Date='" & Format(DateTimePicker1.Value, LocalFormat) & "',strspecialitys='" & StrZones & "',emp_email=@email where empId=" & empID
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@firstname", txtFirstname.Text)
        cmd.Parameters.AddWithValue("@lastname", txtLastName.Text)
        cmd.Parameters.AddWithValue("@degree", txtDegree.Text)
        cmd.Parameters.AddWithValue("@ssn", TextBox1.Text)
        cmd.Parameters.AddWithValue("@email", TXTEmail.Text)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()

        ' The zone links are replaced by the checked zones, as Save writes them.
        cmd.CommandText = "delete from Employee_Zone where Emp_ID=?"
        ' The delete has one marker, filled by this single parameter.
        cmd.Parameters.AddWithValue("@empId", empID)
        cmd.ExecuteNonQuery()
        ' The insert text is set once; for each zone the parameters are cleared and then added
        ' again in marker order, empId first and zoneId second.
        cmd.CommandText = "Insert into Employee_Zone(Emp_ID,Zone_ID) values(?,?)"
        For i = 0 To clbZone.CheckedItems.Count - 1
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@empId", empID)
            cmd.Parameters.AddWithValue("@zoneId", GetItemData(clbZone, clbZone.Items.IndexOf(clbZone.CheckedItems.Item(i))))
            cmd.ExecuteNonQuery()
        Next
        cmd.Parameters.Clear()


        MsgBox(msgEdited, MsgBoxStyle.OkOnly, msgTitle)
        clearMe()
        subGridView()

    End Sub

    ''' <summary>
    ''' After a Yes, reads the row and refuses designation code 3; otherwise it deletes the employee
    ''' and then its zone links.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim a As Object

        If empID = 0 Then Exit Sub

        If MsgBox(msgDeleteCo, MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.Yes Then


            State()

            If Dr.IsClosed = False Then Dr.Close()

            Sql = "Select * from Employees where empid = " & empID

            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader


            While Dr.Read
                ' Return leaves the editor as it is and skips both deletes and the final clearMe.
                If Dr("emp_designation") = 3 Then
                    Dr.Close() : MsgBox("Admin Cannot be deleted", MsgBoxStyle.Critical, Clinic) : Return
                End If
            End While


            Dr.Close()

            Sql = "delete from EMPLOYEES where empId=" & empID
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            Sql = "delete from Employee_Zone Where Emp_ID=" & empID
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            MsgBox(msgDeleted, MsgBoxStyle.OkOnly, msgTitle)
            clearMe()
            Call subGridView()

            For a = 0 To clbZone.Items.Count - 1
                clbZone.SetItemChecked(a, False)
            Next
        Else
            ' A No answer also leaves the editor and empID unchanged.
            Exit Sub
        End If

        Call clearMe()
    End Sub

    Private Sub cmbDesignation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDesignation.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Sets the report state with an empty selection formula, refreshes the grid, chooses the
    ''' DoctorStuff report and opens frmReport, with a wait cursor shown meanwhile.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        '*** Set Report State
        ReportState()
        '*** Set Selection Formula 
        Gs_SelectionFormula = ""
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        subGridView()


        Gd_Report = ReportsType.DoctorStuff

        frmReport.Show()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Refreshes the grid, which is filtered only while the search box is not blank.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        subGridView()
    End Sub

#End Region
   
    Private Sub cmbAppontment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAppontment.SelectedIndexChanged
        LoadTime()
    End Sub
    ''' <summary>
    ''' Splits the span from start time to closing time into whole appointment slots, giving CmbFrom
    ''' the slot starts and CmbTo the slot ends.
    ''' </summary>
    Private Sub LoadTime()
        Dim TS As TimeSpan, SplCtr As Double
        Dim D As DateTime, D1 As DateTime, r As Short
        Dim AppTS As Object, TTMin As Double, AppMin As Integer
        Dim DTTd As DateTime, DTTdis As Object
        Try
            ' Formatting to "HH:mm" and converting back keeps only the hour and minute of each
            ' picker.
            D1 = Format(dtpClosingTime.Value, "HH:mm")
            DTTd = Format(dtpStartTime.Value, "HH:mm")
            ' Non-numeric text throws here, before the combos are cleared, and the empty Catch
            ' leaves them as they were.
            AppMin = cmbAppontment.Text
            TS = D1.TimeOfDay
            TS = TS - DTTd.TimeOfDay
            TTMin = TS.TotalMinutes
            ' For example, 09:00 to 10:50 at 30 minutes gives 110 / 30 = 3.67.
            SplCtr = TTMin / AppMin
            CmbFrom.Items.Clear()
            CmbTo.Items.Clear()
            CmbFrom.Items.Add("-Select-")
            CmbTo.Items.Add("-Select-")
            ' A closing time before the start time gives a negative count, leaving only the
            ' "-Select-" entries.
            If SplCtr < 0 Then Exit Sub
            D = DTTd

            ' Only whole slots count. For 110 minutes at 30 each, Int(3.67) - 1 is 2, giving three
            ' slots that end at 10:30.
            For r = 0 To Int(SplCtr) - 1
                ' Each slot ends AppMin after its start, and D moves to that end, so the slots
                ' touch and the same index in both combos is the same slot.
                D1 = D.AddMinutes(AppMin)
                DTTdis = Format(D, "HH:mm")
                AppTS = Format(D1, "HH:mm")

                D = D1
                CmbFrom.Items.Add(DTTdis)
                CmbTo.Items.Add(AppTS)
            Next
            ' Selects the placeholder entries so no slot is picked by default.
            CmbFrom.SelectedIndex = 0
            CmbTo.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The combos are loaded before clearMe, because clearMe resets a combo's selection only when
    ''' it has items; the grid is then filled unfiltered, since clearMe has just blanked the search
    ''' box.
    ''' </summary>
    Private Sub frmDoctorStuff_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmLoad(Me)
        LoadCombo(cmbTitle, "TITLES", "select TitleId as code,Title as name from TITLES order by Title", "-- Select --", 0)
        LoadCombo(cmbDesignation, "DESIGNATIONS", "select desigId as code,desig_name as name from DESIGNATIONS order by desig_name", "-- Select --", 0)
        LoadCombo(clbZone, "Zones", "Select Zone_Id as code,Zone_Name as name from Zones")
        ' The holidays apply to zones, as the booking board reads them; item 0 selects them all.
        LoadCombo(clbDoctors, "Zones", "Select Zone_Id as code,Zone_Name as name from Zones", "All")
        clearMe()
        subGridView()
        ClearHoliday()
    End Sub

    ' Returns the editor to a new employee.
    Private Sub clearMe()
        txtFirstname.Text = ""
        txtLastName.Text = ""
        txtDegree.Text = ""
        TextBox1.Text = ""
        TXTEmail.Text = ""
        If cmbTitle.Items.Count > 0 Then cmbTitle.SelectedIndex = 0
        If cmbDesignation.Items.Count > 0 Then cmbDesignation.SelectedIndex = 0
        If cmbAppontment.Items.Count > 0 Then cmbAppontment.SelectedIndex = 0
        If CmbWSDay.Items.Count > 0 Then CmbWSDay.SelectedIndex = 0
        If CmbFrom.Items.Count > 0 Then CmbFrom.SelectedIndex = 0
        If CmbTo.Items.Count > 0 Then CmbTo.SelectedIndex = 0
        DateTimePicker1.Value = Date.Today
        ApplyFormat(DateTimePicker1)
        For i As Integer = 0 To clbWeekdayOff.Items.Count - 1
            clbWeekdayOff.SetItemChecked(i, False)
        Next
        For i As Integer = 0 To clbZone.Items.Count - 1
            clbZone.SetItemChecked(i, False)
        Next
        empID = 0
        ' Blanking the search box means that the subGridView call after each save, edit or delete
        ' lists every employee.
        txtNameSearch.Text = ""
        panse_Doc.Visible = False
        Err.Clear()
        cmdSave.Enabled = True
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
    End Sub

    ' Fills the employees' grid, each column where gridDoctorStuff_CellClick reads it (14 to 17 are
    ' free); only the employee picked in the search panel while its box is not blank.
    Private Sub subGridView()
        State()
        cmd.CommandText = "select empId, emp_firstname & ' ' & emp_lastname as Name, TITLES.Title, desig_name as Designation, emp_degree as Degree, emp_mobileno as Mobile, emp_firstname, emp_lastname, emp_dept, Emp_StartDay, emp_appointment, emp_dayoff, emp_title, emp_designation, Null as c14, Null as c15, Null as c16, Null as c17, SSN, Joining_Date as [Joining Date], strspecialitys, emp_email as Email" & _
            " from (EMPLOYEES left join TITLES on EMPLOYEES.emp_title = TITLES.TitleId) left join DESIGNATIONS on EMPLOYEES.emp_designation = DESIGNATIONS.desigId"
        cmd.Parameters.Clear()
        ' The filter uses empID, not the text typed in the box.
        If Trim(txtNameSearch.Text) <> "" Then
            cmd.CommandText &= " where empId = ?"
            cmd.Parameters.AddWithValue("@empId", empID)
        End If
        cmd.CommandText &= " order by emp_firstname"
        Dim dt As New DataTable
        ad.Fill(dt)
        cmd.Parameters.Clear()
        gridDoctorStuff.DataSource = dt
        ' Hides the id, the raw columns 6 to 17 and strspecialitys; those columns stay in the
        ' table so that CellClick can still read them.
        gridDoctorStuff.Columns(0).Visible = False
        For i As Integer = 6 To 17
            gridDoctorStuff.Columns(i).Visible = False
        Next
        gridDoctorStuff.Columns(20).Visible = False
        gridDoctorStuff.Columns(19).DefaultCellStyle.Format = DateFormate
    End Sub
End Class
