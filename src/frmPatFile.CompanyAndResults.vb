' Searches customer records, switches between person and company entry panels, checks and
' uppercases entry fields, opens reports, and maintains the nationality lookup table. A search
' runs when cmbrec changes: PASESR fills GrdCustomer and shows it in pPoss, clicking a row stores
' its Id in CustomerID and copies its name into the search box, and lbexit hides the grid again.
' subGridResult builds its own CustomerFile query through the shared cmd, ad, ds and Sql, calling
' State() before each command. Two nationality editors, Panel1/TextBox2 with CmbCoCountry and
' Panel2/TextBox1 with cmbCountry, each add a row and delete the selected one, then reload their
' own combo.
Imports System.Data.SqlClient
Partial Public Class frmPatFile
    Inherits System.Windows.Forms.Form

    Public patientId As Integer

    ''' <summary>
    ''' Record Id that cmdPriPatient_Click puts into the report selection formula.
    ''' </summary>
    Dim ID As Integer
    ''' <summary>
    ''' Set by GrdCustomer_CellClick from the person/company radio buttons when a search row is
    ''' clicked.
    ''' </summary>
    Dim OwnerType As Byte
    ''' <summary>
    ''' Cmbgraph index last chosen in cmdgr_Click; it picks the chart report.
    ''' </summary>
    Dim grtype1 As Integer
    ''' <summary>
    ''' Holds the Id of the search row last clicked, or 0 when that row could not be read or the search
    ''' box was emptied.
    ''' </summary>
    Public CustomerID As Integer
    ' firstLoad2-6 let each search combo's handler skip the first change, which comes from loading;
    ' clearME resets the search's filters and cmdSearch_Click clickS.
    Private firstLoad2, firstLoad3, firstLoad4, firstLoad5, firstLoad6 As Integer
    Private SCond, SelectQ As String
    Private NameS, groupType, NoName As Integer
    Private clickS As Boolean

    Friend WithEvents txtFirstname As System.Windows.Forms.TextBox
    Friend WithEvents txtSePatient As System.Windows.Forms.TextBox
    Friend WithEvents cmbCountry As System.Windows.Forms.ComboBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Inside this class, Err names this ErrorProvider field, so Err.Clear() and Err.SetError act
    ''' on its error icons and not on the runtime error object.
    ''' </summary>
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents Cmbgraph As System.Windows.Forms.ComboBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents GrbPerson As System.Windows.Forms.GroupBox
    Friend WithEvents RDCompany As System.Windows.Forms.RadioButton
    Friend WithEvents RDPerson As System.Windows.Forms.RadioButton
    Friend WithEvents GrbCompany As System.Windows.Forms.GroupBox
    Friend WithEvents TxtContactMob As System.Windows.Forms.TextBox
    Friend WithEvents CmbCoCountry As System.Windows.Forms.ComboBox
    Friend WithEvents TxtComoanyPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtCompanyFax As System.Windows.Forms.TextBox
    Friend WithEvents txtFloor As System.Windows.Forms.TextBox
    Friend WithEvents txtHouse As System.Windows.Forms.TextBox
    Friend WithEvents txtSec As System.Windows.Forms.TextBox
    Friend WithEvents txtArea As System.Windows.Forms.TextBox
    Friend WithEvents txtApt As System.Windows.Forms.TextBox
    Friend WithEvents txtseMobile As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Runs the quick search for the search box text and the record type in cmbrec, then hides
    ''' columns 0, 3, 4, 6 and 7 of the result. Any exception inside the Try, from PatientSearch or
    ''' from hiding a column the result lacks, is swallowed.
    ''' </summary>
    Private Sub PASESR()
        Try
            ' Empty text clears CustomerID and returns before the grid, its panel and lbexit are
            ' shown.
            If Trim(txtSePatient.Text) = "" Then
                CustomerID = 0
                Exit Sub
            Else
                ' Any text IsNumeric accepts, such as 0501234 or 12.5, is searched as a number.
                GrdCustomer.DataSource = PatientSearch(IsNumeric(Trim(txtSePatient.Text)), cmbrec.SelectedIndex, Trim(txtSePatient.Text))
                With GrdCustomer
                    .Columns(0).Visible = False
                    .Columns(3).Visible = False
                    .Columns(4).Visible = False
                    .Columns(6).Visible = False
                    .Columns(7).Visible = False

                End With


            End If
        Catch ex As Exception

        End Try
        ' Reached after a search or a swallowed error, but not after the empty-text exit; it shows
        ' the grid inside pPoss with lbexit to close it.
        GrdCustomer.Visible = True
        pPoss.Visible = True
        lbexit.Visible = True
    End Sub
    ''' <summary>
    ''' Lists CustomerFile rows for the search text. N True matches Mobile and False matches names;
    ''' Type 0 gives the person columns and any other value the company columns.
    ''' </summary>
    Private Sub subGridResult(ByVal N As Boolean, ByVal Type As Byte)

        Dim Extra As String = ""
        Dim Extra1 As String = ""
        ' Doubling single quotes keeps the text inside the SQL string literal: ab'c becomes ab''c.
        Dim SearchText As String = Replace(Trim(txtSePatient.Text), "'", "''")
        ' The PersonCompany filter is applied on every path; for Type 1 it is " where
        ' PersonCompany = 1". With empty search text only this filter remains, so every row of
        ' that type is listed.
        Extra = " where PersonCompany = " & Type
        ' Mobile is matched by prefix only: 050 finds 0501234 but not 1050.
        If N = True Then
            If Not Trim(txtSePatient.Text) = "" Then
                If Extra = "" Then
                    Extra = "(Mobile like '" & SearchText & "%')"
                Else
                    Extra = Extra & " and (Mobile like '" & SearchText & "%')"
                End If
            End If
        Else
            ' Name search matches anywhere in the text: Customer_Name for Type 0, otherwise
            ' Company_Name or Company_NameContact.
            If Not Trim(txtSePatient.Text) = "" Then
                If Type = 0 Then
                    If Extra = "" Then
                        Extra = "(Customer_Name like '" & SearchText & "%' or Customer_Name like '%" & SearchText & "%') "
                    Else
                        Extra = Extra & " and (Customer_Name like '" & SearchText & "%' or Customer_Name like '%" & SearchText & "%') "
                    End If
                Else
                    If Extra = "" Then
                        Extra = "(Company_Name like '" & SearchText & "%' or Company_Name like '" & SearchText & "%' or Company_NameContact like '" & SearchText & "%' or Company_NameContact like '" & SearchText & "%') "
                    Else
                        Extra = Extra & " and (Company_Name like '" & SearchText & "%' or Company_Name like '%" & SearchText & "%' or Company_NameContact like '" & SearchText & "%' or Company_NameContact like '%" & SearchText & "%') "
                    End If
                End If
            End If
        End If

        State()
        ' Fill adds rows to an existing table of the same name, so the tables are cleared first to
        ' keep earlier results out of the grid.
        ds.Tables.Clear()
        Extra1 = ""
        If Type = 0 Then
            Sql = "Select Id,File as [File #],Customer_Name as Name,Mobile as Mobile From CustomerFile "
            ' Persons are sorted by their name, companies below by contact name.
            Extra1 = " ORDER BY Customer_Name"
        Else
            Sql = "Select Id,File as [File #],Company_Name as Company,Company_NameContact as [Contact Name],Mobile as [Contact Mobile] From CustomerFile "
            Extra1 = " ORDER BY Company_NameContact"
        End If

        If Not Extra = "" Then
            ' Example for Type 0, N False, text ali: Select Id,File as [File #],Customer_Name as
            ' Name,Mobile as Mobile From CustomerFile where PersonCompany = 0 and (Customer_Name
            ' like 'ali%' or Customer_Name like '%ali%') ORDER BY Customer_Name.
            Sql = Sql & " " & Extra & "" & Extra1
        Else
            Sql = Sql & Extra1
        End If
        cmd.CommandText = Sql
        ad.SelectCommand = cmd
        ad.Fill(ds, "CustomerFile")
        GrdCustomer.DataSource = ds.Tables("CustomerFile")
        With GrdCustomer
            ' Id stays in the row but out of view; GrdCustomer_CellClick still reads it as cell 0.
            .Columns(0).Visible = False
        End With
    End Sub
    ''' <summary>
    ''' Each Leave handler passes its field's text through upper and writes the result back when
    ''' focus leaves the box.
    ''' </summary>
    Private Sub txtFirstname_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFirstname.Leave
        txtFirstname.Text = upper(txtFirstname.Text)
    End Sub
    Private Sub txtAddress1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress1.Leave
        txtAddress1.Text = upper(txtAddress1.Text)
    End Sub
    Private Sub txtState_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtState.Leave
        txtState.Text = upper(txtState.Text)
    End Sub
    Private Sub txtCity_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCity.Leave
        txtCity.Text = upper(txtCity.Text)
    End Sub
    Private Sub txtEmail_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.Leave
        txtEmail.Text = upper(txtEmail.Text)
    End Sub
    Private Sub txtNotes_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNotes.Leave
        txtNotes.Text = upper(txtNotes.Text)
    End Sub
    ''' <summary>
    ''' Both radio buttons raise CheckedChanged on a switch; the Checked test lets only the newly
    ''' checked one swap which group box shows.
    ''' </summary>
    Private Sub RDPerson_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RDPerson.CheckedChanged
        If RDPerson.Checked = True Then
            GrbPerson.Visible = True
            GrbCompany.Visible = False

        End If
    End Sub
    Private Sub RDCompany_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RDCompany.CheckedChanged
        If RDCompany.Checked = True Then
            GrbPerson.Visible = False
            GrbCompany.Visible = True

        End If
    End Sub
    ''' <summary>
    ''' Hides the result grid and its panel; CustomerID and the search text stay as they were.
    ''' </summary>
    Private Sub lbexit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbexit.Click

        pPoss.Visible = False
        GrdCustomer.Visible = False
    End Sub
    ''' <summary>
    ''' These number fields call IsNumber on the changed box at every keystroke or paste.
    ''' </summary>
    Private Sub TxtComoanyPhone_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtComoanyPhone.TextChanged
        IsNumber(TxtComoanyPhone)
    End Sub
    Private Sub txtCompanyFax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCompanyFax.TextChanged
        IsNumber(txtCompanyFax)
    End Sub
    Private Sub TxtContactMob_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtContactMob.TextChanged
        IsNumber(TxtContactMob)
    End Sub
    Private Sub txtArea_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtArea.TextChanged
        IsNumber(txtArea)
    End Sub
    Private Sub txtSec_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSec.TextChanged
        IsNumber(txtSec)
    End Sub
    Private Sub txtHouse_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHouse.TextChanged
        IsNumber(txtHouse)
    End Sub
    Private Sub txtFloor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFloor.TextChanged
        IsNumber(txtFloor)
    End Sub
    Private Sub txtApt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtApt.TextChanged
        IsNumber(txtApt)
    End Sub
    Private Sub gridPatient_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridPatient.CellContentClick

    End Sub
    ''' <summary>
    ''' Prints the record in ID. Gs_SelectionFormula and Gd_Report are set before frmReport.Show so
    ''' they are in place when the report form opens; ID 42 gives {CustomerFile.ID}=42.
    ''' </summary>
    Private Sub cmdPriPatient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPriPatient.Click
        ReportState()
        Cursor = Cursors.WaitCursor
        Gs_SelectionFormula = ""
        Gs_SelectionFormula = ("{CustomerFile.ID}=" & ID)
        Gd_Report = ReportsType.Customer
        frmReport.Show()
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' OwnerType is taken from the radio buttons at click time, not from the search that filled the
    ''' grid.
    ''' </summary>
    Private Sub GrdCustomer_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdCustomer.CellClick
        If RDPerson.Checked = True Then
            OwnerType = OwnerType_Enum.OwnerPerson
        Else
            OwnerType = OwnerType_Enum.OwnerCompany
        End If
        Dim x As Integer
        Try
            With GrdCustomer
                x = .CurrentCell.RowIndex
                ' Cell 0 is the hidden Id and cell 2 the name or company column; a DBNull or
                ' non-numeric Id throws, CustomerID falls to 0 and pPoss stays visible.
                CustomerID = .Rows(x).Cells(0).Value
                txtSePatient.Text = .Rows(x).Cells(2).Value.ToString
            End With
            pPoss.Visible = False
        Catch ex As Exception
            CustomerID = 0
        End Try

    End Sub
    ''' <summary>
    ''' Index 0 opens no report, and 1 to 3 choose the type, city or sex report. Any other index,
    ''' including -1 with nothing selected, leaves Gd_Report as it was and still shows frmReport.
    ''' </summary>
    Private Sub cmdgr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdgr.Click

        ReportState()
        Gs_SelectionFormula = ""
        Cursor = Cursors.WaitCursor
        grtype1 = Cmbgraph.SelectedIndex
        Select Case grtype1

            ' The cursor is restored here too, since Exit Sub skips the reset at the end.
            Case 0
                Cursor = Cursors.Default
                Exit Sub
            Case 1
                Gd_Report = ReportsType.Customer_Type
            Case 2
                Gd_Report = ReportsType.Customer_City
            Case 3
                Gd_Report = ReportsType.Customer_Sex
        End Select

        frmReport.Show()
        Cursor = Cursors.Default
    End Sub


    Private Sub txtEmail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.TextChanged
        ' ErrorProvider.Clear removes the icons from every control it marks, not only txtEmail.
        If txtEmail.Text <> "" Then Err.Clear()
    End Sub
    Private Sub txtseMobile_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtseMobile.TextChanged
        IsNumber(txtseMobile)
    End Sub

    ''' <summary>
    ''' Adds the nationality typed in TextBox2. A blank entry marks the box and saves nothing.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        '------------------------------NATIONALITY-------------------------------'


        If Trim(TextBox2.Text) = "" Then
            Err.SetError(TextBox2, "Cannot leave this Field blank")
            Exit Sub
        Else
            Err.Clear()
        End If
        Dim Max As Integer
        State()
        Sql = "Select Max(locationId) From PATIENT_NATIONALITY"
        cmd.CommandText = Sql
        ' The new id is the largest locationId plus one. On an empty table Max returns NULL,
        ' ToString gives an empty string and Val gives 0, so the first row gets id 1.
        Max = Val(cmd.ExecuteScalar.ToString)
        Max += 1
        State()
        ' Example: with Max 7 this inserts (8,'text'), with any single quotes in the text doubled.
        Sql = "Insert Into PATIENT_NATIONALITY(locationId,location)" & "Values(" & Max & ",'" & Replace(TextBox2.Text, "'", "''") & "')"
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()
        MsgBox("Data was saved successfully")

        ' Only CmbCoCountry is reloaded after the insert.
        CmbCoCountry.Items.Clear()
        LoadCombo(CmbCoCountry, "PATIENT_NATIONALITY", "select locationId as code,location as name from PATIENT_NATIONALITY order by location", "-Select-", 0)

        TextBox2.Text = ""
        Panel1.Visible = False
    End Sub

    ''' <summary>
    ''' Closes the add panel without saving.
    ''' </summary>
    Private Sub Label28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label28.Click
        TextBox2.Text = ""
        Panel1.Visible = False
    End Sub
    ''' <summary>
    ''' Empties the entry box but leaves the panel open.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        TextBox2.Text = ""
    End Sub

    ''' <summary>
    ''' Opens the add panel for CmbCoCountry with an empty entry box.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Panel1.Visible = True
        TextBox2.Text = ""
    End Sub
    ''' <summary>
    ''' Deletes the nationality selected in CmbCoCountry. Customers that use it get Country 0 first,
    ''' then the lookup row is removed and the form is cleared and refreshed.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        TextBox2.Text = ""
        ' The add panel is closed and emptied even when the user answers No.
        Panel1.Visible = False
        ' This local hides the CustomerID field, so the delete leaves the selected search row's Id
        ' untouched.
        Dim CustomerID As Integer
        Dim x As ArrayList
        If MsgBox("Are you sure you want to delete country " & vbNewLine & "and all data related with it?!", MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.Yes Then
            State()
            x = New ArrayList
            Sql = "Select ID From CustomerFile Where Country=" & GetItemData(CmbCoCountry, -1)
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            If Dr.HasRows Then
                While Dr.Read
                    x.Add(Dr("ID"))

                End While
            End If
            ' The reader must be closed before ExecuteNonQuery, because an open SqlDataReader
            ' blocks other commands on its connection.
            Dr.Close()
            CustomerID = 0
            ' Ids are collected first and updated one at a time, since the reader could not stay
            ' open during the updates.
            For Each CustomerID In x
                Sql = "update CustomerFile set Country=0 where ID =" & CustomerID
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            Next
            State()
            Sql = "Delete From PATIENT_NATIONALITY Where locationId =" & GetItemData(CmbCoCountry, -1)
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            MsgBox("Data Was Deleted Successfuly", , msgTitle)
            clearME()
            gridView()
        Else
            ' Answering No returns before the combo reload below.
            Exit Sub

        End If
        CmbCoCountry.Items.Clear()
        LoadCombo(CmbCoCountry, "PATIENT_NATIONALITY", "select locationId as code,location as name from PATIENT_NATIONALITY order by location", "-Select-", 0)

    End Sub
    ''' <summary>
    ''' Opens the add panel for cmbCountry with an empty entry box.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Panel2.Visible = True
        TextBox1.Text = ""
    End Sub

    ''' <summary>
    ''' Same add as Button5_Click, but it reads TextBox1 and reloads cmbCountry only.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Trim(TextBox1.Text) = "" Then
            Err.SetError(TextBox1, "Cannot leave this Field blank")
            Exit Sub
        Else
            Err.Clear()
        End If
        Dim Max As Integer
        State()
        Sql = "Select Max(locationId) From PATIENT_NATIONALITY"
        cmd.CommandText = Sql
        Max = Val(cmd.ExecuteScalar.ToString)
        Max += 1
        State()
        Sql = "Insert Into PATIENT_NATIONALITY(locationId,location)" & "Values(" & Max & ",'" & Replace(TextBox1.Text, "'", "''") & "')"
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()
        MsgBox("Data was saved successfully")
        cmbCountry.Items.Clear()
        LoadCombo(cmbCountry, "PATIENT_NATIONALITY", "select locationId as code,location as name from PATIENT_NATIONALITY order by location", "-Select-", 0)
        TextBox1.Text = ""
        Panel2.Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TextBox1.Text = ""
    End Sub

    ''' <summary>
    ''' Closes the cmbCountry add panel without saving.
    ''' </summary>
    Private Sub Label34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label34.Click
        TextBox1.Text = ""
        Panel2.Visible = False
    End Sub

    ''' <summary>
    ''' Same delete as PictureBox3_Click, keyed on the item selected in cmbCountry and reloading
    ''' only that combo.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        TextBox1.Text = ""
        Panel2.Visible = False
        Dim CustomerID As Integer
        Dim x As ArrayList
        If MsgBox("Are you sure you want to delete country " & vbNewLine & "and all data related with it?!", MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.Yes Then
            State()
            x = New ArrayList
            Sql = "Select ID From CustomerFile Where Country=" & GetItemData(cmbCountry, -1)
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            If Dr.HasRows Then
                While Dr.Read
                    x.Add(Dr("ID"))

                End While
            End If
            Dr.Close()
            CustomerID = 0
            For Each CustomerID In x
                Sql = "update CustomerFile set Country=0 where ID =" & CustomerID
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            Next
            State()
            Sql = "Delete From PATIENT_NATIONALITY Where locationId =" & GetItemData(cmbCountry, -1)
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            MsgBox("Data Was Deleted Successfuly", , msgTitle)
            clearME()
            gridView()
        Else
            Exit Sub

        End If
        cmbCountry.Items.Clear()
        LoadCombo(cmbCountry, "PATIENT_NATIONALITY", "select locationId as code,location as name from PATIENT_NATIONALITY order by location", "-Select-", 0)
    End Sub

    ''' <summary>
    ''' Changing the record type reruns the quick search with the current search text.
    ''' </summary>
    Private Sub cmbrec_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbrec.SelectedIndexChanged
        PASESR()
    End Sub

    Private Sub GrdCustomer_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdCustomer.CellContentClick

    End Sub
End Class
