' Saves and reloads the clinic's setup record. cmdSave_Click checks the form in a fixed order and
' stops at the first failure. It then turns each numbering combo's index into a FileNoType value,
' copies the chosen logo into an images folder and writes one SETUP row through the shared cmd and
' Sql. Last it refreshes the global settings and calls ReLoadData, which also sets the main window
' title. loadCMB fills the date-format and month combos whose indexes the save stores. The index
' handlers show a prefix box only for index 1, the one mode in which the save requires a prefix.
Partial Public Class frmClinicData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its FileName is the source of the logo copy in cmdSave_Click; when that copy throws, the
    ''' error is swallowed and FilePath keeps whatever value it held before.
    ''' </summary>
    Friend WithEvents ofdUploadlogo As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents txtPostal As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtNumInvo As System.Windows.Forms.TextBox
    Friend WithEvents txtNum As System.Windows.Forms.TextBox
    Friend WithEvents cmbInvoice As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPatient As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDateformat As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFinanceMonthTo As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFinanceMonth As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Every passing check calls err.Clear, which removes all error marks on the form, so at most
    ''' one field shows an error after a save attempt.
    ''' </summary>
    Friend WithEvents err As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtClinicName As System.Windows.Forms.TextBox
    Friend WithEvents cmbDispense As System.Windows.Forms.ComboBox
    Friend WithEvents txtNumDisp As System.Windows.Forms.TextBox

