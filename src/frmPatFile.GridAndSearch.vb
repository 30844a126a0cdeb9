' Builds a filtered customer list from the search controls, shows it in gridPatient, and copies a
' clicked row back into the person or company edit fields. gridView builds two filters side by
' side: a SQL WHERE clause, run through the shared cmd, ad and ds objects, and a report selection
' formula kept in Gs_SelectionFormula, which the list-print handler sets up just before showing
' frmReport. gridView fixes the grid's column positions through the order of its SELECT, and
' gridPatient_CellClick reads cells by those same positions, so the two must change together. The
' clear, delete and search handlers reset fields, set button states and reload the grid. Closing
' the form refreshes combo boxes on whichever form opened it.
Imports System.Management

Partial Public Class frmPatFile
    Inherits System.Windows.Forms.Form

#Region "Methods"

    ''' <summary>
    ''' Runs the customer query for the current search controls and binds the result to gridPatient.
    ''' The date range is always applied. The patient, country, city and mobile conditions are added
    ''' only when their control holds a value. Each condition is appended with "and" after the
    ''' first.
    ''' </summary>
    Public Sub gridView()
        Dim dateFrom As String
        Dim dateTo As String
        Dim Wh As String = ""
        Gs_SelectionFormula = ""
        ' The "yyyy, M, d" pattern gives unpadded month and day, so the formula reads
        ' DateTime(year, month, day, 00, 00, 00). The end value uses 23, 59, 59 so that the whole
        ' last day is covered.
        dateFrom = "DateTime(" & Format(Dtfrom.Value, "yyyy, M, d") & ", 00, 00, 00)"
        dateTo = "DateTime(" & Format(Dtto.Value, "yyyy, M, d") & ", 23, 59, 59)"
        ' Wh is empty at this point, so the date condition always opens the WHERE clause and every
        ' later condition goes through the "and" branch.
        If Wh = "" Then
            Wh = " where Date_Created between ? And ?"
        Else
            Wh = Wh & " AND Date_Created between ? And ?"
        End If
        ' Gs_SelectionFormula was cleared at the start of the method, so the first branch is the
        ' one taken here as well.
        If Gs_SelectionFormula = "" Then
            Gs_SelectionFormula = "{CustomerFile.Date_Created} >=" & dateFrom & " and {CustomerFile.Date_Created} <= " & dateTo & ""
        Else
            Gs_SelectionFormula = Gs_SelectionFormula & " and {CustomerFile.Date_Created} >= " & dateFrom & " and {CustomerFile.Date_Created} <= " & dateTo & ""
        End If
        ' The patient filter goes into the SQL only, and it uses the CustomerID field rather than
        ' the typed text. The report formula gets no patient condition.
        If txtSePatient.Text <> "" Then
            If Wh = "" Then
                Wh = " Where CustomerFile.ID=" & CustomerID
            Else
                Wh = Wh & " and CustomerFile.ID=" & CustomerID
            End If
        End If
        ' Index 0 means no country filter. The selected item's data is inserted without quotes, so
        ' it is compared as a plain value against CustomerFile.Country.
        If cmbSeCountry.SelectedIndex > 0 Then
            If Wh = "" Then
                Wh = "Where CustomerFile.Country=" & GetItemData(cmbSeCountry, -1) & ""
            Else
                Wh = Wh & " and CustomerFile.Country=" & GetItemData(cmbSeCountry, -1) & ""
            End If
            If Gs_SelectionFormula = "" Then
                Gs_SelectionFormula = "{CustomerFile.Country}=" & GetItemData(cmbSeCountry, -1) & ""
            Else
                Gs_SelectionFormula = Gs_SelectionFormula & " and {CustomerFile.Country}=" & GetItemData(cmbSeCountry, -1) & ""
            End If
        End If
        ' The text is trimmed so stray spaces do not break the exact match. Single quotes are
        ' doubled in the SQL text, and in the formula for the city (a mobile holds digits only).
        If txtseCity.Text <> "" Then
            If Wh = "" Then
                Wh = "Where CustomerFile.City='" & Replace(Trim(txtseCity.Text), "'", "''") & "'"
            Else
                Wh = Wh & " and CustomerFile.City='" & Replace(Trim(txtseCity.Text), "'", "''") & "'"
            End If
            If Gs_SelectionFormula = "" Then
                Gs_SelectionFormula = "{CustomerFile.City}='" & Replace(Trim(txtseCity.Text), "'", "''") & "'"
            Else
                Gs_SelectionFormula = Gs_SelectionFormula & " and {CustomerFile.City}='" & Replace(Trim(txtseCity.Text), "'", "''") & "'"

            End If
        End If
        If txtseMobile.Text <> "" Then
            If Wh = "" Then
                Wh = "Where CustomerFile.Mobile='" & Replace(Trim(txtseMobile.Text), "'", "''") & "'"
            Else
                Wh = Wh & " and CustomerFile.Mobile='" & Replace(Trim(txtseMobile.Text), "'", "''") & "'"
            End If
            If Gs_SelectionFormula = "" Then
                Gs_SelectionFormula = "{CustomerFile.Mobile}='" & Trim(txtseMobile.Text) & "'"
            Else
                Gs_SelectionFormula = Gs_SelectionFormula & " and {CustomerFile.Mobile}='" & Trim(txtseMobile.Text) & "'"
            End If
        End If

        ' Called before the first use of cmd in this method, as the other handlers here also do
        ' before running a command.
        State()
        Dim n_CustomerCount As Integer
        Const BasicCustomerCount As Integer = 50

        ds.Tables.Clear()

        ' In the Basic version the count covers every customer, whatever the filter. With 120
        ' customers, for example, 120 >= 50, so TOP 50 is added, and with the descending ID order
        ' only the 50 newest matching rows appear. With 30 customers no TOP is added.
        If MyVersion = Version_Type.Basic Then
            If Not Dr.IsClosed Then Dr.Close()
            Sql = "SELECT Count(CustomerFile.ID) AS COP FROM CustomerFile"
            cmd.CommandText = Sql
            ' ExecuteScalar returns an Object, which is converted implicitly to Integer here.
            n_CustomerCount = cmd.ExecuteScalar

            If Not Dr.IsClosed Then Dr.Close()

            If n_CustomerCount >= BasicCustomerCount Then
                ' The Customer column holds the person's name when PersonCompany is 0 and the
                ' company's name otherwise. The Type column shows 'Person' or 'Company' by the
                ' same test.
                Sql = "SELECT top " & BasicCustomerCount & " CustomerFile.ID, CustomerFile.File,CustomerFile.PersonCompany,iif(CustomerFile.PersonCompany=0,CustomerFile.Customer_Name,CustomerFile.Company_Name) As Customer,iif(CustomerFile.PersonCompany=0,'Person','Company') As Type, CustomerFile.Customer_Title, "
            Else
                Sql = "SELECT CustomerFile.ID, CustomerFile.File,CustomerFile.PersonCompany,iif(CustomerFile.PersonCompany=0,CustomerFile.Customer_Name,CustomerFile.Company_Name) As Customer,iif(CustomerFile.PersonCompany=0,'Person','Company') As Type, CustomerFile.Customer_Title, "
            End If
        Else
            Sql = "SELECT CustomerFile.ID, CustomerFile.File,CustomerFile.PersonCompany,iif(CustomerFile.PersonCompany=0,CustomerFile.Customer_Name,CustomerFile.Company_Name) As Customer,iif(CustomerFile.PersonCompany=0,'Person','Company') As Type, CustomerFile.Customer_Title, "
        End If
        ' The column order fixes the indexes used by the grid setup and by CellClick: 0 ID, 1
        ' File, 2 PersonCompany, 3 Customer, 4 Type, 5 Customer_Title, 6 Email, 7 Customer_Sex, 8
        ' Address, 9 Mobile, 10 Phone, 11 Fax, 12 Zip, 13 State, 14 City, 15 Country, 16
        ' Company_Name, 17 Company_NameContact, 18 Company_EmailContact, 19 Area, 20 Sec, 21
        ' House, 22 Floor, 23 Apt, 24 Date_Created, 25 Notes. Inserting a column shifts every
        ' index after it.
        Sql = Sql & " CustomerFile.Email, CustomerFile.Customer_Sex, CustomerFile.Address, CustomerFile.Mobile, CustomerFile.Phone, CustomerFile.Fax, "
        Sql = Sql & " CustomerFile.Zip, CustomerFile.State, CustomerFile.City, CustomerFile.Country, CustomerFile.Company_Name, CustomerFile.Company_NameContact, CustomerFile.Company_EmailContact, CustomerFile.Area, CustomerFile.Sec, CustomerFile.House, CustomerFile.Floor, CustomerFile.Apt, CustomerFile.Date_Created, CustomerFile.Notes "
        ' No column from TITLES, SEX or Country is selected. Because these are LEFT joins, a
        ' customer with no matching title, sex or country still appears.
        Sql = Sql & "FROM ((CustomerFile LEFT JOIN TITLES ON CustomerFile.Customer_Title = TITLES.TitleId) LEFT JOIN SEX ON CustomerFile.Customer_Sex = SEX.SexId) LEFT JOIN Country ON CustomerFile.Country = Country.locationId " & Wh & ""

        ' Newest customers come first, which is also what makes TOP keep the most recent rows.
        cmd.CommandText = Sql & " Order By CustomerFile.ID DESC"
        ' The two ? placeholders in Wh are filled in the order the parameters are added: the from
        ' date first, then the to date.
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("?", Dtfrom.Value.Date)
        ' 86399 seconds is 24 × 3600 − 1, so the upper bound is 23:59:59 on the chosen day,
        ' matching the formula's end time.
        cmd.Parameters.AddWithValue("?", Dtto.Value.Date.AddSeconds(86399))
        ad.SelectCommand = cmd
        ' ds.Tables was cleared above. Without that, Fill would add the new rows to the old
        ' CustomerFile table instead of replacing them.
        ad.Fill(ds, "CustomerFile")
        ' The parameters are removed after the fill, so the next command run on the shared cmd
        ' does not inherit them.
        cmd.Parameters.Clear()
        gridPatient.DataSource = ds.Tables("CustomerFile")

        ' Hidden columns such as ID, PersonCompany, title, sex, country and the company contact
        ' fields still carry their values, which CellClick reads. Columns 1, 3, 4 and 19 to 23
        ' keep their field names as headers.
        With gridPatient
            .Columns(0).Visible = False
            .Columns(2).Visible = False
            .Columns(5).Visible = False
            .Columns(6).HeaderText = "Email"
            .Columns(7).Visible = False
            .Columns(8).HeaderText = "Address"
            .Columns(9).HeaderText = "Mobile"
            .Columns(10).HeaderText = "Phone"
            .Columns(11).HeaderText = "Fax"
            .Columns(12).HeaderText = "Zip"
            .Columns(13).HeaderText = "State"
            .Columns(14).HeaderText = "City"
            .Columns(15).Visible = False
            .Columns(16).Visible = False
            .Columns(17).Visible = False
            .Columns(18).Visible = False
            .Columns(24).HeaderText = "Date"
            .Columns(24).DefaultCellStyle.Format = DateFormate
            .Columns(25).HeaderText = "Notes"
        End With

    End Sub


