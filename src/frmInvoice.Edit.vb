' Saves the invoice form in one pass. It validates the fields, checks the license flags, then
' inserts or updates the customer row. After that it either updates the existing invoice together
' with its payments, amount and line items, or inserts a new invoice with a first payment row, an
' amount row and line items copied from Temp_Menu. All database work runs through the shared
' form-level command cmd and reader Dr, and Dr is closed before cmd is reused. The steps also
' share Sql, CustomerID, inv_ID, Out and Clicks. When either branch finishes, the form is cleared
' and the grid refreshed.
Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        ' A False result from TextValidation stops the save before any database call, so nothing
        ' is written for a form that fails its generic checks.
        If TextValidation(Me) = False Then
            Exit Sub
        End If
        '------------------------------------------------------------
        If MoSch.Access_Invoices = False Then
            ' Without Access_Invoices the save never runs: the user is only offered the
            ' registration page, and the sub exits at the end of this block whatever the answer.
            If MsgBox("This Module is allowed only in a higher version !, Would you like to register your version now?!", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                Try
                    ' Process.Start hands the address to the default handler; any exception it
                    ' raises is reported as a connection error and nothing else happens.
                    System.Diagnostics.Process.Start("http://www.software-vendor.example/restaurant/Restaurant-Software.asp")
                Catch ex As Exception
                    MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try
            Else
            End If
            Exit Sub
        End If
        '------------------------------------------------------------
        Out = False
        ' Index 0 of these combos is treated as "nothing chosen". Each failed check marks its
        ' control through Err, sets Out and leaves, so later checks and all writes are skipped.
        If Me.cmbOrder.SelectedIndex = 0 Then
            Err.SetError(cmbOrder, "Cannot leave this Field blank")
            Out = True
            Exit Sub
        ElseIf Me.cmbOrder.Text = "Table" Then
            ' Only orders whose text is exactly "Table" need a table. PnlTypeDetails is made
            ' visible before CmbTable is flagged.
            If Me.CmbTable.SelectedIndex = 0 Then
                Me.PnlTypeDetails.Visible = True
                Err.SetError(CmbTable, "Cannot leave this Field blank")
                Out = True
                Exit Sub
            End If
        End If

        ' The checks run in this order and stop at the first failure, so only one control is
        ' flagged per click. Only TxtCustomer also receives focus.
        If Trim(TxtCustomer.Text) = "" Then
            Err.SetError(TxtCustomer, "Cannot leave this Field blank")
            TxtCustomer.Focus()
            Out = True
            Exit Sub
        ElseIf Me.cmbEmployee.SelectedIndex = 0 Then
            Err.SetError(Me.cmbEmployee, "Cannot leave this Field blank")
            Out = True
            Exit Sub
        ElseIf Me.txtinvoice.Text = "" Then
            Err.SetError(Me.txtinvoice, "Cannot leave this Field blank")
            Out = True
            Exit Sub
        ElseIf Me.cmbPayMode.SelectedIndex = 0 Then
            Err.SetError(Me.cmbPayMode, "Cannot leave this Field blank")
            Out = True
            Exit Sub
        ElseIf Me.txtFees.Text = "" Then
            Err.SetError(Me.txtFees, "Cannot leave this Field blank")
            Exit Sub
        ElseIf Me.txtNetFees.Text = "" Then
            Err.SetError(Me.txtNetFees, "Cannot leave this Field blank")
            Out = True
            Exit Sub
        ElseIf Me.txtBalance.Text = "" Then
            Err.SetError(Me.txtBalance, "Cannot leave this Field blank")
            Out = True
            Exit Sub
        Else
            ' A CustomerID of 0 means the customer has no row yet, so one is inserted; any other
            ' value updates the CustomerFile row with that Id.
            If Me.CustomerID = 0 Then

                ' In trial mode the customer count is read first. At 10 or more rows (for example
                ' x = 10) the save ends here, whether or not the user opens the registration page.
                If MoSch.ISTrial = True Then
                    State()
                    cmd.CommandText = "Select Count(ID) from CustomerFile"
                    Dim x As Integer = cmd.ExecuteScalar
                    If x >= 10 Then
                        If MsgBox("Only 10 Records  allowed in the trial version!, Would you like to register your version now?!", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                            Try
                                System.Diagnostics.Process.Start("http://www.software-vendor.example/restaurant/Restaurant-Software.asp")
                            Catch ex As Exception
                                MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
                            End Try
                            Exit Sub
                        Else
                            Exit Sub
                        End If
                    End If
                End If
                ' ChkPerson decides both the name column (Customer_Name or Company_Name) and the
                ' numeric Type value written into PersonCompany.
                If ChkPerson.Checked = True Then
                    Type = OwnerType_Enum.OwnerPerson
                Else
                    Type = OwnerType_Enum.OwnerCompany
                End If
                If Type = OwnerType_Enum.OwnerPerson Then
                    Sql = "insert into CustomerFile(Customer_Name,Mobile,PersonCompany,Date_Created,Address,Area,Sec,House,Floor,Apt,Notes)"
                    ' Type and today's date formatted with LocalFormat are built into the text.
                    ' The nine "?" left are filled by position: name, mobile, then the seven
                    ' detail fields, in the same order as the AddWithValue calls below.
                    Sql = Sql & " values(?,?," & Type & ",'" & Format(Date.Today, LocalFormat) & "'"
                    Sql = Sql & ",?,?,?,?,?,?,?)"
                Else

                    Sql = "insert into CustomerFile(Company_Name,Mobile,PersonCompany,Date_Created,Address,Area,Sec,House,Floor,Apt,Notes)"
                    Sql = Sql & " values(?,?," & Type & ",'" & Format(Date.Today, LocalFormat) & "'"
                    Sql = Sql & ",?,?,?,?,?,?,?)"

                End If

                cmd.CommandText = Sql
                ' cmd is shared by every query in this handler, so its parameter list is emptied
                ' first; leftovers from an earlier command would shift every positional value.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", TxtCustomer.Text)
                cmd.Parameters.AddWithValue("?", txtDetails_Mobile.Text)
                cmd.Parameters.AddWithValue("?", txtDetails_Address.Text)
                cmd.Parameters.AddWithValue("?", txtDetails_Area.Text)
                cmd.Parameters.AddWithValue("?", txtDetails_Sec.Text)
                cmd.Parameters.AddWithValue("?", txtDetails_House.Text)
                cmd.Parameters.AddWithValue("?", txtDetails_Floor.Text)
                cmd.Parameters.AddWithValue("?", txtDetails_Apt.Text)
                cmd.Parameters.AddWithValue("?", TxtDetails_Notes.Text)
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
                Try
                    ' The new customer's Id is taken as the largest Id in CustomerFile. If the
                    ' query throws, CustomerID is set to 1.
                    cmd.CommandText = "Select Max(ID) from CustomerFile"
                    CustomerID = cmd.ExecuteScalar
                Catch ex As Exception
                    CustomerID = 1
                End Try

            Else
                If ChkPerson.Checked = True Then
                    Type = OwnerType_Enum.OwnerPerson
                Else
                    Type = OwnerType_Enum.OwnerCompany
                End If
                ' The reader is closed before the shared command runs again on the same
                ' connection.
                If Dr.IsClosed = False Then Dr.Close()
                If Type = OwnerType_Enum.OwnerPerson Then

                    ' The update uses the same nine positional values as the insert, with Type and
                    ' the target Id built into the text.
                    Sql = "Update CustomerFile set Customer_Name=?,Mobile=?,PersonCompany=" & Type
                    Sql = Sql & ",Address=?,Area=?,Sec=?"
                    Sql = Sql & ",House=?,Floor=?,Apt=?,Notes=? where Id = " & Me.CustomerID

                Else

                    Sql = "Update CustomerFile set Company_Name=?,Mobile=?,PersonCompany=" & Type
                    Sql = Sql & ",Address=?,Area=?,Sec=?"
                    Sql = Sql & ",House=?,Floor=?,Apt=?,Notes=? where Id = " & Me.CustomerID

                End If
                cmd.CommandText = Sql
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", TxtCustomer.Text)
                cmd.Parameters.AddWithValue("?", txtDetails_Mobile.Text)
                cmd.Parameters.AddWithValue("?", txtDetails_Address.Text)
                cmd.Parameters.AddWithValue("?", txtDetails_Area.Text)
                cmd.Parameters.AddWithValue("?", txtDetails_Sec.Text)
                cmd.Parameters.AddWithValue("?", txtDetails_House.Text)
                cmd.Parameters.AddWithValue("?", txtDetails_Floor.Text)
                cmd.Parameters.AddWithValue("?", txtDetails_Apt.Text)
                cmd.Parameters.AddWithValue("?", TxtDetails_Notes.Text)
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()

            End If
        End If
        If Out = True Then
            Out = False
            Exit Sub
        End If
        State()


        ' deliv and serv hold 1 or 0 from the two check boxes and are built straight into the
        ' invoice SQL.
        Dim deliv, serv As Byte
        If ChkDelivery.Checked = True Then
            deliv = 1
        Else
            deliv = 0
        End If

        If ChkService.Checked = True Then
            serv = 1
        Else : serv = 0
        End If
        ' Summing over an invoice with no payment rows gives a database null. Assigning that to a
        ' Double throws, so the Catch turns it into 0.
        cmd.CommandText = "SELECT Sum(inv_payments.inv_pay_pat) AS TotalPaid FROM inv_payments WHERE inv_payments.inv_id  =" & Me.inv_ID

        Dim Paid As Double
        Try
            Paid = cmd.ExecuteScalar
        Catch ex As Exception
            Paid = 0
        End Try
        ' An empty discount becomes "0" so the discount parameter always carries a value.
        If Me.txtDiscount.Text = "" Then Me.txtDiscount.Text = "0"
        ' The existing invoice is updated when the balance group is showing or when Inv equals the
        ' selected screen type; otherwise a new invoice is inserted.
        If Me.GrpBalance.Visible = True OrElse Inv = Me.cmbScrType.SelectedIndex Then
            Dim Status As Byte = 0
            ' The match is exact and case-sensitive. For example, "Paid" or any other unlisted
            ' text leaves Status at 0.
            Select Case txtStatus.Text

                Case "paid"
                    Status = 1
                Case "Partially Paid"
                    Status = 2
                Case "Unpaid"
                    Status = 3
                Case "Advance Paid"
                    Status = 4

            End Select
            ' Seven positional parameters, added in this order below: number, date, discount, paid,
            ' notes, balance, net total.
            Sql = "Update Invoices set inv_number=?"
            ' Customer, employee, pay mode, order type and table are built into the text from
            ' CustomerID, GetItemData and EmpId; only the seven listed values travel as
            ' parameters.
            Sql = Sql & ",inv_patientid=" & Me.CustomerID & ",inv_doctorid=" & GetItemData(Me.cmbEmployee) & ""
            Sql = Sql & ",inv_date=?,inv_modeid=" & GetItemData(Me.cmbPayMode) & ","
            Sql = Sql & "inv_madeby=" & EmpId & ",inv_discount=?,"
            Sql = Sql & "inv_paid=?,inv_notes=?,inv_status=" & Status
            Sql = Sql & ",inv_datemodified='" & Format(Date.Today, LocalFormat) & "',Inv_Order_Type=" & GetItemData(cmbOrder) & ",Inv_TablId=" & GetItemData(CmbTable)
            Sql = Sql & ",Inv_Balance=?,Inv_Delivery=" & deliv & ",Inv_Service=" & serv & ",Inv_NetTotal=?"

            ' The tax, delivery and service amounts come from InvoiceTax1, InvoiceTax2,
            ' InvoiceDelivery and InviceService. The WHERE clause pins the update to inv_ID.
            Sql = Sql & ",Inv_Tax1Val = " & InvoiceTax1 & ",Inv_Tax2Val=" & InvoiceTax2 & ",Inv_DeliveryVal=" & InvoiceDelivery & ",Inv_ServiceVal= " & InviceService & " where Inv_Id=" & Me.inv_ID




            cmd.CommandText = Sql
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", Me.txtinvoice.Text)
            cmd.Parameters.AddWithValue("?", Me.dtpDate.Value)
            cmd.Parameters.AddWithValue("?", Me.txtDiscount.Text)
            cmd.Parameters.AddWithValue("?", Me.txtPaid.Text)
            cmd.Parameters.AddWithValue("?", txtNotes.Text)
            cmd.Parameters.AddWithValue("?", txtBalance.Text)
            cmd.Parameters.AddWithValue("?", txtNetFees.Text)
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            State()
            If Dr.IsClosed = False Then Dr.Close()
            ' The payment row is overwritten with txtPaid and the current pay mode only when the
            ' invoice has exactly one payment row. With none, or with two or more, existing rows
            ' stay as they are.
            cmd.CommandText = "Select count(inv_pay_id) from inv_payments where inv_id= " & Me.inv_ID
            Dim nPayment As Integer
            nPayment = cmd.ExecuteScalar
            If nPayment = 1 Then
                Sql = "Update inv_payments set inv_pay_pat= ?,inv_pay_modeid=" & GetItemData(Me.cmbPayMode) & " where inv_id=" & Me.inv_ID
                cmd.CommandText = Sql
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", Me.txtPaid.Text)
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
            End If
            ' The stored inv_paid is then replaced with the real sum of payment rows, overriding
            ' the txtPaid value written above. For example, rows of 50 and 30 give inv_paid = 80.
            cmd.CommandText = "SELECT Sum(inv_payments.inv_pay_pat) AS TotalPaid FROM inv_payments WHERE inv_payments.inv_id  =" & Me.inv_ID
            Try
                Paid = cmd.ExecuteScalar
            Catch ex As Exception
                Paid = 0
            End Try
            Sql = "Update Invoices set inv_paid=" & Paid & " where Inv_Id=" & Me.inv_ID
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            ' The invoice's amount row takes txtFees as its new inv_amount.
            Sql = "Update inv_amounts set inv_amount= ? where inv_id=" & Me.inv_ID
            cmd.CommandText = Sql
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", Me.txtFees.Text)
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()

            If Dr.IsClosed = False Then Dr.Close()

            ' Clicks marks that the line items changed. The invoice's treatment rows are deleted
            ' and rebuilt from every Temp_Menu row, with inv_id read from Temp_Menu's own column.
            If Clicks = True Then
                Sql = "delete from inv_treatments where inv_id=" & Me.inv_ID
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
                cmd.CommandText = "insert into inv_treatments(inv_id,inv_treatid,inv_qty,inv_price) select inv_id,Temp_MenuID,Temp_qty,Temp_price from Temp_Menu"

                cmd.ExecuteNonQuery()

                ' Resetting Clicks means a later save without item changes leaves inv_treatments
                ' untouched.
                Clicks = False

            End If

            ' psaved records that the extra payment row was written; the jump checks below test it
            ' to decide whether to re-enter the payment block.
            Dim psaved As Boolean = False

            ' The extra payment step is skipped when Quotation is selected.
            If cmbScrType.SelectedIndex <> Mods.Quotation Then
                Try
                    If (Me.TxtInsPaid.Text <> "" Or Me.TxtInsPaid.Text <> "0") And (Me.TxtPpaid.Text <> "" Or Me.TxtPpaid.Text <> "0") Then
                        Dim P, PP As Double
                        ' Both payment boxes filled leads straight into the p1 block. The jumps
                        ' below also reach p1 when only one box is filled.
                        If Me.TxtInsPaid.Text <> "" And Me.TxtPpaid.Text <> "" Then
p1:
                            If Me.TxtInsPaid.Text = "" Then
                                P = 0

                            Else
                                ' P and PP are converted implicitly from text. Non-numeric text
                                ' throws, and the empty Catch at the end of this block skips the
                                ' rest of the step while the save still reports success.
                                P = Me.TxtInsPaid.Text
                            End If
                            If Me.TxtPpaid.Text = "" Then
                                PP = 0
                            Else
                                PP = Me.TxtPpaid.Text
                            End If


                            ' An extra payment row is added only when txtPaid equals PayEdit. PP
                            ' is stored as inv_pay_pat and P as inv_pay_ins, both built into the
                            ' text; the date and notes are parameters.
                            If Me.txtPaid.Text = PayEdit Then
                                cmd.CommandText = "insert into inv_payments(inv_id,inv_pay_date,inv_pay_notes,inv_pay_pat,inv_pay_ins,inv_pay_modeid,inv_pay_madebyid,inv_pay_date_created,inv_pay_date_modified) values(" & Me.inv_ID & ",?,?," & PP & "," & P & "," & GetItemData(Me.cmbPayMode) & ",'" & EmpId & "','" & Format(Date.Today, LocalFormat) & "','" & Format(Date.Today, LocalFormat) & "')"
                                cmd.Parameters.Clear()
                                cmd.Parameters.AddWithValue("?", Date.Today)
                                cmd.Parameters.AddWithValue("?", txtNotes.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()

                                If Dr.IsClosed = False Then Dr.Close()
                                ' After the new row, inv_paid is recomputed from the payment rows
                                ' in the same way as above.
                                cmd.CommandText = "SELECT Sum(inv_payments.inv_pay_pat) AS TotalPaid FROM inv_payments WHERE inv_payments.inv_id  =" & Me.inv_ID
                                Try
                                    Paid = cmd.ExecuteScalar
                                Catch ex As Exception
                                    Paid = 0
                                End Try
                                Sql = "Update Invoices set inv_paid=" & Paid & " where Inv_Id=" & Me.inv_ID
                                cmd.CommandText = Sql
                                cmd.ExecuteNonQuery()
                                psaved = True
                            End If
                        End If
                    End If
                    ' When one box is blank and nothing was saved yet, control jumps back to p1,
                    ' where the blank box counts as 0. For example, TxtPpaid "" and TxtInsPaid
                    ' "20" insert a row with 0 patient and 20 insurance, and psaved then ends the
                    ' jumps. Both blank means no jump.
                    If Me.txtPaid.Text = PayEdit Then
                        If psaved = False And Me.TxtInsPaid.Text <> "" And Me.TxtPpaid.Text <> "" Then
                            GoTo p1
                        End If
                        If psaved = False And Me.TxtPpaid.Text = "" And Me.TxtInsPaid.Text <> "" Then
                            GoTo p1
                        End If
                        If psaved = False And Me.TxtPpaid.Text <> "" And Me.TxtInsPaid.Text = "" Then
                            GoTo p1
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If


            MsgBox(msgEdited, MsgBoxStyle.Information, Clinic)

        Else
            State()
            If Dr.IsClosed = False Then Dr.Close()
            ' Duplicate check by invoice number within the selected screen type or type 2. For
            ' example, SelectedIndex 0 searches inv_inv in (0,2), and a match stops the insert.
            cmd.CommandText = "select * from invoices where inv_number=? and inv_inv in(" & cmbScrType.SelectedIndex & ",2)"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", txtinvoice.Text)
            Dr = cmd.ExecuteReader
            cmd.Parameters.Clear()
            If Dr.Read Then
                Dr.Close()
                MsgBox("This " & cmbScrType.Text & " already exists!", MsgBoxStyle.Critical, Clinic)
                Exit Sub
            End If
            If Dr.IsClosed = False Then Dr.Close()
            ' Positional parameters run number, discount, paid, notes, balance, net total,
            ' matching the six "?" in this order. Status is the status text's number, as in
            ' the update above.
            cmd.CommandText = "insert into invoices(inv_number,inv_patientid,inv_doctorid,inv_date,inv_modeid,inv_madeby,inv_discount,inv_paid,inv_notes,inv_status,inv_datecreated,inv_datemodified,inv_inv,Inv_Paid_App,Inv_Order_Type,Inv_TablId,Inv_Balance,Inv_Delivery,Inv_Service,Inv_NetTotal,Inv_Tax1Val,Inv_Tax2Val,Inv_DeliveryVal,Inv_ServiceVal) values(?," & CustomerID & "," & GetItemData(Me.cmbEmployee) & ",'" & Format(dtpDate.Value, LocalFormat) & "'," & GetItemData(Me.cmbPayMode) & "," & EmpId & ",?,?,?,'" & Array.IndexOf({"paid", "Partially Paid", "Unpaid", "Advance Paid"}, txtStatus.Text) + 1 & "','" & Format(Date.Today, LocalFormat) & "','" & Format(Date.Today, LocalFormat) & "'," & cmbScrType.SelectedIndex & "," & PaidApp & "," & GetItemData(cmbOrder) & "," & GetItemData(CmbTable) & ",?," & deliv & "," & serv & ",?," & InvoiceTax1 & "," & InvoiceTax2 & "," & InvoiceDelivery & "," & InviceService & ")"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", Me.txtinvoice.Text)
            cmd.Parameters.AddWithValue("?", Me.txtDiscount.Text)
            cmd.Parameters.AddWithValue("?", Me.txtPaid.Text)
            cmd.Parameters.AddWithValue("?", txtNotes.Text)
            cmd.Parameters.AddWithValue("?", txtBalance.Text)
            cmd.Parameters.AddWithValue("?", txtNetFees.Text)
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            If Dr.IsClosed = False Then Dr.Close()
            cmd.CommandText = "select inv_id from invoices where inv_number='" & txtinvoice.Text & "'"

            ' The new invoice's id is taken as the largest inv_id, read through the alias d; later
            ' rows for this invoice depend on it.
            cmd.CommandText = "select max(inv_id) as d from invoices "
            Dr = cmd.ExecuteReader
            Dr.Read()
            inv_ID = Dr("d")
            If Dr.IsClosed = False Then Dr.Close()

            ' The first payment row records txtPaid as inv_pay_pat and 0 as inv_pay_ins.
            ' Parameters are the date, the notes, then paid.
            cmd.CommandText = "insert into inv_payments(inv_id,inv_pay_date,inv_pay_notes,inv_pay_pat,inv_pay_ins,inv_pay_modeid,inv_pay_madebyid,inv_pay_date_created,inv_pay_date_modified) values(" & Me.inv_ID & ",?,?,?,0," & GetItemData(Me.cmbPayMode) & ",'" & EmpId & "','" & Format(Date.Today, LocalFormat) & "','" & Format(Date.Today, LocalFormat) & "')"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", Date.Today)
            cmd.Parameters.AddWithValue("?", txtNotes.Text)
            cmd.Parameters.AddWithValue("?", txtPaid.Text)
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()

            ' inv_paid is set from the sum of payment rows, which at this point is the single row
            ' just inserted.
            cmd.CommandText = "SELECT Sum(inv_payments.inv_pay_pat) AS TotalPaid FROM inv_payments WHERE inv_payments.inv_id  =" & Me.inv_ID
            Try
                Paid = cmd.ExecuteScalar
            Catch ex As Exception
                Paid = 0
            End Try
            Sql = "Update Invoices set inv_paid=" & Paid & " where Inv_Id=" & Me.inv_ID
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            ' A failure when inserting the amount row is caught and ignored, so the line items are
            ' still written after it.
            Try
                cmd.CommandText = "insert into inv_amounts(inv_id,inv_amount) values(" & Me.inv_ID & ",?)"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", Me.txtFees.Text)

                cmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            cmd.Parameters.Clear()

            If Dr.IsClosed = False Then Dr.Close()

            ' Every Temp_Menu row is stamped with the new inv_ID first, because the copy that
            ' follows takes inv_id from Temp_Menu itself.
            cmd.CommandText = "Update Temp_Menu set inv_id=" & inv_ID
            cmd.ExecuteNonQuery()
            cmd.CommandText = "insert into inv_treatments(inv_id,inv_treatid,inv_qty,inv_price) select inv_id,Temp_MenuID,Temp_qty,Temp_price from Temp_Menu"
            cmd.ExecuteNonQuery()


            If Dr.IsClosed = False Then Dr.Close()


            MsgBox(" A new " & Me.cmbScrType.Text & " wase saved successfully!", MsgBoxStyle.Information, Clinic)


        End If
        ' Both branches end here. Error marks are cleared, clearMe and gridView reset the form and
        ' reload the grid, and the customer, employee and date controls are re-enabled. Early
        ' exits skip this, so a rejected form keeps its entries.
        Err.Clear()
        Call clearMe()
        Call gridView()
        Me.cmbPatient.Enabled = True
        Me.cmbEmployee.Enabled = True
        Me.dtpDate.Enabled = True
    End Sub

End Class
