''' <summary>
''' Schedules follow-up calls between customers and employees for a chosen day: a grid lists that
''' day's calls, and clicking a row loads it into the fields so it can be edited or deleted. Picking
''' a date or an employee, or choosing a customer from the search panel, reruns gridfollowups so the
''' grid follows the current filters. Typing in TxtCustomer drives PASESR, which shows matches in
''' GrdCustomer; a click there sets CustomerID and ptid, which save and edit then write. The fields
''' CustomerID, ptid, docid and folloid carry the selection between handlers, and ClearFrm zeroes
''' CustomerID and folloid, so edit and delete do nothing until a grid row is clicked again.
''' </summary>
Public Class frmfollowupcall
    ''' <summary>
    ''' ptid and docid are the customer and employee ids that save and edit write into
    ''' follow_patientid and follow_doctorid; a grid-row click, a customer pick, SetCustomer and the
    ''' employee combo set them.
    ''' </summary>
    Private ptid, docid As Integer
    Private selstr As String
    ''' <summary>
    ''' Id of the follow-up loaded from the grid; 0 means none is loaded, and edit and delete then
    ''' return at once.
    ''' </summary>
    Private folloid As Integer
    ''' <summary>
    ''' Compared with PersonCompany in subGridPatient: 0 selects the person columns and name search,
    ''' and any other value selects the company ones.
    ''' </summary>
    Private [Type] As Byte
    ''' <summary>
    ''' Customer chosen for the call; 0 means none, which save and edit reject with an error shown
    ''' on TxtCustomer.
    ''' </summary>
    Private CustomerID As Integer
    ''' <summary>
    ''' Colors and the employee combo are set up before gridfollowups runs, because that query reads
    ''' the combo's selection; the "-Select-" entry at index 0 counts as no employee filter.
    ''' </summary>
    Private Sub frmfollowupcall_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call frmLoad(Me)

        ApplyFormat(Dtdate)
        cmdClear.BackColor = colors.cmd_clear
        cmdsave.BackColor = colors.cmd_save
        cmdedit.BackColor = colors.cmd_edit
        cmdclose.BackColor = colors.cmd_close
        cmddelete.BackColor = colors.cmd_delete
        cmdprint.BackColor = colors.cmd_print
        cmbdoctor.Items.Clear()
        LoadCombo(cmbdoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES  order by emp_firstname", "-Select-", 0)
        Call gridfollowups()
        FormValidate(Me)
        dttime.Value = Date.Now
        Dtdate.Value = Date.Today
        dttime.Format = DateTimePickerFormat.Time
        Call ApplyFormat(Dtdate)
        ' Setting cmbrec raises its SelectedIndexChanged and so runs PASESR, which returns at once
        ' while TxtCustomer is still empty.
        cmbrec.SelectedIndex = 1
    End Sub
    ''' <summary>
    ''' Lists the follow-ups for the day in Dtdate. The list is narrowed to the chosen customer when
    ''' TxtCustomer has text, and to the chosen employee when the combo is past its placeholder.
    ''' </summary>
    Private Sub gridfollowups()
        Call State()
        ds.Tables.Clear()
        'Display gridfollowup With Data
        Dim str As String = ""
        ' Each filter begins with " and" so it can follow the where clause built below; customer
        ' 12 with employee 5 gives " and CustomerFile.ID=12 and followup_call.follow_doctorid =
        ' 5".
        If TxtCustomer.Text <> "" Then
            If str = "" Then
                str = " and CustomerFile.ID=" & CustomerID
            Else
                str = str & " and CustomerFile.ID=" & CustomerID
            End If
        End If
        If cmbdoctor.SelectedIndex <> 0 Then
            If str = "" Then
                str = " and followup_call.follow_doctorid = " & GetItemData(cmbdoctor, -1)
            Else
                str = str & " and followup_call.follow_doctorid = " & GetItemData(cmbdoctor, -1)
            End If
        End If

        ' The IIf takes Customer_Name for a person (PersonCompany 0) and Company_Name otherwise,
        ' so column 1 holds one display name for both kinds.
        Sql = "SELECT followup_call.follow_id, " & _
            "IIf(CustomerFile.[PersonCompany]=0,CustomerFile.Customer_Name,CustomerFile.Company_Name) AS name, " & _
            "EMPLOYEES.emp_firstname+' '+EMPLOYEES.emp_lastname AS Employee, followup_call.follow_date, " & _
            "followup_call.follow_time, CustomerFile.mobile, CustomerFile.phone,followup_call.follow_Notes " & _
      "FROM (followup_call INNER JOIN CustomerFile ON followup_call.follow_patientid = CustomerFile.Id) " & _
      "INNER JOIN EMPLOYEES ON followup_call.follow_doctorid = EMPLOYEES.empId "

        ' The day goes as a Date parameter, so no culture's date format is read into it.
        cmd.CommandText = Sql & " where  follow_date=? " & str
        ' The shared command is cleared before and after, so no parameter from an earlier call is
        ' carried into this query or into the next one.
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("?", Dtdate.Value.Date)
        ad.SelectCommand = cmd
        ad.Fill(ds, "followup_call")
        cmd.Parameters.Clear()
        gridfollowup.DataSource = ds.Tables("followup_call")
        'Fromating grid
        With gridfollowup
            ' Columns are addressed by position, so they must match the select list: 0 id
            ' (hidden), 1 name, 2 employee, 3 date, 4 time, 5 mobile, 6 phone, 7 notes.
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Customer"
            .Columns(2).HeaderCell.Value = "Employee"
            .Columns(3).HeaderCell.Value = "Date"
            .Columns(3).DefaultCellStyle.Format = DateFormate
            .Columns(4).HeaderCell.Value = "Follow Up Time"
            .Columns(4).CellTemplate.Style.Format = "t"
            .Columns(5).HeaderCell.Value = "Mobile"
            .Columns(6).HeaderCell.Value = "Phone"
            .Columns(7).HeaderCell.Value = "Notes"
        End With
    End Sub

    ''' <summary>
    ''' Loads the clicked follow-up. The ids come from a fresh read of its followup_call row, while
    ''' the name, date, time and notes come from the grid cells.
    ''' </summary>
    Private Sub gridfollowup_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridfollowup.CellClick
        Try
            With gridfollowup
                Dim Row As Short
                Row = .CurrentCell.RowIndex 'Get the Index of Clicked Row
                ' The id comes from hidden column 0 and is kept in folloid for edit and delete.
                folloid = .Rows.Item(Row).Cells(0).Value.ToString() 'Get Store Code
                Call State()
                'Get a Specified Record
                Dr.Close()
                cmd.CommandText = "select * from followup_call where follow_id=" & folloid
                Dr = cmd.ExecuteReader()
                Dr.Read()
                'Assign Variables Values
                ptid = Dr("follow_patientid")
                CustomerID = ptid
                docid = Dr("follow_doctorid")
                'Assign Form Values
                TxtCustomer.Text = .Rows.Item(Row).Cells(1).Value.ToString()
                Dtdate.Value = .Rows.Item(Row).Cells(3).Value
                dttime.Value = .Rows.Item(Row).Cells(4).Value.ToString()
                txtNotes.Text = .Rows.Item(Row).Cells(7).Value.ToString()

            End With
            SelectCombo(cmbpatient, ptid, "")
            SelectCombo(cmbdoctor, docid, "")

        Catch ex As Exception

        End Try
        ' Once a row has been clicked, save is disabled and edit enabled, so the loaded call is
        ' updated rather than inserted again; ClearFrm reverses this.
        FormValidate(Me)
        cmdsave.Enabled = False
        cmdedit.Enabled = True
        dttime.Format = DateTimePickerFormat.Time
        PnlCustomer.Visible = False
    End Sub

    Private Sub cmbpatient_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbpatient.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Choosing an employee both sets docid for the next save or edit and refilters the grid by
    ''' that employee.
    ''' </summary>
    Private Sub cmbdoctor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbdoctor.SelectedIndexChanged
        docid = GetItemData(cmbdoctor, -1)
        Call gridfollowups()
    End Sub
    ''' <summary>
    ''' Inserts a new follow-up once the form checks, the module permission, a chosen customer, and
    ''' a date and time not in the past all pass. It then reloads the grid and clears the form.
    ''' </summary>
    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        If TextValidation(Me) = False Then
            Exit Sub
        End If
        ' When the module is not enabled, the user is offered the upgrade page in the browser, and
        ' the save stops whichever answer is given.
        If Not MoSch.Access_Follow Then
            If MsgBox("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", _
                MsgBoxStyle.Information + vbYesNo, Company) = MsgBoxResult.Yes Then
                Try
                    System.Diagnostics.Process.Start("http://www.software-vendor.example/Restaurantgate/Restaurant-Software.asp")
                Catch ex As Exception
                    MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Company)
                End Try
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        If CustomerID = 0 Then
            Err.SetError(TxtCustomer, "Cannot leave this Field blank")
            TxtCustomer.Focus()
            Exit Sub
        Else
            Err.Clear()
        End If
        ' Dtdate.Value keeps a time of day, so equality with Date.Today holds only when that time
        ' is midnight, as Load and ClearFrm set it.
        If Dtdate.Value < Date.Today Then
            MsgBox("Cannot enter date before today", MsgBoxStyle.Information, msgTitle)
            Exit Sub
        ElseIf Dtdate.Value = Date.Today And dttime.Value < Date.Now Then
            MsgBox("Cannot enter time before now", MsgBoxStyle.Information, msgTitle)
            Exit Sub
        End If
        Call State()

        selstr = "insert into followup_call(follow_patientid,follow_doctorid,follow_date,follow_time,follow_notes) "

        ' The date is written with LocalFormat and the time as its short time string; only the
        ' notes go as a parameter, bound to the single ? placeholder.
        selstr = selstr & "values(" & ptid & "," & docid & ",'" & Format(Dtdate.Value, LocalFormat) & "','" & _
            dttime.Value.ToShortTimeString & "',?)"

        cmd.CommandText = selstr
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@notes", txtNotes.Text)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()

        MsgBox(msgSuccess, , msgTitle)
        State()
        ' The grid is reloaded for the day in view before ClearFrm moves Dtdate to today, which
        ' refreshes the grid again through Dtdate_ValueChanged when the day differs.
        gridfollowups()
        Call ClearFrm()
    End Sub
    ''' <summary>
    ''' Updates the loaded follow-up. It runs the same checks as save, and folloid must also have
    ''' been set by a grid click.
    ''' </summary>
    Private Sub cmdedit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdedit.Click
        If TextValidation(Me) = False Then
            Exit Sub
        End If
        If Not MoSch.Access_Follow Then
            If MsgBox("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", _
                MsgBoxStyle.Information + vbYesNo, Company) = MsgBoxResult.Yes Then
                Try
                    System.Diagnostics.Process.Start("http://www.software-vendor.example/Restaurantgate/Restaurant-Software.asp")
                Catch ex As Exception
                    MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Company)
                End Try
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        If folloid = 0 Then Exit Sub
        If CustomerID = 0 Then
            Err.SetError(TxtCustomer, "Cannot leave this Field blank")
            TxtCustomer.Focus()
            Exit Sub
        Else
            Err.Clear()
        End If
        If Dtdate.Value < Date.Today Then
            MsgBox("Cannot enter date before today", MsgBoxStyle.Information, msgTitle)
            Exit Sub
        ElseIf Dtdate.Value = Date.Today Then
            dttime.Format = DateTimePickerFormat.Time
            ' For today only hours and minutes are compared, so a time in the current minute
            ' passes: at 10:30:40, dttime 10:30 gives 630 against 630 and is accepted.
            Dim vartims As Integer = dttime.Value.Hour * 60 + dttime.Value.Minute
            Dim curtim As Integer = Date.Now.Hour * 60 + Date.Now.Minute
            If vartims < curtim Then
                Err.SetError(dttime, "Cannot enter time before now")
                MsgBox("Cannot enter time before now", MsgBoxStyle.Information, msgTitle)
                Exit Sub
            End If
        End If
        State()

        ' All four columns are rewritten, so changing the customer or employee before editing
        ' moves the call to them; the notes are the only parameter.
        Sql = "update followup_call set follow_date='" & _
              Format(Dtdate.Value, LocalFormat) & "',follow_time='" & _
               dttime.Value.ToShortTimeString & "',follow_patientid=" & _
           ptid & ",follow_doctorid =" & docid & _
            ",follow_Notes=? where follow_id=" & folloid
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@notes", txtNotes.Text)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        MsgBox(msgEdited, MsgBoxStyle.OkOnly, msgTitle)
        gridfollowups()
        Call ClearFrm()
    End Sub

    ''' <summary>
    ''' Deletes the loaded follow-up after a Yes to the confirmation; with folloid at 0 nothing
    ''' happens.
    ''' </summary>
    Private Sub cmddelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmddelete.Click
        If folloid = 0 Then Exit Sub
        If MsgBox(msgDeleteCo, MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.Yes Then
            State()
            Sql = "delete from followup_call where follow_id=" & folloid
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            MsgBox(msgDeleted, MsgBoxStyle.OkOnly, msgTitle)
            gridfollowups()
            Call ClearFrm()
        Else : Exit Sub
        End If
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Close()
    End Sub
    ''' <summary>
    ''' Returns the form to new-entry mode: ids zeroed, search panel hidden, date at today's
    ''' midnight, time now, save enabled and edit disabled.
    ''' </summary>
    Private Sub ClearFrm()
        ApplyFormat(Dtdate)
        CustomerID = 0
        folloid = 0
        ' Clearing TxtCustomer raises TextChanged, and PASESR returns on the empty text before it
        ' can show the panel.
        TxtCustomer.Text = ""
        PnlCustomer.Visible = False
        ' When the index was not already 0, this raises cmbdoctor_SelectedIndexChanged, which
        ' reloads the grid without the employee filter.
        cmbdoctor.SelectedIndex = 0
        Dtdate.Value = Date.Today
        dttime.Value = Date.Now
        txtNotes.Text = ""
        CheckBox1.Checked = False
        cmdsave.Enabled = True
        FormValidate(Me)
        cmdedit.Enabled = False
        dttime.Value = Date.Now
        dttime.Format = DateTimePickerFormat.Time
        ApplyFormat(Dtdate)
        Err.Clear()
    End Sub

    Private Sub cmdClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        ClearFrm()
    End Sub

    ''' <summary>
    ''' Rebuilds the reminder_follow view for the day in Dtdate and then opens the report window.
    ''' </summary>
    Private Sub cmdprint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdprint.Click
        Cursor = Cursors.WaitCursor
        ReportState()
        'prepare selection formula
        Gs_SelectionFormula = ""
        ' The old view is dropped first so the create below does not meet an existing one; the
        ' error raised when no view exists yet is ignored.
        Try
            State()
            cmd.CommandText = "Drop View reminder_follow"
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        State()
        Sql = "create view reminder_follow as  SELECT followup_call.follow_id, " & _
            "IIf(CustomerFile.[PersonCompany]=0,CustomerFile.Customer_Name,CustomerFile.Company_Name) AS name, " & _
            "EMPLOYEES.emp_firstname+' '+EMPLOYEES.emp_lastname AS Employee, followup_call.follow_date, " & _
            "followup_call.follow_time, CustomerFile.mobile, CustomerFile.phone,followup_call.follow_Notes " & _
      "FROM (followup_call INNER JOIN CustomerFile ON followup_call.follow_patientid = CustomerFile.Id) " & _
      "INNER JOIN EMPLOYEES ON followup_call.follow_doctorid = EMPLOYEES.empId "
        ' Only the date goes into the view; the customer and employee filters of the grid are not
        ' applied to the printout. A view takes no parameter, so the day is written month first,
        ' as Jet reads a #date# whatever the culture.
        cmd.CommandText = Sql & " where  follow_date=#" & Format(Dtdate.Value, "MM\/dd\/yyyy") & "# "
        cmd.ExecuteNonQuery()
        'call report
        Gs_SelectionFormula = ""
        Gd_Report = ReportsType.remind_follow
        frmReport.Show()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Any change of day, including the one ClearFrm makes, reloads the grid.
    ''' </summary>
    Private Sub Dtdate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dtdate.ValueChanged
        Call gridfollowups()
    End Sub


    Private Sub picExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picExit.Click
        PnlCustomer.Visible = False
    End Sub

    ''' <summary>
    ''' Each keystroke reruns the customer search.
    ''' </summary>
    Private Sub TxtCustomer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCustomer.TextChanged
        PASESR()
    End Sub
    ''' <summary>
    ''' Searches customers for the trimmed text, as a number when IsNumeric says so, passing
    ''' cmbrec's index, and shows the results in the panel.
    ''' </summary>
    Private Sub PASESR()
        Try
            If Trim(TxtCustomer.Text) = "" Then
                Exit Sub
            End If
            GrdCustomer.DataSource = PatientSearch(IsNumeric(Trim(TxtCustomer.Text)), cmbrec.SelectedIndex, Trim(TxtCustomer.Text))
            With GrdCustomer
                ' Columns 0, 3, 4, 6 and 7 of the result are hidden; GrdCustomer_CellClick reads
                ' the id from column 0 and the name from column 2.
                .Columns(0).Visible = False
                .Columns(3).Visible = False
                .Columns(4).Visible = False
                .Columns(6).Visible = False
                .Columns(7).Visible = False
            End With
        Catch ex As Exception
        End Try
        ' The panel is shown even when the search or the column step throws, but not when the text
        ' is empty.
        GrdCustomer.Visible = True
        PnlCustomer.Visible = True
        picExit.Visible = True
    End Sub
    ''' <summary>
    ''' Builds a prefix search over CustomerFile for TxtCustomer's text: N true searches Mobile,
    ''' otherwise the name columns for the kind given by [Type].
    ''' </summary>
    Private Sub subGridPatient(ByVal N As Boolean)
        Dim strsearch As String = ""
        Dim strsort As String = ""
        Dim paramCount As Integer = 0
        'Build Search Criteria
        '1)Search by Mobile
        strsearch = " where PersonCompany = " & [Type]
        If N = True Then 'number
            If Trim(TxtCustomer.Text) <> "" Then
                If strsearch = "" Then
                    strsearch = "(Mobile like ?)"
                Else
                    strsearch = strsearch & " and (Mobile like ?)"
                End If
                ' paramCount must equal the number of ? placeholders added, since the loop below
                ' binds exactly that many values.
                paramCount = 1
            End If
        Else 'string
            If Trim(TxtCustomer.Text) <> "" Then
                If [Type] = 0 Then 'Customer
                    If strsearch = "" Then
                        strsearch = "(Customer_Name like ? or Customer_Name like ?) "
                    Else
                        strsearch = strsearch & " and (Customer_Name like ? or Customer_Name like ?) "
                    End If
                    paramCount = 2
                Else 'company
                    If strsearch = "" Then
                        strsearch = "(Company_Name like ? or Company_Name like ? or Company_NameContact like ? or Company_NameContact like ?) "
                    Else
                        strsearch = strsearch & " and (Company_Name like ? or Company_Name like ? or Company_NameContact like ? or Company_NameContact like ?) "
                    End If
                    paramCount = 4
                End If
            End If
        End If
        State()
        ds.Tables.Clear()
        strsort = ""
        If [Type] = 0 Then
            ' Column 2 holds the person's name or the company name, and GrdCustomer_CellClick
            ' copies it into TxtCustomer.
            Sql = "Select Id,File as [File #],Customer_Name as Name,Mobile as Mobile From CustomerFile "
            strsort = " ORDER BY Customer_Name"
        Else
            Sql = "Select Id,File as [File #],Company_Name as Company,Company_NameContact as [Contact Name],Mobile as [Contact Mobile] From CustomerFile "
            strsort = " ORDER BY Company_NameContact"
        End If
        If strsearch <> "" Then
            Sql = Sql & " " & strsearch & "" & strsort
        Else
            Sql = Sql & strsort
        End If
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        For i As Integer = 1 To paramCount
            ' Every placeholder gets the same trimmed text plus %, so "055" becomes "055%" and
            ' matches values that start with it.
            cmd.Parameters.AddWithValue("?", Trim(TxtCustomer.Text) & "%")
        Next
        ad.SelectCommand = cmd
        ad.Fill(ds, "CustomerFile")
        cmd.Parameters.Clear()
        GrdCustomer.DataSource = ds.Tables("CustomerFile")
        With GrdCustomer
            .Columns(0).Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Takes the clicked customer: the id from hidden column 0 and the display text from column 2,
    ''' then hides the panel and refilters the grid by that customer.
    ''' </summary>
    Private Sub GrdCustomer_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdCustomer.CellClick
        Dim Row As Integer
        Try
            With GrdCustomer
                Row = .CurrentCell.RowIndex
                CustomerID = .Rows(Row).Cells(0).Value
                ' Setting the text raises TextChanged and reruns PASESR, which shows the panel
                ' again, so the panel is hidden after this assignment.
                TxtCustomer.Text = .Rows(Row).Cells(2).Value.ToString
            End With
            PnlCustomer.Visible = False
            ptid = CustomerID
            Call gridfollowups()
        Catch ex As Exception
            ' On any failure CustomerID falls back to 0, so save and edit refuse until a customer
            ' is picked.
            CustomerID = 0
        End Try
    End Sub

    ' The customer a booking's Follow Up (FrmAPP_Info) hands on, as a pick in GrdCustomer sets it.
    Public Sub SetCustomer(ByVal ID As Integer)
        ' Both ids are set, so a save can go ahead without a pick in GrdCustomer; the grid is not
        ' refiltered here.
        CustomerID = ID
        ptid = ID
    End Sub

    ''' <summary>
    ''' Changing the search kind reruns the search for the current text.
    ''' </summary>
    Private Sub cmbrec_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbrec.SelectedIndexChanged
        PASESR()
    End Sub
End Class