#End Region

#Region "control events"

    ''' <summary>
    ''' Copies the current grid row into the edit fields by column position, fills the person or
    ''' company panel according to PersonCompany, and puts the form into edit mode. An exception
    ''' anywhere inside the Try stops the copying at that point without a message. The button states
    ''' after End Try are set either way.
    ''' </summary>
    Private Sub gridPatient_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridPatient.CellClick
        Dim r As Short
        cmdPriList.Enabled = True
        cmdPriPatient.Enabled = True
        Try
            With Me.gridPatient
                r = .CurrentCell.RowIndex
                ' ID comes from hidden column 0. cmdDelete_Click later deletes by this value.
                ID = .Rows(r).Cells(0).Value.ToString
                txtFile.Text = .Rows(r).Cells(1).Value.ToString

                ' A record with an empty File gets a generated number instead. The numbering mode
                ' and prefix are read from the setup table, and the file textbox stays editable
                ' only when numbering is manual.
                If Trim(txtFile.Text) = "" Then
                    State()
                    cmd.CommandText = "select * from setup"
                    Dr = cmd.ExecuteReader
                    Dr.Read()
                    ' HasRows reports whether the setup query returned anything. With no setup
                    ' row, numbering falls back to FileNoNone with an empty prefix.
                    If Dr.HasRows = True Then
                        Gd_Patient_File_No = Dr("setup_patient_file_no")
                        Gs_Patient_File_Prefix = Dr("setup_patient_file_prefix")
                    Else
                        Gd_Patient_File_No = FileNoType.FileNoNone
                        Gs_Patient_File_Prefix = ""
                    End If
                    Dr.Close()
                    txtFile.Enabled = Gd_Patient_File_No = FileNoType.FileNoManual
                    txtFile.Text = Gfn_GenerateFileNo("CustomerFile", "File", Gd_Patient_File_No, Gs_Patient_File_Prefix)
                End If
                ' Column 2 is PersonCompany. Only the matching radio button is left enabled, so a
                ' loaded record cannot be switched between person and company.
                OwnerType = .Rows(r).Cells(2).Value
                If OwnerType = OwnerType_Enum.OwnerPerson Then
                    RDPerson.Checked = True
                Else
                    RDCompany.Checked = True
                End If
                If OwnerType = OwnerType_Enum.OwnerPerson Then
                    txtFirstname.Text = .Rows(r).Cells(3).Value.ToString
                    ' A DBNull country, sex or title becomes 0 before it is passed to SelectCombo.
                    ' Other values go through Val.
                    SelectCombo(cmbCountry, Val(IIf(IsDBNull(.Rows(r).Cells(15).Value), 0, .Rows(r).Cells(15).Value)), "")
                    SelectCombo(cmbSex, Val(IIf(IsDBNull(.Rows(r).Cells(7).Value), 0, .Rows(r).Cells(7).Value)), "")
                    SelectCombo(cmbTitle, Val(IIf(IsDBNull(.Rows(r).Cells(5).Value), 0, .Rows(r).Cells(5).Value)), "")
                    txtMobile.Text = .Rows(r).Cells(9).Value.ToString
                    txtPhone.Text = .Rows(r).Cells(10).Value.ToString
                    txtFax.Text = .Rows(r).Cells(11).Value.ToString
                    txtAddress1.Text = .Rows(r).Cells(8).Value.ToString
                    txtZip.Text = .Rows(r).Cells(12).Value.ToString
                    txtCity.Text = .Rows(r).Cells(14).Value.ToString
                    txtState.Text = .Rows(r).Cells(13).Value.ToString
                    txtEmail.Text = .Rows(r).Cells(6).Value.ToString
                    RDCompany.Enabled = False
                    RDPerson.Enabled = True
                Else
                    txtCompanyName.Text = .Rows(r).Cells(3).Value.ToString

                    SelectCombo(CmbCoCountry, Val(IIf(IsDBNull(.Rows(r).Cells(15).Value), 0, .Rows(r).Cells(15).Value)), "") 'Country
                    ' The company contact fields map DBNull to an empty string. The contact mobile
                    ' reads column 9, the same Mobile column the person panel uses.
                    txtName.Text = IIf(IsDBNull(.Rows(r).Cells(17).Value), "", .Rows(r).Cells(17).Value)
                    TxtContactMob.Text = IIf(IsDBNull(.Rows(r).Cells(9).Value), "", .Rows(r).Cells(9).Value)
                    txtcontactmail.Text = IIf(IsDBNull(.Rows(r).Cells(18).Value), "", .Rows(r).Cells(18).Value)
                    TxtComoanyPhone.Text = .Rows(r).Cells(10).Value.ToString
                    txtCompanyFax.Text = .Rows(r).Cells(11).Value.ToString
                    txtAddress.Text = .Rows(r).Cells(8).Value.ToString
                    TxtCompanyZipCode.Text = .Rows(r).Cells(12).Value.ToString
                    txtCompanyCity.Text = .Rows(r).Cells(14).Value.ToString
                    txtCompanyState.Text = .Rows(r).Cells(13).Value.ToString
                    txtCompanyEmail.Text = .Rows(r).Cells(6).Value.ToString
                    RDPerson.Enabled = False
                    RDCompany.Enabled = True
                End If
                txtArea.Text = .Rows(r).Cells(19).Value.ToString
                txtSec.Text = .Rows(r).Cells(20).Value.ToString
                txtHouse.Text = .Rows(r).Cells(21).Value.ToString
                txtFloor.Text = .Rows(r).Cells(22).Value.ToString
                txtApt.Text = .Rows(r).Cells(23).Value.ToString

                ' The cell text is converted back to a date implicitly. This relies on the current
                ' culture being able to parse the text that ToString produced.
                dtpEntry.Value = (.Rows(r).Cells(24).Value.ToString)
                txtNotes.Text = .Rows(r).Cells(25).Value.ToString
                gridPatient.Visible = True
                GroupBox2.Enabled = True
            End With
        Catch ex As Exception
        End Try
        cmdEdit.Enabled = True
        cmdDelete.Enabled = True
        ' Save is turned off after FormValidate has run, so a loaded record stays in edit mode
        ' whatever FormValidate set.
        FormValidate(Me)
        cmdSave.Enabled = False
        ApplyFormat(dtpEntry)
    End Sub

    Private Sub txtPhone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPhone.TextChanged
        IsNumber(txtPhone)
    End Sub

    Private Sub txtFax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFax.TextChanged
        IsNumber(txtFax)
    End Sub

    Private Sub txtMobile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMobile.TextChanged
        IsNumber(txtMobile)
    End Sub

    Private Sub txtZip_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZip.TextChanged
        ' Replacing Text moves the caret to the start. Putting it back at the end lets typing
        ' continue there.
        txtZip.Text = UCase(txtZip.Text)
        ' Without this line, each typed character would land at the start and the zip code would
        ' appear reversed.
        txtZip.SelectionStart = txtZip.Text.Length
    End Sub

    ''' <summary>
    ''' Opens a mail message to the customer: the person email unless the company radio button is
    ''' checked, otherwise the company email. The mailto: address is handed to the system's handler
    ''' for that scheme.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        If RDCompany.Checked = False Then
            If txtEmail.Text <> "" Then
                System.Diagnostics.Process.Start("mailto:" & txtEmail.Text)
            Else
                MsgBox("This Customer has no Email", MsgBoxStyle.Information, msgTitle)
            End If
        Else
            If txtCompanyEmail.Text <> "" Then

                System.Diagnostics.Process.Start("mailto:" & txtCompanyEmail.Text)

            Else
                MsgBox("That Company has no Email", MsgBoxStyle.Information, msgTitle)
            End If
        End If
    End Sub
