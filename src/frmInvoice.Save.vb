' Saves the invoice on the form. It first checks licence and trial limits and then the required
' fields, stopping at the first problem. It then inserts a new customer row or updates the
' selected one. Next it writes the invoice header, an optional payment row and an amount row, and
' copies the staged menu lines into inv_treatments. Every statement runs through the shared cmd
' object, whose positional parameters must be added in the same order as the ? placeholders. For
' that reason each block clears the collection before filling it. The customer and invoice ids
' read back after their inserts feed the later statements.
#Region "Imports"
Imports System.Data.OleDb
#End Region
Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

#Region " Controls "
#End Region

#Region " Vars "
#End Region

#Region " Events "

  ''' <summary>
  ''' Runs the whole save as one sequence with no transaction. A failure partway through leaves the
  ''' earlier rows already written.
  ''' </summary>
  Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
    Dim Deliv, Ser As Byte
    If TextValidation(Me) = False Then Exit Sub
    ' When Access_Invoices is False, the user is offered the registration page in the default
    ' browser. Either answer ends the save before anything is written.
    If MoSch.Access_Invoices = False Then
      If MsgBox("This Module is allowed only in a higher version !, " & _
            "Would you like to register your version now?!", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = (MsgBoxResult.Yes) Then
        Try
          System.Diagnostics.Process.Start( _
          "http://www.vendor-site.example/Restaurantgate/Restaurant-Software.asp")
        Catch exp As Exception
          MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
        End Try
        Exit Sub
      Else
        Exit Sub
      End If
    Else
      ' In trial mode the save is refused once Invoices already holds 10 rows. With 9 rows the
      ' count is 9 and the save goes ahead; with 10 rows the count meets the limit and the method
      ' exits.
      If MoSch.ISTrial Then
        State()
        cmd.CommandText = "Select Count(inv_id) from Invoices"
        Dim TrialCounter As Integer = CInt(cmd.ExecuteScalar)
        If TrialCounter >= 10 Then
          If MsgBox("Only 10 Records  allowed in the trial version!, " & _
            "Would you like to register your version now?!", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = vbYes Then
            Try
              System.Diagnostics.Process.Start( _
              "http://www.vendor-site.example/Restaurantgate/Restaurant-Software.asp")
            Catch exp As Exception
              MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
            End Try
            Exit Sub
          Else
            Exit Sub
          End If
        End If
      End If
    End If
    ' Each check below sets an error on its control and exits at the first blank field, so only
    ' one error is shown per click.
    Out = False
    ' Index 0 in these combos is treated as nothing selected.
    If cmbOrder.SelectedIndex = 0 Then
      Err.SetError(cmbOrder, "Cannot leave this Field blank")
      Out = True
      Exit Sub
    End If
    ' A table is required only when the order type text is "Table". The details panel is shown so
    ' the flagged combo is visible.
    If cmbOrder.Text = "Table" Then
      If CmbTable.SelectedIndex = 0 Then
        PnlTypeDetails.Visible = True
        Err.SetError(CmbTable, "Cannot leave this Field blank")
        Out = True
        Exit Sub
      End If
    End If
    If Trim(TxtCustomer.Text) = "" Then
      Err.SetError(TxtCustomer, "Cannot leave this Field blank")
      TxtCustomer.Focus()
      Out = True
      Exit Sub
    End If
    If cmbEmployee.SelectedIndex = 0 Then
      Err.SetError(cmbEmployee, "Cannot leave this Field blank")
      Out = True
      Exit Sub
    End If
    If txtinvoice.Text = "" Then
      Err.SetError(txtinvoice, "Cannot leave this Field blank")
      Out = True
      Exit Sub
    End If
    If cmbPayMode.SelectedIndex = 0 Then
      Err.SetError(cmbPayMode, "Cannot leave this Field blank")
      Out = True
      Exit Sub
    End If
    If txtFees.Text = "" Then
      Err.SetError(txtFees, "Cannot leave this Field blank")
      Exit Sub
    End If
    If txtNetFees.Text = "" Then
      Err.SetError(txtNetFees, "Cannot leave this Field blank")
      Out = True
      Exit Sub
    End If
    If txtBalance.Text = "" Then
      Err.SetError(txtBalance, "Cannot leave this Field blank")
      Out = True
      Exit Sub
    End If
    If Out Then
      Out = False
      Exit Sub
    End If
    State()
    If txtDiscount.Text = "" Then txtDiscount.Text = "0"
    Dim stat As Byte = 0
    ' Maps the status text to codes 1 to 4. Any other text leaves stat at 0.
    Select Case txtStatus.Text
      Case "paid" '1
        stat = 1
      Case "Partially Paid" '2
        stat = 2
      Case "Unpaid" '3
        stat = 3
      Case "Advance Paid" '4
        stat = 4
    End Select
    ' A CustomerID of 0 means no existing customer is selected, so a CustomerFile row is inserted.
    ' Otherwise the row with that id is updated from the same fields.
    If CustomerID = 0 Then
      ' Applies the same 10-row trial limit to customers.
      If MoSch.ISTrial Then
        State()
        cmd.CommandText = "Select Count(ID) from CustomerFile"
        Dim TrialCounter As Integer = CInt(cmd.ExecuteScalar)
        If TrialCounter >= 10 Then
          If MsgBox("Only 10 Records  allowed in the trial version!, " & _
            "Would you like to register your version now?!", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = vbYes Then
            Try
              System.Diagnostics.Process.Start( _
              "http://www.vendor-site.example/Restaurantgate/Restaurant-Software.asp")
            Catch exp As Exception
              MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
            End Try
            Exit Sub
          Else
            Exit Sub
          End If
        End If
      End If
      If ChkPerson.Checked = True Then
        Type = OwnerType_Enum.OwnerPerson
      Else
        Type = OwnerType_Enum.OwnerCompany
      End If
      ' The person and company forms differ only in which name column takes the first value.
      ' PersonCompany and Date_Created are written into the text, which leaves nine ? placeholders
      ' for the nine values from AddCustomerParams.
      If Type = OwnerType_Enum.OwnerPerson Then
        Sql = "insert into CustomerFile(Customer_Name,Mobile,PersonCompany,Date_Created,Address,Area,Sec,House,Floor,Apt,Notes)"
        Sql = Sql & " values(?,?," & Type & ",'" & Format(Date.Today, LocalFormat) & "'"
        Sql = Sql & ",?,?,?"
        Sql = Sql & ",?,?,?"
        Sql = Sql & ",?)"
      Else
        Sql = "insert into CustomerFile(Company_Name,Mobile,PersonCompany,Date_Created,Address,Area,Sec,House,Floor,Apt,Notes)"
        Sql = Sql & " values(?,?," & Type & ",'" & Format(Date.Today, LocalFormat) & "'"
        Sql = Sql & ",?,?,?"
        Sql = Sql & ",?,?,?"
        Sql = Sql & ",?)"
      End If
      cmd.CommandText = Sql
      AddCustomerParams()
      cmd.ExecuteNonQuery()
      cmd.Parameters.Clear()
      Try
        ' Reads the new customer's id back as the largest ID in CustomerFile. If that query
        ' throws, CustomerID falls back to 1.
        cmd.CommandText = "Select Max(ID) from CustomerFile"
        CustomerID = CInt(cmd.ExecuteScalar)
      Catch exp As Exception
        CustomerID = 1
      End Try
    Else ' update
      If ChkPerson.Checked = True Then
        Type = OwnerType_Enum.OwnerPerson
      Else
        Type = OwnerType_Enum.OwnerCompany
      End If
      ' Uses the same nine placeholders in the same order as the insert, so AddCustomerParams
      ' serves both statements.
      If Type = OwnerType_Enum.OwnerPerson Then
        Sql = "Update CustomerFile set Customer_Name=?,Mobile=?,PersonCompany=" & Type & ""
        Sql = Sql & ",Address=?,Area=?,Sec=?"
        Sql = Sql & ",House=?,Floor=?,Apt=?,Notes=? where Id = " & CustomerID
      Else
        Sql = "Update CustomerFile set Company_Name=?,Mobile=?,PersonCompany=" & Type & ""
        Sql = Sql & ",Address=?,Area=?,Sec=?"
        Sql = Sql & ",House=?,Floor=?,Apt=?,Notes=? where Id = " & CustomerID
      End If
      cmd.CommandText = Sql
      AddCustomerParams()
      cmd.ExecuteNonQuery()
      cmd.Parameters.Clear()
    End If
    ' Stores the delivery and service check boxes as 0 or 1.
    If ChkDelivery.Checked = True Then
      Deliv = 1
    Else
      Deliv = 0
    End If
    If ChkService.Checked = True Then
      Ser = 1
    Else
      Ser = 0
    End If
    If txtPaid.Text = "" Then txtPaid.Text = "0"
    ' Only six of the 24 values are placeholders: inv_number, inv_discount, inv_paid, inv_notes,
    ' Inv_Balance and Inv_NetTotal, in that order. The six AddSqlParam calls below must follow
    ' that order. All other values are written into the SQL text.
    cmd.CommandText = "insert into invoices(inv_number,inv_patientid,inv_doctorid,inv_date,inv_modeid,inv_madeby,inv_discount,inv_paid,inv_notes,inv_status,inv_datecreated,inv_datemodified,inv_inv,Inv_Paid_App,Inv_Order_Type,Inv_TablId,Inv_Balance,Inv_Delivery,Inv_Service,Inv_NetTotal,Inv_Tax1Val,Inv_Tax2Val,Inv_DeliveryVal,Inv_ServiceVal) values(?," & CustomerID & "," & GetItemData(cmbEmployee, -1) & ",'" & Format(dtpDate.Value, LocalFormat) & "'," & GetItemData(cmbPayMode, -1) & "," & EmpId & ",?,?,?," & stat & ",'" & Format(Date.Today, LocalFormat) & "','" & Format(Date.Today, LocalFormat) & "'," & cmbScrType.SelectedIndex & "," & PaidApp & "," & GetItemData(cmbOrder, -1) & "," & GetItemData(CmbTable, -1) & ",?," & Deliv & "," & Ser & ",?," & InvoiceTax1 & "," & InvoiceTax2 & "," & InvoiceDelivery & "," & InviceService & ")"
    cmd.Parameters.Clear()
    AddSqlParam(txtinvoice.Text)
    AddSqlParam(Val(txtDiscount.Text))
    AddSqlParam(Val(txtPaid.Text))
    AddSqlParam(txtNotes.Text)
    AddSqlParam(Val(txtBalance.Text))
    AddSqlParam(Val(txtNetFees.Text))
    cmd.ExecuteNonQuery()
    cmd.Parameters.Clear()
    State()
    ' Closes any open reader in Dr before cmd is reused for a new reader.
    If Dr.IsClosed = False Then Dr.Close()
    ' Recovers the invoice id by looking up the number just saved. If several invoices share that
    ' number, the first row read is used.
    cmd.CommandText = "select inv_id from invoices where inv_number=?"
    cmd.Parameters.Clear()
    AddSqlParam(txtinvoice.Text)
    Dr = cmd.ExecuteReader()
    Dr.Read()
    inv_ID = CInt(Dr("inv_id"))
    If Dr.IsClosed = False Then Dr.Close()
    cmd.Parameters.Clear()
    ' When Quotation is selected, no payment row is written, though inv_paid is still
    ' stored on the invoice.
    If cmbScrType.SelectedIndex <> Mods.Quotation Then
      ' Writes the paid amount to inv_pay_pat, with inv_pay_ins fixed at 0. The two placeholders
      ' take the notes first and then the paid value.
      cmd.CommandText = "insert into inv_payments(inv_id,inv_pay_date,inv_pay_notes,inv_pay_pat,inv_pay_ins,inv_pay_modeid,inv_pay_madebyid,inv_pay_date_created,inv_pay_date_modified) values(" & inv_ID & ",'" & Format(dtpDate.Value, LocalFormat) & "',?,?,0," & GetItemData(cmbPayMode, -1) & ",'" & EmpId & "','" & Format(Date.Today, LocalFormat) & "','" & Format(Date.Today, LocalFormat) & "')"
      cmd.Parameters.Clear()
      AddSqlParam(txtNotes.Text)
      AddSqlParam(Val(txtPaid.Text))
      cmd.ExecuteNonQuery()
      cmd.Parameters.Clear()
      If Dr.IsClosed = False Then Dr.Close()
    End If
    ' Records the fee total for the invoice as a single inv_amounts row.
    cmd.CommandText = "insert into inv_amounts(inv_id,inv_amount) values(" & inv_ID & ",?)"
    cmd.Parameters.Clear()
    AddSqlParam(txtFees.Text)
    cmd.ExecuteNonQuery()
    cmd.Parameters.Clear()
    If Dr.IsClosed = False Then Dr.Close()
    ' Stamps every Temp_Menu row with the new invoice id, since the update has no filter, then
    ' copies all of them into inv_treatments. Any row left in the staging table is therefore
    ' attached to this invoice.
    cmd.CommandText = "Update Temp_Menu set inv_id=" & inv_ID
    cmd.ExecuteNonQuery()
    cmd.CommandText = "insert into inv_treatments(inv_id,inv_treatid,inv_qty,inv_price) select inv_id,Temp_MenuID,Temp_qty,Temp_price from Temp_Menu"
    cmd.ExecuteNonQuery()
    If Dr.IsClosed = False Then Dr.Close()
    ' Once every write has succeeded, the grid is refreshed, the errors and fields are cleared,
    ' the buttons are reset and frmApp is refreshed.
    MsgBox(msgSuccess, MsgBoxStyle.Information, msgTitle)
    gridView()
    Err.Clear()
    clearMe()
    cmbEmployee.Enabled = True
    dtpDate.Enabled = True
    cmdSave.Enabled = True
    FormValidate(Me)
    cmdEdit.Enabled = False
    cmdDelete.Enabled = False
    frmApp.Lsub_Refresh()
  End Sub

#End Region

#Region " Helpers "

  ''' <summary>
  ''' Adds the customer values in placeholder order: name, mobile, address, area, sec, house, floor,
  ''' apt and notes. The list is cleared first so leftover parameters cannot shift the binding.
  ''' </summary>
  Private Sub AddCustomerParams()
    cmd.Parameters.Clear()
    AddSqlParam(TxtCustomer.Text)
    AddSqlParam(txtDetails_Mobile.Text)
    AddSqlParam(txtDetails_Address.Text)
    AddSqlParam(txtDetails_Area.Text)
    AddSqlParam(txtDetails_Sec.Text)
    AddSqlParam(txtDetails_House.Text)
    AddSqlParam(txtDetails_Floor.Text)
    AddSqlParam(txtDetails_Apt.Text)
    AddSqlParam(TxtDetails_Notes.Text)
  End Sub

  Private Sub AddSqlParam(ByVal value As Object)
    cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, value)
  End Sub

#End Region

End Class
