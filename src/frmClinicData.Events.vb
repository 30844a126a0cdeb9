' Handles the events of the clinic details form. The user can pick or clear a logo image, keep the
' finance end month one before the start month, normalise text fields while typing or on leaving
' them, show optional number boxes for certain combo choices, and add or delete rows in the
' currencies table from a small panel. Currency changes set the shared Sql text on the shared cmd
' after calling State(), then empty cmbCurrency and reload it with one fixed query so the list
' matches the table. Changing either time picker rebuilds the matching From and To appointment
' slot lists through LoadTime.
Partial Public Class frmClinicData
    Inherits System.Windows.Forms.Form

    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents pAdd As System.Windows.Forms.Panel
    Friend WithEvents nCurr As System.Windows.Forms.TextBox
    Friend WithEvents nSym As System.Windows.Forms.TextBox

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Cursor = Cursors.WaitCursor
        ofdUploadlogo.Filter = "Image Files(*.jpg;*.bmp)|*.jpg;*.bmp|All Files (*.*)|*.*"
        ofdUploadlogo.ShowDialog()
        FilePath = ofdUploadlogo.FileName
        Dim pathParts
        Dim lastPart, name As String
        ' An empty FileName after the dialog means nothing was chosen, so the cursor is reset and
        ' the picture is left untouched.
        If FilePath = "" Then
            Cursor = Cursors.Default
            Exit Sub
        End If
        pbLogo.Load(FilePath)
        ' The logo is copied only when the database is not the default CompanyGate08.mdb in the
        ' application folder. The copy goes beside that database, replaces any file with the same
        ' name, and FilePath then points at the copy; a file already there is not copied onto itself.
        If appPath <> System.AppDomain.CurrentDomain.BaseDirectory & "database\CompanyGate08.mdb" Then
            ' The folder of appPath is rebuilt by joining every part except the last. An empty
            ' part, from a leading or doubled separator, adds only a separator, so UNC and rooted
            ' forms survive. Example: "D:\data\clinic.mdb" splits into D:, data and clinic.mdb,
            ' which gives "D:\data\".
            pathParts = Split(appPath, IO.Path.DirectorySeparatorChar)
            name = ""
            For i = 0 To pathParts.Length - 2
                If pathParts(i) = "" Then
                    name = name & IO.Path.DirectorySeparatorChar
                Else
                    name = name & pathParts(i) & IO.Path.DirectorySeparatorChar
                End If
            Next
            ' Only the bare name of the picked file is appended, so "C:\pics\logo.jpg" becomes
            ' "D:\data\logo.jpg".
            pathParts = Split(FilePath, IO.Path.DirectorySeparatorChar)
            lastPart = pathParts(pathParts.Length - 1)
            name = name & lastPart
            If FilePath <> name Then System.IO.File.Copy(FilePath, name, True)
            FilePath = name
            pbLogo.ImageLocation = FilePath
        End If
        Cursor = Cursors.Default
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        pbLogo.ImageLocation = ""
        FilePath = ""
        ' Emptying the dialog's FileName means a later cancelled pick in Button1_Click reads an
        ' empty path and returns, instead of reloading the image that was just cleared.
        ofdUploadlogo.FileName = ""
    End Sub

    Private Sub cmbFinanceMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFinanceMonth.SelectedIndexChanged
        ' The end month wraps backwards from the start month. Index 0 gives 11, and index 3 gives
        ' 2, so cmbFinanceMonthTo needs at least twelve items.
        If cmbFinanceMonth.SelectedIndex = 0 Then
            cmbFinanceMonthTo.SelectedIndex = 11
        Else
            cmbFinanceMonthTo.SelectedIndex = cmbFinanceMonth.SelectedIndex - 1
        End If
    End Sub

    Private Sub txtPhone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPhone.TextChanged
        IsNumber(txtPhone)
    End Sub

    Private Sub txtFax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFax.TextChanged
        IsNumber(txtFax)
    End Sub

    Private Sub txtPostal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPostal.TextChanged
        txtPostal.Text = UCase(txtPostal.Text)
        ' Assigning Text inside TextChanged moves the caret to the start; putting it back at the
        ' end lets typing continue there. Reassigning the same text raises no further TextChanged.
        txtPostal.SelectionStart = txtPostal.Text.Length
    End Sub

    Private Sub cmdAddCurr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pAdd.Visible = True
    End Sub

    ''' <summary>
    ''' Cancelling clears the two add fields and refreshes the currency list, but leaves pAdd
    ''' visible.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        nCurr.Text = ""
        nSym.Text = ""
        cmbCurrency.Items.Clear()
        ' Each item pairs currency_id as its code with the name followed by the symbol in
        ' brackets, sorted by name. A name of Dollar with symbol $ shows as "Dollar($)".
        LoadCombo(cmbCurrency, "currencies", "select currency_id as code,currency_name+'('+currency_symbol+')' as name from currencies order by currency_name", , 0)
    End Sub

    Private Sub cmdDelete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdDelete.LinkClicked
        nCurr.Text = ""
        nSym.Text = ""
        ' The add panel is hidden before the question is asked, so it stays closed whatever the
        ' answer.
        pAdd.Visible = False
        If MsgBox("Are You Sure ! You want to delete this Currancy", MsgBoxStyle.OkCancel, Clinic) = vbOK Then
            State()
            ' The row removed is the one whose id GetItemData reports for cmbCurrency. Only an OK
            ' answer reaches this point.
            Sql = "Delete * from currencies where currency_id = " & GetItemData(cmbCurrency, -1)
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            cmbCurrency.Items.Clear()
            LoadCombo(cmbCurrency, "currencies", "select currency_id as code,currency_name+'('+currency_symbol+')' as name from currencies order by currency_name", , 0)
        End If
    End Sub

    Private Sub lAdd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lAdd.LinkClicked
        nCurr.Text = ""
        nSym.Text = ""
        pAdd.Visible = True
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' TextValidation checks the whole form first. Then each add field must be non-blank after
        ' trimming. The error provider marks the first empty one and stops, and err.Clear removes
        ' a mark left over from an earlier attempt once that check passes.
        If Not TextValidation(Me) Then Exit Sub
        If Trim(nCurr.Text).Equals("") Then err.SetError(nCurr, "Cannot leave Currancy Blank !") : Exit Sub
        err.Clear()
        If Trim(nSym.Text).Equals("") Then err.SetError(nSym, "Cannot leave Symbole Blank !") : Exit Sub
        err.Clear()
        State()
        ' Both values are trimmed, and each single quote is doubled so it stays inside the SQL
        ' string literal; O'Neil is stored through the text O''Neil.
        Sql = "Insert into currencies(currency_name,currency_symbol) values('" & Replace(Trim(nCurr.Text), "'", "''") & "','" & Replace(Trim(nSym.Text), "'", "''") & "')"
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()
        cmbCurrency.Items.Clear()
        LoadCombo(cmbCurrency, "currencies", "select currency_id as code,currency_name+'('+currency_symbol+')' as name from currencies order by currency_name", , 0)
        ' The fields are emptied only after the insert and the reload have run. The panel stays
        ' open, so another currency can be entered at once.
        nCurr.Text = ""
        nSym.Text = ""
        MsgBox(msgSuccess, , msgTitle)
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        clearMe()
    End Sub

    ''' <summary>
    ''' Only text boxes are reset. Combo selections, time pickers and the logo keep their values.
    ''' </summary>
    Private Sub clearMe()
        txtClinicName.Text = ""
        txtPhone.Text = ""
        txtCity.Text = ""
        txtCountry.Text = ""
        txtFax.Text = ""
        txtState.Text = ""
        txtPostal.Text = ""
        txtAddress.Text = ""
        txtEmail.Text = ""
        txtNum.Text = ""
        txtNumDisp.Text = ""
        txtNumInvo.Text = ""
        txtNumPurc.Text = ""
        Tax10.Text = ""
        Tax20.Text = ""
        Alias1.Text = ""
        Alias2.Text = ""
        TxtService.Text = ""
        TxtDelivery.Text = ""
        TxtPublicNotes.Text = ""
    End Sub

    Private Sub Label20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.Click
        pAdd.Visible = False
    End Sub

    Private Sub txtClinicName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClinicName.Leave
    End Sub

    Private Sub txtCountry_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCountry.Leave
        ' These fields are converted on Leave rather than TextChanged, so the caret is not
        ' disturbed while typing.
        txtCountry.Text = upper(txtCountry.Text)
    End Sub

    Private Sub txtCity_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCity.Leave
        txtCity.Text = upper(txtCity.Text)
    End Sub

    Private Sub txtState_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtState.Leave
        txtState.Text = upper(txtState.Text)
    End Sub

    Private Sub txtEmail_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmail.Leave
        txtEmail.Text = upper(txtEmail.Text)
    End Sub

    Private Sub txtAddress_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddress.Leave
        txtAddress.Text = upper(txtAddress.Text)
    End Sub

    Private Sub cmbDispense_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDispense.SelectedIndexChanged
        ' Index 1 of this combo shows the matching number box and any other choice hides it;
        ' cmbPurchase and cmbmenu follow the same rule.
        If cmbDispense.SelectedIndex = 1 Then
            txtNumDisp.Visible = True
        Else
            txtNumDisp.Visible = False
        End If
    End Sub

    Private Sub cmbPurchase_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPurchase.SelectedIndexChanged
        If cmbPurchase.SelectedIndex = 1 Then
            txtNumPurc.Visible = True
        Else
            txtNumPurc.Visible = False
        End If
    End Sub

    Private Sub PicAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicAddNew.Click
        nCurr.Text = ""
        nSym.Text = ""
        pAdd.Visible = True
    End Sub

    Private Sub PicDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicDelete.Click
        nCurr.Text = ""
        nSym.Text = ""
        pAdd.Visible = False
        If MsgBox("Are You Sure ! You want to delete this Currancy", MsgBoxStyle.OkCancel, Clinic) = vbOK Then
            State()
            Sql = "Delete * from currencies where currency_id = " & GetItemData(cmbCurrency, -1)
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            cmbCurrency.Items.Clear()
            LoadCombo(cmbCurrency, "currencies", "select currency_id as code,currency_name+'('+currency_symbol+')' as name from currencies order by currency_name", , 0)
        End If
    End Sub

    Private Sub cmbmenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbmenu.SelectedIndexChanged
        If cmbmenu.SelectedIndex = 1 Then
            txtmenu.Visible = True
        Else
            txtmenu.Visible = False
        End If
    End Sub
    Private Sub LoadTime()
        Try
            Dim closingTime, startTime As DateTime
            ' Formatting to HH:mm and parsing back drops the seconds, so only hour and minute
            ' enter the span.
            closingTime = CDate(Format(dtpClosingTime.Value, "HH:mm"))
            startTime = CDate(Format(dtpStartTime.Value, "HH:mm"))
            ' Text in cmbAppontment that is not numeric makes CInt throw here, before the lists
            ' are cleared. The empty Catch then leaves both slot lists as they were.
            Dim Appointment As Integer = CInt(cmbAppontment.Text)
            Dim slotStart, slotEnd As Object
            Dim tSpan As TimeSpan = closingTime.TimeOfDay - startTime.TimeOfDay
            ' A zero slot length gives an infinite count. Converting that bound to the Int16 loop
            ' counter throws, and the lists are left holding only -Select-.
            Dim number As Double = tSpan.TotalMinutes / Appointment
            Dim startDate, nextDate As DateTime
            CmbFrom.Items.Clear()
            CmbTo.Items.Clear()
            CmbFrom.Items.Add("-Select-")
            CmbTo.Items.Add("-Select-")
            ' A closing time earlier than the start time gives a negative span: 17:00 to 09:00 is
            ' -480 minutes. In that case both lists keep only -Select-, with no selection set.
            If number < 0 Then
                Exit Sub
            End If
            startDate = startTime
            nextDate = closingTime

            ' Only whole slots are listed; a part slot left over is dropped. With 09:00 to 12:00
            ' and 30-minute slots, number is 6 and j runs 0 to 5, giving 09:00-09:30 through
            ' 11:30-12:00.
            For j As Int16 = 0 To Int(number) - 1
                nextDate = startDate.AddMinutes(Appointment)
                slotStart = Format(startDate, "HH:mm")
                slotEnd = Format(nextDate, "HH:mm")
                ' Each slot starts where the previous one ended, so the items at the same index in
                ' CmbFrom and CmbTo form one slot.
                startDate = nextDate
                CmbFrom.Items.Add(slotStart)
                CmbTo.Items.Add(slotEnd)

            Next
            CmbFrom.SelectedIndex = 0
            CmbTo.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' One handler serves both pickers, so either change rebuilds the slot lists. A change in
    ''' cmbAppontment alone does not.
    ''' </summary>
    Private Sub dtpStartTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpClosingTime.ValueChanged, dtpStartTime.ValueChanged
        LoadTime()
    End Sub

    Private Sub Tax10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tax10.TextChanged
        ' The result of checkDouble is written back inside TextChanged. When it equals the current
        ' text, no further TextChanged is raised.
        Tax10.Text = checkDouble(Tax10.Text)
    End Sub

    Private Sub Tax20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tax20.TextChanged
        Tax20.Text = checkDouble(Tax20.Text)
    End Sub

    Private Sub TxtDelivery_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDelivery.TextChanged
        TxtDelivery.Text = checkDouble(TxtDelivery.Text)
    End Sub

    Private Sub TxtService_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtService.TextChanged
        TxtService.Text = checkDouble(TxtService.Text)
    End Sub
End Class
