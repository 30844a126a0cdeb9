' Keeps a table of customer files, each either a person or a company, and shows the saved rows in
' a grid. On load, the form fills its lookup combos, reads the setup row to decide how file
' numbers are made, and proposes the next number. Save validates the fields for the selected owner
' type and inserts a CustomerFile row. Edit runs the same checks and updates the row whose key is
' in ID. Both handlers use the command object cmd and the OwnerType value, so parameters are
' cleared around each statement; after success they clear the form and rebuild the grid.
Imports System.Data.OleDb
Imports System.IO
Partial Public Class frmPatFile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses elsewhere in the class can attach to these
    ''' controls' events.
    ''' </summary>
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents pPoss As System.Windows.Forms.Panel
    Friend WithEvents lbexit As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GrdCustomer As System.Windows.Forms.DataGridView
    Friend WithEvents cmbrec As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label

    Private Sub frmPatFile_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
         NormalizeAll()
    End Sub
    Private Sub frmPatFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' frmLoad runs before the button colors below are set, so those colors are the last ones
        ' applied.
        Call frmLoad(Me)
        cmdClear.BackColor = colors.cmd_clear
        cmdSave.BackColor = colors.cmd_save
        cmdEdit.BackColor = colors.cmd_edit
        cmdClose.BackColor = System.Drawing.Color.White
        cmdSearch.BackColor = colors.cmd_search
        cmdPriList.BackColor = colors.cmd_print
        cmdPriPatient.BackColor = colors.cmd_print
        cmdDelete.BackColor = colors.cmd_delete
        cmdgr.BackColor = colors.cmd_print

        ApplyFormat(Dtfrom)
        ApplyFormat(Dtto)


        ' Each combo is filled with code/name pairs from its lookup table. The three country
        ' combos share the same query, so the person, company and search country lists always
        ' match.
        LoadCombo(cmbSex, "sex", "select sexid as code,sex as name from sex order by sex", "Select", 0)
        LoadCombo(cmbTitle, "TITLES", "select TitleId as code,Title as name from TITLES order by Title", "Select", 0)
        LoadCombo(cmbCountry, "PATIENT_NATIONALITY", "select locationId as code,location as name from PATIENT_NATIONALITY order by location", "-Select-", 0)
        LoadCombo(CmbCoCountry, "PATIENT_NATIONALITY", "select locationId as code,location as name from PATIENT_NATIONALITY order by location", "-Select-", 0)
        LoadCombo(cmbSeCountry, "PATIENT_NATIONALITY", "select locationId as code,location as name from PATIENT_NATIONALITY order by location", "-Select-", 0)

        ' Must run before Save can be used, because it sets the file-number mode and prefix that
        ' Edit later reuses when it regenerates a blank file number.
        loadClinicData()
        Cmbgraph.SelectedIndex = 0
        ' FormValidate runs after the combos are filled, so it sees their loaded items.
        Call FormValidate(Me)
        ' The form opens in add mode: loadClinicData enables Save, and Delete and Edit start
        ' disabled here.
        Me.cmdDelete.Enabled = False
        Me.cmdEdit.Enabled = False

        Call ApplyFormat(Dtfrom)
        Call ApplyFormat(Dtto)
        ' The entry date picker gets the same format as the range pickers and stays editable,
        ' because its value is saved as Date_Created.
        Call ApplyFormat(dtpEntry)
        dtpEntry.Enabled = True


        ' Index 1 selects the second entry of cmbrec, so that combo needs at least two items at
        ' this point.
        cmbrec.SelectedIndex = 1

    End Sub

    Private Sub loadClinicData()
        ' State() is called before every database access in this form.
        State()
        cmd.CommandText = "select * from setup"
        Dr = cmd.ExecuteReader
        ' Read is called before HasRows is checked. If the setup table is empty, the numbering
        ' mode falls back to FileNoNone with an empty prefix.
        Dr.Read()
        If Dr.HasRows Then
            Gd_Patient_File_No = Dr("setup_patient_file_no")
            Gs_Patient_File_Prefix = Dr("setup_patient_file_prefix")
        Else
            Gd_Patient_File_No = FileNoType.FileNoNone
            Gs_Patient_File_Prefix = ""
        End If
        ' The file-number box can be typed in only when numbering is manual; in every other mode
        ' it just shows the generated value.
        txtFile.Enabled = (Gd_Patient_File_No = FileNoType.FileNoManual)
        ' The proposal is built from the File column of CustomerFile together with the setup mode
        ' and prefix.
        Me.txtFile.Text = Gfn_GenerateFileNo("CustomerFile", "File", Gd_Patient_File_No, Gs_Patient_File_Prefix)

        cmbGroupBy.SelectedIndex = 0
        txtSePatient.Width = 191
        txtSePatient.Visible = True
        gridView()
        cmdSave.Enabled = True
        cmdEdit.Enabled = False
        cmdPriList.Enabled = True
        ' Printing a single patient stays off until a record is loaded; the list can be printed
        ' straight away.
        cmdPriPatient.Enabled = False
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Nothing happens unless TextValidation passes for the whole form. The checks below are
        ' the ones specific to each owner type.
        If TextValidation(Me) = False Then
        Else

            'Check Trial Version
            If ISTrial = True Then
                Call State()
                ' In the trial, the current number of rows decides the limit. With 9 rows the
                ' insert is allowed and brings the count to 10; with 10 or more the save is
                ' refused.
                cmd.CommandText = "Select Count(ID) from CustomerFile"
                Dim pRecords As Integer = cmd.ExecuteScalar
                If pRecords >= 10 Then
                    ' Whether the user answers Yes or No, the save is abandoned. Yes only tries to
                    ' open the registration page in the default browser, and a failure there shows
                    ' a connection error message.
                    If MsgBox("Only 10 Records  allowed in the trial version!, Would you like to register your version now?!", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                        Try
                            Process.Start("http://www.vendor.example/Restaurantgate/Restaurant-Software.asp")
                        Catch er As Exception
                            MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
                        End Try
                        Exit Sub
                    Else
                        Exit Sub
                    End If
                End If
            End If

            ' The person radio button alone decides the branch; if it is not checked, the record
            ' is treated as a company.
            If RDPerson.Checked = True Then
                OwnerType = OwnerType_Enum.OwnerPerson
            Else
                OwnerType = OwnerType_Enum.OwnerCompany
            End If
            Try
                ' A blank file number stops the save here. Edit handles the same case differently
                ' and regenerates the number instead.
                If txtFile.Text = "" Then Err.SetError(Me.txtFile, "Cannot leave this Field blank") : Exit Sub Else Err.Clear()
            Catch ex As Exception
            End Try

            If OwnerType = OwnerType_Enum.OwnerPerson Then

                ' Each check exits at the first failure, so only one field is flagged per attempt.
                ' Index 0 of the title and sex combos counts as no choice.
                If cmbTitle.SelectedIndex = 0 Then Err.SetError(Me.cmbTitle, "Cannot leave this Field blank") : Exit Sub Else Err.Clear()
                If txtFirstname.Text = "" Then Err.SetError(Me.txtFirstname, "Cannot leave this Field blank") : Exit Sub Else Err.Clear()
                If cmbSex.SelectedIndex = 0 Then Err.SetError(Me.cmbSex, "Cannot leave this Field blank") : Exit Sub Else Err.Clear()
                ' Email is optional, but when it is filled it must pass ChkValidEmail. On failure
                ' the field gets focus with its text selected so it can be retyped.
                If Trim(txtEmail.Text) <> "" Then
                    If Not ChkValidEmail(Trim(txtEmail.Text)) Then Err.SetError(Me.txtEmail, "Enter valed Email Address") : Me.txtEmail.Focus() : Me.txtEmail.SelectAll() : Exit Sub Else Err.Clear()
                Else
                    Err.Clear()
                End If
                ' For a person, the mobile number is the one required contact field.
                If txtMobile.Text = "" Then Err.SetError(Me.txtMobile, "Cannot leave this Field blank") : Exit Sub Else Err.Clear()

            Else
                ' For a company, the company name and the contact's mobile number are required.
                ' Both the company email and the contact email are optional but checked when
                ' present.
                If txtCompanyName.Text = "" Then Err.SetError(Me.txtCompanyName, "Cannot leave this Field blank") : Exit Sub Else Err.Clear()
                If Trim(txtCompanyEmail.Text) <> "" Then
                    If Not ChkValidEmail(Trim(txtCompanyEmail.Text)) Then Err.SetError(Me.txtCompanyEmail, "Enter valed Email Address") : Me.txtCompanyEmail.Focus() : Me.txtCompanyEmail.SelectAll() : Exit Sub Else Err.Clear()
                Else
                    Err.Clear()
                End If
                If Trim(txtcontactmail.Text) <> "" Then
                    If Not ChkValidEmail(Trim(txtcontactmail.Text)) Then Err.SetError(Me.txtcontactmail, "Enter valed Email Address") : Me.txtcontactmail.Focus() : Me.txtcontactmail.SelectAll() : Exit Sub Else Err.Clear()
                Else
                    Err.Clear()
                End If
                If TxtContactMob.Text = "" Then Err.SetError(Me.TxtContactMob, "Cannot leave this Field blank") : Exit Sub Else Err.Clear()
            End If

            State()
            Try

                ' cmd is reused across methods, so leftover parameters from an earlier statement
                ' must be removed before the new ones are added.
                cmd.Parameters.Clear()
                If OwnerType = OwnerType_Enum.OwnerPerson Then
                    ' With OleDb, parameters bind by position rather than by name, so the
                    ' AddWithValue calls below must follow the column order of this list exactly.
                    Sql = "Insert Into CustomerFile" & "(PersonCompany,Customer_Name,Customer_Title,Email,Customer_Sex,Address,Mobile,Phone,Fax,Zip,State,City,Country,Area,Sec,House,Floor,Apt,File,Date_Created,Notes)" & _
                        "Values(@PersonCompany,@Customer_Name,@Customer_Title,@Email,@Customer_Sex,@Address,@Mobile,@Phone,@Fax,@Zip,@State,@City,@Country,@Area,@Sec,@House,@Floor,@Apt,@File,@Date_Created,@Notes)"
                    ' PersonCompany stores the owner type so a row can later be read with the
                    ' right set of columns. Person rows leave the Company_* columns unset, and
                    ' company rows leave name, title and sex unset.
                    cmd.Parameters.AddWithValue("@PersonCompany", OwnerType)
                    cmd.Parameters.AddWithValue("@Customer_Name", Trim(txtFirstname.Text))
                    ' The title is stored as a string through CStr, while sex and country are
                    ' passed as GetItemData returns them.
                    cmd.Parameters.AddWithValue("@Customer_Title", CStr(GetItemData(cmbTitle, -1)))
                    cmd.Parameters.AddWithValue("@Email", Trim(txtEmail.Text))
                    cmd.Parameters.AddWithValue("@Customer_Sex", GetItemData(cmbSex, -1))
                    cmd.Parameters.AddWithValue("@Address", Trim(txtAddress1.Text))
                    cmd.Parameters.AddWithValue("@Mobile", Trim(txtMobile.Text))
                    cmd.Parameters.AddWithValue("@Phone", Trim(txtPhone.Text))
                    cmd.Parameters.AddWithValue("@Fax", Trim(txtFax.Text))
                    cmd.Parameters.AddWithValue("@Zip", Trim(txtZip.Text))
                    cmd.Parameters.AddWithValue("@State", Trim(txtState.Text))
                    cmd.Parameters.AddWithValue("@City", Trim(txtCity.Text))
                    cmd.Parameters.AddWithValue("@Country", GetItemData(cmbCountry, -1))
                    cmd.Parameters.AddWithValue("@Area", Trim(txtArea.Text))
                    cmd.Parameters.AddWithValue("@Sec", Trim(txtSec.Text))
                    cmd.Parameters.AddWithValue("@House", Trim(txtHouse.Text))
                    cmd.Parameters.AddWithValue("@Floor", Trim(txtFloor.Text))
                    cmd.Parameters.AddWithValue("@Apt", Trim(txtApt.Text))
                    cmd.Parameters.AddWithValue("@File", Trim(txtFile.Text))
                    ' The date is sent as text in LocalFormat rather than as a date value, so the
                    ' stored form depends on that format string.
                    cmd.Parameters.AddWithValue("@Date_Created", Format(dtpEntry.Value, LocalFormat))
                    cmd.Parameters.AddWithValue("@Notes", Trim(txtNotes.Text))
                Else

                    Sql = "Insert Into CustomerFile" & "(PersonCompany,Company_Name,Email,Address,Mobile,Phone,Fax,Zip,State,City,Country,Company_NameContact,Company_EmailContact,Area,Sec,House,Floor,Apt,File,Date_Created,Notes)" & _
                        "Values(@PersonCompany,@Company_Name,@Email,@Address,@Mobile,@Phone,@Fax,@Zip,@State,@City,@Country,@Company_NameContact,@Company_EmailContact,@Area,@Sec,@House,@Floor,@Apt,@File,@Date_Created,@Notes)"
                    cmd.Parameters.AddWithValue("@PersonCompany", OwnerType)
                    cmd.Parameters.AddWithValue("@Company_Name", Trim(txtCompanyName.Text))
                    cmd.Parameters.AddWithValue("@Email", Trim(txtCompanyEmail.Text))
                    ' Company rows take their address from txtAddress, while person rows use
                    ' txtAddress1. Area, Sec, House, Floor and Apt come from the same boxes for
                    ' both owner types.
                    cmd.Parameters.AddWithValue("@Address", Trim(txtAddress.Text))
                    ' A company's Mobile column holds the contact person's mobile, the field that
                    ' validation required.
                    cmd.Parameters.AddWithValue("@Mobile", Trim(TxtContactMob.Text))
                    cmd.Parameters.AddWithValue("@Phone", Trim(TxtComoanyPhone.Text))
                    cmd.Parameters.AddWithValue("@Fax", Trim(txtCompanyFax.Text))
                    cmd.Parameters.AddWithValue("@Zip", Trim(TxtCompanyZipCode.Text))
                    cmd.Parameters.AddWithValue("@State", Trim(txtCompanyState.Text))
                    cmd.Parameters.AddWithValue("@City", Trim(txtCompanyCity.Text))
                    cmd.Parameters.AddWithValue("@Country", GetItemData(CmbCoCountry, -1))
                    cmd.Parameters.AddWithValue("@Company_NameContact", Trim(txtName.Text))
                    cmd.Parameters.AddWithValue("@Company_EmailContact", Trim(txtcontactmail.Text))
                    cmd.Parameters.AddWithValue("@Area", Trim(txtArea.Text))
                    cmd.Parameters.AddWithValue("@Sec", Trim(txtSec.Text))
                    cmd.Parameters.AddWithValue("@House", Trim(txtHouse.Text))
                    cmd.Parameters.AddWithValue("@Floor", Trim(txtFloor.Text))
                    cmd.Parameters.AddWithValue("@Apt", Trim(txtApt.Text))
                    cmd.Parameters.AddWithValue("@File", Trim(txtFile.Text))
                    cmd.Parameters.AddWithValue("@Date_Created", Format(dtpEntry.Value, LocalFormat))
                    cmd.Parameters.AddWithValue("@Notes", Trim(txtNotes.Text))
                End If
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
                ' Clearing after execution as well leaves cmd empty for the next caller.
                cmd.Parameters.Clear()

                MsgBox(msgSuccess, MsgBoxStyle.OkOnly, msgTitle)
                ' The form is cleared and the grid refreshed only after a successful insert. If
                ' the insert throws, the entered data stays on screen so the user can retry.
                clearME()
                gridView()
            Catch ex As Exception
                MsgBox(msgError, MsgBoxStyle.Critical, msgTitle)
            End Try


        End If
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        If TextValidation(Me) = False Then
        Else

            ' The owner type is re-read from the radio button, so switching it before Edit changes
            ' which columns the update writes.
            If RDPerson.Checked = True Then
                OwnerType = OwnerType_Enum.OwnerPerson
            Else
                OwnerType = OwnerType_Enum.OwnerCompany
            End If
            Try
                ' A blank file number is replaced with a freshly generated one using the mode and
                ' prefix read at load. Any error while doing this is ignored and the update
                ' continues.
                If txtFile.Text = "" Then
                    txtFile.Enabled = (Gd_Patient_File_No = FileNoType.FileNoManual)
                    txtFile.Text = Gfn_GenerateFileNo("CustomerFile", "File", Gd_Patient_File_No, Gs_Patient_File_Prefix)
                End If
            Catch ex As Exception
            End Try

            If OwnerType = OwnerType_Enum.OwnerPerson Then

                ' These are the same validation rules as in Save, and they must be kept in step
                ' with them.
                If cmbTitle.SelectedIndex = 0 Then Err.SetError(Me.cmbTitle, "Cannot leave this Field blank") : Exit Sub Else Err.Clear()
                If txtFirstname.Text = "" Then Err.SetError(Me.txtFirstname, "Cannot leave this Field blank") : Exit Sub Else Err.Clear()
                If cmbSex.SelectedIndex = 0 Then Err.SetError(Me.cmbSex, "Cannot leave this Field blank") : Exit Sub Else Err.Clear()
                If Trim(txtEmail.Text) <> "" Then
                    If Not ChkValidEmail(Trim(txtEmail.Text)) Then Err.SetError(Me.txtEmail, "Enter valed Email Address") : Me.txtEmail.Focus() : Me.txtEmail.SelectAll() : Exit Sub Else Err.Clear()
                Else
                    Err.Clear()
                End If
                If txtMobile.Text = "" Then Err.SetError(Me.txtMobile, "Cannot leave this Field blank") : Exit Sub Else Err.Clear()


            Else
                If txtCompanyName.Text = "" Then Err.SetError(Me.txtCompanyName, "Cannot leave this Field blank") : Exit Sub Else Err.Clear()
                If Trim(txtCompanyEmail.Text) <> "" Then
                    If Not ChkValidEmail(Trim(txtCompanyEmail.Text)) Then Err.SetError(Me.txtCompanyEmail, "Enter valed Email Address") : Me.txtCompanyEmail.Focus() : Me.txtCompanyEmail.SelectAll() : Exit Sub Else Err.Clear()
                Else
                    Err.Clear()
                End If
                If Trim(txtcontactmail.Text) <> "" Then
                    If Not ChkValidEmail(Trim(txtcontactmail.Text)) Then Err.SetError(Me.txtcontactmail, "Enter valed Email Address") : Me.txtcontactmail.Focus() : Me.txtcontactmail.SelectAll() : Exit Sub Else Err.Clear()
                Else
                    Err.Clear()
                End If
                If TxtContactMob.Text = "" Then Err.SetError(Me.TxtContactMob, "Cannot leave this Field blank") : Exit Sub Else Err.Clear()
            End If

            Try
                State()
                cmd.Parameters.Clear()
                If OwnerType = OwnerType_Enum.OwnerPerson Then
                    ' Every column, including PersonCompany and File, is overwritten. Only the row
                    ' whose ID equals the current ID value is changed.
                    Sql = "Update CustomerFile Set PersonCompany=@PersonCompany,Customer_Name=@Customer_Name,Customer_Title=@Customer_Title,Email=@Email,Customer_Sex=@Customer_Sex," & _
                            "Address=@Address,Mobile=@Mobile,Phone=@Phone,Fax=@Fax,Zip=@Zip,State=@State,City=@City,Country=@Country,Area=@Area,Sec=@Sec,House=@House," & _
                            "Floor=@Floor,Apt=@Apt,File=@File,Date_Created=@Date_Created,Notes=@Notes Where ID=@ID"
                    cmd.Parameters.AddWithValue("@PersonCompany", OwnerType)
                    cmd.Parameters.AddWithValue("@Customer_Name", Trim(txtFirstname.Text))
                    cmd.Parameters.AddWithValue("@Customer_Title", CStr(GetItemData(cmbTitle, -1)))
                    cmd.Parameters.AddWithValue("@Email", Trim(txtEmail.Text))
                    cmd.Parameters.AddWithValue("@Customer_Sex", GetItemData(cmbSex, -1))
                    cmd.Parameters.AddWithValue("@Address", Trim(txtAddress1.Text))
                    cmd.Parameters.AddWithValue("@Mobile", Trim(txtMobile.Text))
                    cmd.Parameters.AddWithValue("@Phone", Trim(txtPhone.Text))
                    cmd.Parameters.AddWithValue("@Fax", Trim(txtFax.Text))
                    cmd.Parameters.AddWithValue("@Zip", Trim(txtZip.Text))
                    cmd.Parameters.AddWithValue("@State", Trim(txtState.Text))
                    cmd.Parameters.AddWithValue("@City", Trim(txtCity.Text))
                    cmd.Parameters.AddWithValue("@Country", GetItemData(cmbCountry, -1))
                    cmd.Parameters.AddWithValue("@Area", Trim(txtArea.Text))
                    cmd.Parameters.AddWithValue("@Sec", Trim(txtSec.Text))
                    cmd.Parameters.AddWithValue("@House", Trim(txtHouse.Text))
                    cmd.Parameters.AddWithValue("@Floor", Trim(txtFloor.Text))
                    cmd.Parameters.AddWithValue("@Apt", Trim(txtApt.Text))
                    cmd.Parameters.AddWithValue("@File", Trim(txtFile.Text))
                    cmd.Parameters.AddWithValue("@Date_Created", Format(dtpEntry.Value, LocalFormat))
                    cmd.Parameters.AddWithValue("@Notes", Trim(txtNotes.Text))
                    ' ID is added last because @ID is the last placeholder in the statement, after
                    ' all the SET parameters.
                    cmd.Parameters.AddWithValue("@ID", ID)
                Else
                    ' The company update writes the same columns as the company insert, in the
                    ' same positional order.
                    Sql = "Update CustomerFile Set PersonCompany=@PersonCompany,Company_Name=@Company_Name,Email=@Email,Address=@Address,Mobile=@Mobile," & _
                            "Phone=@Phone,Fax=@Fax,Zip=@Zip,State=@State,City=@City,Country=@Country,Company_NameContact=@Company_NameContact,Company_EmailContact=@Company_EmailContact," & _
                            "Area=@Area,Sec=@Sec,House=@House,Floor=@Floor,Apt=@Apt,File=@File,Date_Created=@Date_Created,Notes=@Notes Where ID=@ID"
                    cmd.Parameters.AddWithValue("@PersonCompany", OwnerType)
                    cmd.Parameters.AddWithValue("@Company_Name", txtCompanyName.Text)
                    cmd.Parameters.AddWithValue("@Email", txtCompanyEmail.Text)
                    cmd.Parameters.AddWithValue("@Address", txtAddress.Text)
                    cmd.Parameters.AddWithValue("@Mobile", TxtContactMob.Text)
                    cmd.Parameters.AddWithValue("@Phone", TxtComoanyPhone.Text)
                    cmd.Parameters.AddWithValue("@Fax", txtCompanyFax.Text)
                    cmd.Parameters.AddWithValue("@Zip", TxtCompanyZipCode.Text)
                    cmd.Parameters.AddWithValue("@State", txtCompanyState.Text)
                    cmd.Parameters.AddWithValue("@City", txtCompanyCity.Text)
                    cmd.Parameters.AddWithValue("@Country", GetItemData(CmbCoCountry, -1))
                    cmd.Parameters.AddWithValue("@Company_NameContact", txtName.Text)
                    cmd.Parameters.AddWithValue("@Company_EmailContact", txtcontactmail.Text)
                    cmd.Parameters.AddWithValue("@Area", txtArea.Text)
                    cmd.Parameters.AddWithValue("@Sec", txtSec.Text)
                    cmd.Parameters.AddWithValue("@House", txtHouse.Text)
                    cmd.Parameters.AddWithValue("@Floor", txtFloor.Text)
                    cmd.Parameters.AddWithValue("@Apt", txtApt.Text)
                    cmd.Parameters.AddWithValue("@File", txtFile.Text)
                    cmd.Parameters.AddWithValue("@Date_Created", Format(dtpEntry.Value, LocalFormat))
                    cmd.Parameters.AddWithValue("@Notes", txtNotes.Text)
                    ' This matches the person branch: the key parameter comes last to line up with
                    ' the WHERE clause.
                    cmd.Parameters.AddWithValue("@ID", ID)
                End If
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
                MsgBox(msgEdited, MsgBoxStyle.OkOnly, msgTitle)
                ' After a successful update the grid is rebuilt and the form cleared. On an
                ' exception only the error message is shown and the form keeps its values.
                gridView()
                clearME()
            Catch ex As Exception
                MsgBox(msgError, MsgBoxStyle.Critical, msgTitle)
            End Try

        End If
    End Sub


End Class