#End Region

#Region "Code"

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        clearME()
    End Sub

    ''' <summary>
    ''' Returns the form to new-record mode. It empties the person and company fields and the search
    ''' filters, resets the report and grouping variables, sets both search dates to today, enables
    ''' Save, and disables Edit and Delete.
    ''' </summary>
    Private Sub clearME()
        gridPatient.Visible = True
        GroupBox2.Enabled = True
        OwnerType = OwnerType_Enum.OwnerPerson
        ApplyFormat(Dtfrom)
        ApplyFormat(Dtto)
        cmbSeCountry.SelectedIndex = 0
        cmbTitle.SelectedIndex = 0
        txtFirstname.Text = ""
        txtseCity.Text = ""
        txtseMobile.Text = ""
        cmbGroupBy.SelectedIndex = 0
        txtFile.Text = ""
        txtemployeer.Text = ""
        txtoccupation.Text = ""
        cmbSex.SelectedIndex = 0
        dtpEntry.Value = Now
        txtPhone.Text = ""
        txtFax.Text = ""
        txtMobile.Text = ""
        txtEmail.Text = ""
        txtAddress1.Text = ""
        txtAddress2.Text = ""
        txtCity.Text = ""
        txtState.Text = ""
        txtZip.Text = ""
        cmbCountry.SelectedIndex = 0
        txtArea.Text = ""
        txtSec.Text = ""
        txtHouse.Text = ""
        txtFloor.Text = ""
        txtApt.Text = ""
        txtNotes.Text = ""

        txtSePatient.Text = ""
        txtSePatient.Width = 191

        cmbGroupBy.SelectedIndex = 0
        cmdPriList.Enabled = True
        cmdPriPatient.Enabled = False
        gridResult.Visible = False
        pPoss.Visible = False
        SCond = ""
        NameS = 0
        Gs_SelectionFormula = ""
        SelectQ = "Select * from Patient_Details "

        txtSePatient.Text = ""
        cmbGroupBy.SelectedIndex = 0
        groupType = 0
        NoName = 0
        ' Clears the VB Err object, so no earlier error number is still set after a reset.
        Err.Clear()

        Cmbgraph.SelectedIndex = 0
        ' With both dates set to today, the next gridView call lists only customers created today.
        Dtfrom.Value = Date.Today
        Dtto.Value = Date.Today
        cmdSave.Enabled = True
        FormValidate(Me)
        cmdDelete.Enabled = False
        cmdEdit.Enabled = False
        ' CustomerID is reset so that a later search no longer filters on the last chosen patient.
        CustomerID = 0

        TxtComoanyPhone.Text = ""
        txtCompanyCity.Text = ""
        txtCompanyEmail.Text = ""
        txtCompanyFax.Text = ""
        txtCompanyName.Text = ""
        txtCompanyState.Text = ""
        TxtCompanyZipCode.Text = ""
        txtAddress.Text = ""
        txtName.Text = ""
        txtcontactmail.Text = ""
        TxtContactMob.Text = ""
        CmbCoCountry.SelectedIndex = 0
        ApplyFormat(Dtfrom)
        ApplyFormat(Dtto)


        ApplyFormat(dtpEntry)

        RDPerson.Enabled = True
        RDCompany.Enabled = True
        RDPerson.Checked = True
        loadClinicData()
    End Sub


    ''' <summary>
    ''' Deletes the selected customer by ID without asking for confirmation, then clears the form
    ''' and reloads the grid. An ID of 0 means no row was selected. Because clearME sets both dates
    ''' to today, the reloaded grid shows only today's customers.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If ID = 0 Then Exit Sub
        State()
        Sql = "Delete From CustomerFile Where ID=" & ID & ""
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()
        MsgBox("Data Was Deleted Successfuly", MsgBoxStyle.OkOnly, msgTitle)
        clearME()
        Me.gridView()
        cmdSave.Enabled = True
        cmdEdit.Enabled = False
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the current filters. It also refreshes Gs_SelectionFormula as a side
    ''' effect of gridView.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        cmdPriList.Enabled = True
        cmdPriPatient.Enabled = True
        Me.gridView()
        clickS = False
    End Sub

    ''' <summary>
    ''' gridView rebuilds both the grid and Gs_SelectionFormula from the current filters, so the
    ''' report receives the same date, country, city and mobile conditions as the grid. The group-by
    ''' index then selects the report: 0 gives files, 1 gives by type, 2 gives by city. Any other
    ''' index leaves Gd_Report as it was.
    ''' </summary>
    Private Sub cmdPriList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPriList.Click
        ReportState()
        ' gridView also clears this value as its first step before rebuilding it.
        Gs_SelectionFormula = ""
        Me.Cursor = Cursors.WaitCursor
        Me.gridView()
        grtype1 = cmbGroupBy.SelectedIndex
        Select Case grtype1
            Case 0
                Gd_Report = ReportsType.CustomerFiles
            Case 1
                Gd_Report = ReportsType.CustomerFilesType
            Case 2
                Gd_Report = ReportsType.CustomerFilesCity

        End Select

        frmReport.Show()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The first selection change only sets the firstLoad flag. Each later change enables list
    ''' printing and disables single-patient printing. The same pattern repeats in the handlers
    ''' below, each with its own flag.
    ''' </summary>
    Private Sub cmbSeDoctor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If firstLoad2 = 0 Then
            firstLoad2 = 1
        Else
            cmdPriList.Enabled = True
            cmdPriPatient.Enabled = False
        End If
    End Sub

    Private Sub cmbSeGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If firstLoad3 = 0 Then
            firstLoad3 = 1
        Else
            cmdPriList.Enabled = True
            cmdPriPatient.Enabled = False
        End If

    End Sub

    Private Sub cmbSeInsuCo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If firstLoad4 = 0 Then
            firstLoad4 = 1
        Else
            cmdPriList.Enabled = True
            cmdPriPatient.Enabled = False
        End If
    End Sub

    Private Sub cmbSeSex_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If firstLoad5 = 0 Then
            firstLoad5 = 1
        Else
            cmdPriList.Enabled = True
            cmdPriPatient.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This handler is wired through Handles, so a change of search country after the first one
    ''' disables single-patient printing until the next search or row click.
    ''' </summary>
    Private Sub cmbSeCountry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeCountry.SelectedIndexChanged
        If firstLoad6 = 0 Then
            firstLoad6 = 1
        Else
            cmdPriList.Enabled = True
            cmdPriPatient.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Entering the patient search box switches the print buttons to list mode.
    ''' </summary>
    Private Sub txtSePatient_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSePatient.Enter
        cmdPriList.Enabled = True
        cmdPriPatient.Enabled = False
    End Sub

    ''' <summary>
    ''' When this form was opened from another form, that form's patient, doctor or customer combo
    ''' boxes are reloaded so a customer added here shows up there. Frm_Enum selects which form to
    ''' refresh.
    ''' </summary>
    Private Sub frmPatFile_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If frmOpen = True Then
            If Frm_Enum = FormName.PatientMedical Then
                frmPatMedical.WindowState = FormWindowState.Normal
                frmPatMedical.cmbPatient.Items.Clear()
                frmPatMedical.cmbSePat.Items.Clear()
                frmPatMedical.cmbSeDoctor.Items.Clear()
                ' The allEmp text goes into an IN list, so the patient combos list only patients
                ' of those doctors. LoadComboAdd also adds a "-Add New-" entry.
                LoadComboAdd(frmPatMedical.cmbPatient, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+patient_mi+' '+patient_lastname as name from PATIENT_DETAILS where patient_doctor in (" & allEmp & ")order by patient_firstname", "-Select-", "-Add New-", 0)
                LoadCombo(frmPatMedical.cmbSePat, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+patient_mi+' '+patient_lastname as name from PATIENT_DETAILS where patient_doctor in (" & allEmp & ")order by patient_firstname", "-Select-", 0)
                LoadCombo(frmPatMedical.cmbSeDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 and empId in (" & allEmp & ")  order by emp_firstname", "-Select-", 0)
                frmPatMedical.gridView()
                frmPatMedical.gridViewDia()

            ElseIf Frm_Enum = FormName.Prescription Then
                PatientPrescription.WindowState = FormWindowState.Normal
                PatientPrescription.cmbPatient.Items.Clear()
                PatientPrescription.cmbSePat.Items.Clear()
                PatientPrescription.cmbSeDoctor.Items.Clear()
                LoadComboAdd(PatientPrescription.cmbPatient, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+patient_mi+' '+patient_lastname as name from PATIENT_DETAILS where patient_doctor in (" & allEmp & ") order by patient_firstname", "-Select-", "-Add New-", 0)
                LoadCombo(PatientPrescription.cmbSePat, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+patient_mi+' '+patient_lastname as name from PATIENT_DETAILS where patient_doctor in (" & allEmp & ")order by patient_firstname", "-Select-", 0)
                LoadCombo(PatientPrescription.cmbSeDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 and empId in (" & allEmp & ")  order by emp_firstname", "-Select-", 0)
                PatientPrescription.gridView()
                PatientPrescription.gridViewDia()

            ElseIf Frm_Enum = FormName.newpatphoto Then
                frmnewPatPhoto.WindowState = FormWindowState.Normal
                frmnewPatPhoto.cmbPatient.Items.Clear()
                LoadComboAdd(frmnewPatPhoto.cmbPatient, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+patient_mi+' '+patient_lastname as name from PATIENT_DETAILS where patient_doctor in (" & allEmp & ")order by patient_firstname", "-Select-", "-Add New-", 0)
            ElseIf Frm_Enum = FormName.Invoice Then
                frmInvoice.WindowState = FormWindowState.Normal
                frmInvoice.cmbPatient.Items.Clear()
                ' The invoice combo names each customer by the same person-or-company rule that
                ' gridView uses.
                LoadComboAdd(frmInvoice.cmbPatient, "CustomerFile", "SELECT CustomerFile.ID as code,iif(CustomerFile.PersonCompany=0,CustomerFile.Customer_Name,CustomerFile.Company_Name) As name From  CustomerFile", "-Select-", "-Add New-", 0)
            End If
            ' frmOpen is reset so that a later close of this form does not reload the other form
            ' again.
            frmOpen = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Runs on every change of the search text, including the two times clearME empties it.
    ''' </summary>
    Private Sub txtSePatient_TextChanged(sender As Object, e As EventArgs) Handles txtSePatient.TextChanged
        PASESR()
    End Sub

End Class