#Region " Save "
    ''' <summary>
    ''' Nothing is written until every check has passed; each failing check exits at once and leaves
    ''' the SETUP row untouched.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' TextValidation runs on the whole form first; when it returns False the save ends with no
        ' message from this method.
        If TextValidation(Me) = False Then
            Exit Sub
        Else
            ' Trim makes a field of spaces count as blank; the required fields are checked in the
            ' order name, phone, country, city, so only the first blank one is marked.
            If Trim(txtClinicName.Text) = "" Then
                err.SetError(txtClinicName, "Cannot leave this Field blank")
                Exit Sub
            Else
                err.Clear()
            End If
            If Trim(txtPhone.Text) = "" Then
                err.SetError(txtPhone, "Cannot leave this Field blank")
                Exit Sub
            Else
                err.Clear()
            End If
            If Trim(txtCountry.Text) = "" Then
                err.SetError(txtCountry, "Cannot leave this Field blank")
                Exit Sub
            Else
                err.Clear()
            End If
            If Trim(txtCity.Text) = "" Then
                err.SetError(txtCity, "Cannot leave this Field blank")
                Exit Sub
            Else
                err.Clear()
            End If

            ' Email is optional and is checked by ChkValidEmail only when something other than
            ' spaces was typed.
            If Trim(txtEmail.Text) <> "" Then
                If ChkValidEmail(txtEmail.Text) = False Then
                    err.SetError(txtEmail, "You have enterd Invalid Email !")
                    txtEmail.Focus()
                    txtEmail.SelectAll()
                    Exit Sub
                Else
                    err.Clear()
                End If
            End If
            Dim firstTime As DateTime
            Dim secondtime As DateTime
            ' Any parse failure in CDate is swallowed, so the hours are then saved without this
            ' check; equal times pass. Example: start 09:00 and closing 08:00 give firstTime <
            ' secondtime, so a message is shown and nothing is saved.
            Try
                secondtime = CDate(dtpStartTime.Text)
                firstTime = CDate(dtpClosingTime.Text)
                If firstTime < secondtime Then
                    MsgBox("Select valid Closing Time!", MsgBoxStyle.Critical, Clinic)
                    dtpClosingTime.Focus()
                    Exit Sub
                End If
            Catch ex As Exception
            End Try
            Dim breakFrom As String = ""
            Dim breakTo As String = ""

            ' The break is checked and saved only when both ends are chosen. Otherwise, or when
            ' parsing fails, breakFrom and breakTo stay "" and are saved empty. Equal ends are
            ' accepted.
            If CmbFrom.Text <> "-Select-" And CmbTo.Text <> "-Select-" Then
                Try
                    ' The combo text is converted to DateTime implicitly, and a failed conversion
                    ' jumps to the empty Catch. Example: From 14:00 and To 13:00 give firstTime >
                    ' secondtime, so the save is refused.
                    secondtime = (CmbTo.Text)
                    firstTime = (CmbFrom.Text)
                    If firstTime > secondtime Then
                        MsgBox("Select valid break period!", MsgBoxStyle.Critical, Clinic)
                        CmbFrom.Focus()
                        Exit Sub
                    Else
                        breakTo = CmbTo.Text
                        breakFrom = CmbFrom.Text
                    End If
                Catch ex As Exception
                End Try
            End If


            ' Index 0 maps to FileNoAutomatic (1) and index 1 maps to FileNoPrefix (2), which is
            ' the only mode that demands a prefix. Every other index, including -1 for no
            ' selection, maps to FileNoManual (3). The same mapping is repeated for invoice,
            ' dispense, purchase and menu.
            Dim patientNum As Integer = 0
            If cmbPatient.SelectedIndex = 0 Then
                patientNum = FileNoType.FileNoAutomatic
            ElseIf cmbPatient.SelectedIndex = 1 Then
                patientNum = FileNoType.FileNoPrefix
                ' A prefix of only spaces counts as missing, yet the prefix is saved untrimmed.
                If Trim(txtNum.Text).Equals("") Then
                    err.SetError(txtNum, "You Must Enter Letter !")
                    Exit Sub
                Else
                    err.Clear()
                End If
            Else
                patientNum = FileNoType.FileNoManual
            End If
            Dim invoiceNum As Integer = 0
            If cmbInvoice.SelectedIndex = 0 Then
                invoiceNum = FileNoType.FileNoAutomatic
            ElseIf cmbInvoice.SelectedIndex = 1 Then
                invoiceNum = FileNoType.FileNoPrefix
                If Trim(txtNumInvo.Text).Equals("") Then
                    err.SetError(txtNumInvo, "You Must Enter Letter !")
                    Exit Sub
                Else
                    err.Clear()
                End If
            Else
                invoiceNum = FileNoType.FileNoManual
            End If
            Dim DispenseNum As Integer = 0
            If cmbDispense.SelectedIndex = 0 Then
                DispenseNum = FileNoType.FileNoAutomatic
            ElseIf cmbDispense.SelectedIndex = 1 Then
                DispenseNum = FileNoType.FileNoPrefix
                If Trim(txtNumDisp.Text).Equals("") Then
                    err.SetError(txtNumDisp, "You Must Enter Letter !")
                    Exit Sub
                Else
                    err.Clear()
                End If
            Else
                DispenseNum = FileNoType.FileNoManual
            End If
            Dim PurchaseNum As Integer = 0
            If cmbPurchase.SelectedIndex = 0 Then
                PurchaseNum = FileNoType.FileNoAutomatic
            ElseIf cmbPurchase.SelectedIndex = 1 Then
                PurchaseNum = FileNoType.FileNoPrefix
                If Trim(txtNumPurc.Text).Equals("") Then
                    err.SetError(txtNumPurc, "You Must Enter Letter !")
                    Exit Sub
                Else
                    err.Clear()
                End If
            Else
                PurchaseNum = FileNoType.FileNoManual
            End If
            Dim menunum As Integer = 0
            If cmbmenu.SelectedIndex = 0 Then
                menunum = FileNoType.FileNoAutomatic
            ElseIf cmbmenu.SelectedIndex = 1 Then
                menunum = FileNoType.FileNoPrefix
                If Trim(txtmenu.Text).Equals("") Then
                    err.SetError(txtmenu, "You Must Enter Letter !")
                    Exit Sub
                Else
                    err.Clear()
                End If
            Else
                menunum = FileNoType.FileNoManual
            End If

            ' refinedDP keeps every segment of appPath except the last two and ends with a
            ' separator. Example: C:\App\bin\Debug splits into four parts, the loop runs for i 0
            ' and 1, and the result is C:\App\. An empty part, such as a trailing separator's,
            ' adds only a separator, so then only one real folder is dropped.
            Dim parts As Object = Split(appPath, IO.Path.DirectorySeparatorChar)
            Dim refinedDP As String = ""
            Dim i As Object
            For i = 0 To parts.Length - 3 Step 1
                If parts(i) = "" Then
                    refinedDP = refinedDP & IO.Path.DirectorySeparatorChar
                Else
                    refinedDP = refinedDP & parts(i) & IO.Path.DirectorySeparatorChar
                End If
            Next i

            Try
                ' The images folder is created on demand under refinedDP before the copy.
                If Not IO.Directory.Exists(refinedDP & "\images") Then
                    IO.Directory.CreateDirectory(refinedDP & "\images")
                End If
                ' LastIndexOf keeps the leading separator of the source name. Example:
                ' D:\pics\logo.png yields \logo.png, so the target is refinedDP &
                ' "images\logo.png". With True, an existing file of that name is overwritten.
                IO.File.Copy(ofdUploadlogo.FileName, refinedDP & "images" + ofdUploadlogo.FileName.Substring(ofdUploadlogo.FileName.LastIndexOf(IO.Path.DirectorySeparatorChar)), True)
                ' FilePath is set only after a successful copy, so it always names a file placed
                ' in the images folder.
                FilePath = (refinedDP & "images" + ofdUploadlogo.FileName.Substring(ofdUploadlogo.FileName.LastIndexOf(IO.Path.DirectorySeparatorChar)))
            Catch ex As Exception
            End Try


            ' Tax type is 0 when RdTax1 is checked and 1 otherwise; the same byte goes into the
            ' SQL text and into PublicTaxType.
            Dim taxType As Byte
            If RdTax1.Checked = True Then
                taxType = 0
            Else
                taxType = 1
            End If

            ' State is called before cmd is used, as ReLoadData also does.
            Call State()
            Dim tax1, tax2, Delivery, Service As Double
            ' Tax10.Text is converted to Double implicitly; blank or non-numeric text throws and
            ' becomes 0, and likewise for the three values below.
            Try
                tax1 = Tax10.Text
            Catch ex As Exception
                tax1 = 0
            End Try
            Try
                tax2 = Tax20.Text
            Catch ex As Exception
                tax2 = 0
            End Try
            Try
                Delivery = CDbl(TxtDelivery.Text)
            Catch ex As Exception
                Delivery = 0
            End Try
            Try
                Service = CDbl(TxtService.Text)
            Catch ex As Exception
                Service = 0
            End Try

            ' Text fields are passed as parameters. The numbering modes and the date-format,
            ' currency and financial-month indexes are placed in the SQL text as quoted numbers.
            ' The stored indexes follow the item order that loadCMB gives the combos.
            Sql = "update SETUP set setup_clinic=@clinic,setup_logo=@logo," & _
              "setup_email=@email,setup_phone=@phone,setup_state=@state," & _
              "setup_fax=@fax,setup_city=@city," & _
              "setup_country=@country,setup_address=@address," & _
              "setup_zip=@zip,setup_patient_file_no='" & patientNum & "',setup_patient_file_prefix=@patientPrefix,setup_invoice_file_no='" & invoiceNum & "'," & _
              "setup_invoice_file_prefix=@invoicePrefix,setup_Dateformat='" & cmbDateformat.SelectedIndex & "',setup_currency='" & cmbCurrency.SelectedIndex & "'," & _
              "setup_financial='" & cmbFinanceMonth.SelectedIndex & "',setup_Dispense_file_no = '" & DispenseNum & "',setup_Dispense_file_prefix = @dispensePrefix," & _
              "setup_Purchase_file_no = '" & PurchaseNum & "',setup_Purchase_file_prefix = @purchasePrefix,setup_menu_file_no = '" & menunum & "',setup_menu_file_prefix = @menuPrefix "

            ' The clinic hours are written as the pickers' DateTime values turned into text. The
            ' break comes from the checked combo text or stays "". Only the row whose setupId
            ' equals clinicID is updated.
            Sql = Sql & ",setup_clinic_start='" & dtpStartTime.Value & "',setup_clinic_end='" & dtpClosingTime.Value & "'," & _
            "setup_Break_from=@breakFrom,setup_Break_to=@breakTo,Setup_Interval='" & cmbAppontment.SelectedIndex & "'" & _
            ",Setup_Tax1=@tax1,Setup_Tax2=@tax2,Setup_Alias1=@alias1,Setup_Alias2=@alias2,Setup_Tax_Type=" & taxType & "," & _
            "Setup_Delivery=@delivery,Setup_Service=@service,Setup_PublicNotes=@notes" & _
            " where setupId = " & clinicID & ""
            ' cmd is shared, so old parameters are cleared before these are added and again after
            ' the command runs.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@clinic", Trim(txtClinicName.Text))
            ' Appending "" turns a FilePath of Nothing into an empty string, so the logo column
            ' gets text rather than a null parameter value.
            cmd.Parameters.AddWithValue("@logo", FilePath & "")
            cmd.Parameters.AddWithValue("@email", Trim(txtEmail.Text))
            cmd.Parameters.AddWithValue("@phone", Trim(txtPhone.Text))
            cmd.Parameters.AddWithValue("@state", Trim(txtState.Text))
            cmd.Parameters.AddWithValue("@fax", Trim(txtFax.Text))
            cmd.Parameters.AddWithValue("@city", Trim(txtCity.Text))
            cmd.Parameters.AddWithValue("@country", Trim(txtCountry.Text))
            cmd.Parameters.AddWithValue("@address", Trim(txtAddress.Text))
            cmd.Parameters.AddWithValue("@zip", Trim(txtPostal.Text))
            cmd.Parameters.AddWithValue("@patientPrefix", txtNum.Text)
            cmd.Parameters.AddWithValue("@invoicePrefix", txtNumInvo.Text)
            cmd.Parameters.AddWithValue("@dispensePrefix", txtNumDisp.Text)
            cmd.Parameters.AddWithValue("@purchasePrefix", txtNumPurc.Text)
            cmd.Parameters.AddWithValue("@menuPrefix", txtmenu.Text)
            cmd.Parameters.AddWithValue("@breakFrom", breakFrom)
            cmd.Parameters.AddWithValue("@breakTo", breakTo)
            cmd.Parameters.AddWithValue("@tax1", tax1)
            cmd.Parameters.AddWithValue("@tax2", tax2)
            cmd.Parameters.AddWithValue("@alias1", Alias1.Text)
            cmd.Parameters.AddWithValue("@alias2", Alias2.Text)
            cmd.Parameters.AddWithValue("@delivery", Delivery)
            cmd.Parameters.AddWithValue("@service", Service)
            cmd.Parameters.AddWithValue("@notes", TxtPublicNotes.Text)
            cmd.CommandText = Sql
            ' Errors from the update are not caught here; the success message and the refresh
            ' below run only after it returns.
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            MsgBox(msgSuccess, MsgBoxStyle.OkOnly, msgTitle)
            ' The globals take the raw box text when it is not blank, not the parsed values sent
            ' to the database. ReLoadData then reads them again from the first setup row.
            PublicTax1 = IIf(Trim(Tax10.Text) = "", 0, Tax10.Text)
            PublicTax2 = IIf(Trim(Tax20.Text) = "", 0, Tax20.Text)
            PublicAlias1 = IIf(Trim(Alias1.Text) = "", "", Alias1.Text)
            PublicAlias2 = IIf(Trim(Alias2.Text) = "", "", Alias2.Text)
            PublicDelivery = IIf(Trim(TxtDelivery.Text) = "", 0, TxtDelivery.Text)
            publicService = IIf(Trim(TxtService.Text) = "", 0, TxtService.Text)
            PublicNotes = IIf(Trim(TxtPublicNotes.Text) = "", "", TxtPublicNotes.Text)
            PublicTaxType = taxType
            ReLoadData()

        End If
    End Sub
#End Region

    ''' <summary>
    ''' Reads the first row of setup with no filter, while the save updates only the row whose
    ''' setupId equals clinicID. Main's Load runs it too, at start.
    ''' </summary>
    Friend Sub ReLoadData()
        Call State()
        Sql = "select * from setup"
        cmd.CommandText = Sql
        ' Read moves to the first row; HasRows reports whether the query returned any row at all.
        Dr = cmd.ExecuteReader
        Dr.Read()
        If Dr.HasRows Then
            ' These numbering and format columns are converted with CInt and CStr without a DBNull
            ' check, so a null in any of them throws. The columns read with IsDBNull below fall
            ' back to 0 or "".
            Gd_Patient_File_No = CInt(Dr("setup_patient_file_no"))
            Gs_Patient_File_Prefix = CStr(Dr("setup_patient_file_prefix"))
            Gd_Invoice_File_No = CInt(Dr("setup_invoice_file_no"))
            Gs_Invoice_File_Prefix = CStr(Dr("setup_invoice_file_prefix"))
            Gd_Dispense_File_No = CInt(Dr("setup_Dispense_file_no"))
            Gs_Dispense_File_Prefix = CStr(Dr("setup_Dispense_file_prefix"))
            Gd_Purchase_File_No = CInt(Dr("setup_Purchase_file_no"))
            Gs_Purchase_File_Prefix = CStr(Dr("setup_Purchase_file_prefix"))
            Gi_ShowReminder = CInt(Dr("setup_show_reminder"))
            ' The main window's title is the fixed text ClinicTitelAD followed by the stored
            ' clinic name.
            Main.Text = ClinicTitelAD & Dr("setup_clinic")
            Gd_DateFormat = CInt(Dr("setup_Dateformat"))
            PublicDelivery = IIf(IsDBNull(Dr("Setup_Delivery")), 0, Dr("Setup_Delivery"))
            publicService = IIf(IsDBNull(Dr("Setup_Service")), 0, Dr("Setup_Service"))
            PublicNotes = IIf(IsDBNull(Dr("Setup_PublicNotes")), "", Dr("Setup_PublicNotes"))
            PublicTax1 = IIf(IsDBNull(Dr("Setup_Tax1")), 0, Dr("Setup_Tax1"))
            PublicTax2 = IIf(IsDBNull(Dr("Setup_Tax2")), 0, Dr("Setup_Tax2"))
            PublicTaxType = IIf(IsDBNull(Dr("Setup_Tax_Type")), 0, Dr("Setup_Tax_Type"))
            PublicAlias1 = IIf(IsDBNull(Dr("Setup_Alias1")), "", Dr("Setup_Alias1"))
            PublicAlias2 = IIf(IsDBNull(Dr("Setup_Alias2")), "", Dr("Setup_Alias2"))
        Else
            ' With an empty table the defaults are FileNoNone with no prefixes and date format 2.
            ' Delivery, service, notes, tax and alias globals keep their previous values.
            Me.Text = ClinicTitelAD
            Gd_Patient_File_No = FileNoType.FileNoNone
            Gs_Patient_File_Prefix = ""
            Gd_Invoice_File_No = FileNoType.FileNoNone
            Gs_Invoice_File_Prefix = ""
            Gd_Dispense_File_No = FileNoType.FileNoNone
            Gs_Dispense_File_Prefix = ""
            Gd_Purchase_File_No = FileNoType.FileNoNone
            Gs_Purchase_File_Prefix = ""
            Gi_ShowReminder = 0
            Gd_DateFormat = 2
        End If
    End Sub
    ''' <summary>
    ''' The date-format items are added in a fixed order because the save stores the selected index.
    ''' Example: index 3 is the dd/MM/yyyy entry. Each item shows today's date in that format.
    ''' </summary>
    Private Sub loadCMB()
        cmbDateformat.Items.Clear()
        cmbDateformat.Items.Add(Format(Date.Now, "dd-MMM-yyyy"))
        cmbDateformat.Items.Add(Format(Date.Now, "MMM dd, yyyy"))
        cmbDateformat.Items.Add(Format(Date.Now, "MMMM dd, yyyy"))
        cmbDateformat.Items.Add(Format(Date.Now, "dd/MM/yyyy"))
        cmbDateformat.Items.Add(Format(Date.Now, "MM/dd/yyyy"))

        cmbFinanceMonth.Items.Clear()
        ' MonthName with False returns the full month name, so index 0 is the first month and
        ' index 11 the twelfth, matching the setup_financial index.
        For i As Object = 1 To 12
            cmbFinanceMonth.Items.Add(MonthName(i, False))
            cmbFinanceMonthTo.Items.Add(MonthName(i, False))
        Next
    End Sub

    ''' <summary>
    ''' Enables the patient prefix box; its partner below disables it again.
    ''' </summary>
    Private Sub rbManu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtNum.Enabled = True
    End Sub

    ''' <summary>
    ''' Enables the invoice prefix box; rbAutoinvo_CheckedChanged disables it.
    ''' </summary>
    Private Sub txtManualInvo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtNumInvo.Enabled = True
    End Sub

    Private Sub rbAutoNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtNum.Enabled = False
    End Sub

    Private Sub rbAutoinvo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtNumInvo.Enabled = False
    End Sub

    ''' <summary>
    ''' The patient prefix box is visible only for index 1, the prefix mode in which cmdSave_Click
    ''' refuses a blank prefix.
    ''' </summary>
    Private Sub cmbPatient_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPatient.SelectedIndexChanged
        If cmbPatient.SelectedIndex = 1 Then
            txtNum.Visible = True
        Else
            txtNum.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' As for patients, the invoice prefix box is shown only for the prefix mode at index 1.
    ''' </summary>
    Private Sub cmbInvoice_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInvoice.SelectedIndexChanged
        If cmbInvoice.SelectedIndex = 1 Then
            txtNumInvo.Visible = True
        Else
            txtNumInvo.Visible = False
        End If
    End Sub

End Class
