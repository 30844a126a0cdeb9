' Resets the invoice form, loads a saved invoice into it from the search grid, and keeps the order
' items and their totals. clearMe reads Setup for the numbering mode, resets every box, rebuilds
' the order lists from Temp_Menu and restores the default notes, delivery, service and taxes. A
' grid click copies the row's columns into the boxes and its stored treatment lines into
' Temp_Menu. It sets Loads while it does so, so the totals handler leaves the stored figures in
' place. Adding or removing items changes Temp_Menu, and LoadOrder then refreshes the lists and
' the menu total, whose change reruns the totals handler; all of these share the form's cmd and
' Dr.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the form back to a new, unsaved invoice; it runs on Clear and again after a delete or a
    ''' failed row load.
    ''' </summary>
    Private Sub clearMe()

        PaidApp = 0 ' make sure it gets 0 here
        ' An inv_ID of 0 marks an unsaved invoice; items added after this go into Temp_Menu under
        ' inv_id 0.
        inv_ID = 0
        TxtMenuQty.Text = "1"
        ' Setting the menu total raises the totals handler, so the fee boxes below are recomputed
        ' from 0.
        TxtTotal_Menu.Text = "0"
        cmbEmployee.SelectedIndex = 0
        dtpDate.Value = Now
        txtinvoice.Text = ""
        cmbMadeBy.Text = Employer
        txtNotes.Text = ""
        cmbPayMode.SelectedIndex = 0
        cmbScrType.SelectedIndex = 0
        TextBox10.Text = ""
        Panel1.Visible = False
        txtFees.Text = ""
        txtDiscount.Text = ""
        txtNetFees.Text = ""
        txtPaid.Text = ""
        txtBalance.Text = ""
        txtStatus.Text = ""
        txtStatus.Tag = ""
        txtSePatient.Text = ""
        cmbSePatient2.Text = ""
        cmbSeMode.SelectedIndex = 0
        cmbSeStatus.SelectedIndex = 0
        dtpFrom.Value = Now
        dtpTo.Value = Now
        cmbScrType.SelectedIndex = 0
        TxtInsPaid.Text = ""
        TxtPpaid.Text = ""
        TxtBalanceB.Text = ""
        TxtInv.Text = ""
        State()

        ' Only Setup's first row is read; its numbering mode and prefix must be known before the
        ' invoice number is generated below.
        cmd.CommandText = "select * from setup"
        Dr = cmd.ExecuteReader
        Dr.Read()
        ' Read comes before HasRows; with no Setup row the number mode is FileNoNone and the
        ' prefix is empty.
        If Dr.HasRows Then
            Gd_Invoice_File_No = Dr("setup_invoice_file_no")
            Gs_Invoice_File_Prefix = Dr("setup_invoice_file_prefix")
        Else
            Gd_Invoice_File_No = FileNoType.FileNoNone
            Gs_Invoice_File_Prefix = ""
        End If

        ' The number box can be typed in only under manual numbering; in every mode it starts with
        ' the generated number.
        txtinvoice.Enabled = (Gd_Invoice_File_No = FileNoType.FileNoManual)
        txtinvoice.Text = Gfn_GenerateFileNo("invoices", "inv_number", Gd_Invoice_File_No, Gs_Invoice_File_Prefix)

        'dtp
        ApplyFormat(dtpDate)
        ApplyFormat(dtpFrom)
        ApplyFormat(dtpTo)
        'End dtp
        Err.Clear()
        PnlPrice.Visible = False
        PnlPay.Visible = False
        txtPaid.Enabled = True
        txtDiscount.Enabled = True

        CmbMenu.Enabled = True

        cmdPrintInvo.Enabled = False

        ' The type list is rebuilt with all four entries because a grid click rebuilds it with
        ' three, or four only when the row has a balance.
        cmbScrType.Items.Clear()
        cmbScrType.Items.Add("Invoice")
        cmbScrType.Items.Add("Quotation")
        cmbScrType.Items.Add("Reciept")
        cmbScrType.Items.Add("Balance Payment")
        cmbScrType.SelectedIndex = 0
        ' Inv matches SelectedIndex 0, the Invoice entry.
        Inv = Mods.Invoice


        cmbgraph.SelectedIndex = 0
        cmbsezoneType.SelectedIndex = 0
        TxtCustomer.Enabled = True
        cmbOrder.Enabled = True
        cmdClear.Enabled = True
        PnlCustomer.Visible = True
        cmbsegroupby.SelectedIndex = 0
        cmdSave.Enabled = True
        FormValidate(Me)
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
        cmbSeInvType.SelectedIndex = 0
        '***MD Public Clear**
        '****Customer****
        Dim i, J, K As Object
        For i = 0 To ChkCode.Items.Count() - 1 Step 1
            ChkCode.SetItemChecked(i, False)
        Next

        For J = 0 To ChkMenu.Items.Count() - 1 Step 1
            ChkMenu.SetItemChecked(J, False)
        Next

        For K = 0 To ChkPrice.Items.Count() - 1 Step 1
            ChkPrice.SetItemChecked(K, False)
        Next

        cmbOrder.SelectedIndex = 0
        TxtCustomer.Text = ""
        PnlCustomer.Visible = False

        '***MD Invoice**
        DropTemp()
        LoadGredT()
        ClearDetails()

        cmbSeCustomer.SelectedIndex = 0
        cmbSeEmployee.SelectedIndex = 0
        cmbsegroupby.SelectedIndex = 0
        cmbSeInvType.SelectedIndex = 0
        cmbSeMade.SelectedIndex = 0
        cmbSeMenuCat.SelectedIndex = 0
        cmbSeMode.SelectedIndex = 0
        cmbSeorderType.SelectedIndex = 0
        cmbSeStatus.SelectedIndex = 0
        cmbsezoneType.SelectedIndex = 0
        CmbZone.SelectedIndex = 0
        CmbTable.SelectedIndex = 0
        gridView()
        PnlTypeDetails.Visible = False

        CmbType.SelectedIndex = 0
        CmbZone.SelectedIndex = 0
        CmbTable.SelectedIndex = 0
        'dtp
        ApplyFormat(dtpDate)
        ApplyFormat(dtpFrom)
        ApplyFormat(dtpTo)
        'End dtp
        txtNotes.Text = PublicNotes
        TxtDelivery.Text = PublicDelivery
        TxtService.Text = publicService
        TXtTax1.Text = PublicTax1
        TxtTax2.Text = PublicTax2
        TaxType = PublicTaxType

    End Sub

    Private Sub txtFees_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IsNumber(txtFees)
    End Sub
    Private Sub txtDiscount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IsNumber(txtDiscount)
    End Sub
    Private Sub txtNetFees_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IsNumber(txtNetFees)
    End Sub
    Private Sub txtPaid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IsNumber(txtPaid)
    End Sub
    Private Sub txtBalance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IsNumber(txtBalance)
    End Sub
    ''' <summary>
    ''' Removes the loaded invoice after a Yes: its amounts, payments and treatment lines first, the
    ''' invoice row last, all by inv_ID as set by the grid click.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' The check is on the number box; inv_ID is what picks the rows.
        If txtinvoice.Text = "" Then Exit Sub
        If MsgBox(msgDeleteCo, MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.Yes Then
            State()
            cmd.CommandText = "delete from inv_amounts where inv_id=" & inv_ID
            cmd.ExecuteNonQuery()

            cmd.CommandText = "delete from inv_payments where inv_id=" & inv_ID
            cmd.ExecuteNonQuery()

            cmd.CommandText = "delete from inv_treatments where inv_id=" & inv_ID
            cmd.ExecuteNonQuery()

            cmd.CommandText = "delete from invoices where inv_id=" & inv_ID
            cmd.ExecuteNonQuery()
            MsgBox(msgDeleted, MsgBoxStyle.OkOnly, msgTitle)
            clearMe()
            Exit Sub

        End If
    End Sub

    ''' <summary>
    ''' Reads the chosen employee's discount from Rights into Discount, or 0 when the employee has
    ''' no row there.
    ''' </summary>
    Private Sub cmbDoctor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEmployee.SelectedIndexChanged
        ' When Loads is set, this call only clears the flag and returns, so one selection change
        ' during a load rereads nothing.
        If Loads = True Then Loads = False : Exit Sub
        ' Index 0 and no selection both count as no patient, and nothing is read.
        If cmbPatient.SelectedIndex = 0 Or cmbPatient.SelectedIndex = -1 Then Exit Sub
        DocId = GetItemData(cmbEmployee, -1)
        If DocId = 0 Then Exit Sub
        PnlPrice.Visible = False
        State()
        Sql = "SELECT * from Rights where empId=" & DocId
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader

        If Dr.HasRows = False Then
            Discount = 0
        Else
            Dr.Read()
            Discount = Dr("emp_discount")
        End If

    End Sub

    Private Sub txtFees_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFees.TextChanged

    End Sub

    ''' <summary>
    ''' Clear stays True only while clearMe runs, so handlers raised by the reset can see that a
    ''' clear is under way.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        PaidApp = 0
        CustomerID = 0
        Me.Cursor = Cursors.WaitCursor
        Clear = True
        clearMe()
        Clear = False
        Balance = 0
        cmbPatient.Enabled = True
        cmbEmployee.Enabled = True
        dtpDate.Enabled = True
        cmdPrintInvo.Enabled = False
        Me.Cursor = Cursors.Default
        fload5 = 0
        PayEdit = 0

        ApplyFormat(dtpDate)
        ApplyFormat(dtpFrom)
        ApplyFormat(dtpTo)
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        ShowBalance()
    End Sub

    ''' <summary>
    ''' Loads the clicked invoice into the form for viewing, printing, editing or deleting; Save is
    ''' turned off and Edit and Delete on once the load succeeds.
    ''' </summary>
    Private Sub gridViewInv_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridViewInv.CellClick
        Clicks = True

        Inv = Mods.Invoice
        cmdPrintInvo.Enabled = True
        FormValidate(Me)
        cmdSave.Enabled = False

        '***MD Public**
        Me.Cursor = Cursors.WaitCursor

        Try
            With gridViewInv
                cmdSave.Enabled = False
                Dim PaymentCount, DocId As Integer
                Dim RowIndex As Short
                RowIndex = .CurrentCell.RowIndex
                ' Columns read by index: 0 number, 1 employee, 2 customer, 3 fees, 4 discount, 5
                ' net fees, 6 and 7 paid parts, 8 inv_id, 9 balance, 10 date, 11 notes, 12 pay
                ' mode, 16 type, 20 order, 22 customer id, 23 table, 26 delivery flag, 27 service
                ' flag.
                inv_ID = .Rows(RowIndex).Cells(8).Value.ToString
                CustomerID = .Rows(RowIndex).Cells(22).Value  'MD Public**
                SelectCombo(cmbOrder, .Rows(RowIndex).Cells(20).Value.ToString, "")
                cmbEmployee.Text = .Rows(RowIndex).Cells(1).Value.ToString
                TxtCustomer.Text = .Rows(RowIndex).Cells(2).Value.ToString
                PnlCustomer.Visible = False

                DocId = GetItemData(cmbEmployee, -1)
                State()
                Sql = "SELECT EMPLOYEES.empId, DEPARTMENTS.dept_name FROM EMPLOYEES INNER JOIN DEPARTMENTS ON EMPLOYEES.emp_dept = DEPARTMENTS.deptId where EMPLOYEES.empId=" & DocId
                cmd.CommandText = Sql
                Dr = cmd.ExecuteReader
                Dr.Read()
                Dr.Close()

                txtinvoice.Text = .Rows(RowIndex).Cells(0).Value.ToString
                dtpDate.Value = .Rows(RowIndex).Cells(10).Value
                ' A null pay mode or table selects item 0.
                SelectCombo(cmbPayMode, Val(IIf(IsDBNull(.Rows(RowIndex).Cells(12).Value), 0, .Rows(RowIndex).Cells(12).Value)), "")
                txtNotes.Text = .Rows(RowIndex).Cells(11).Value.ToString
                ' Loads is set before the fee, discount and paid boxes change, so the totals
                ' handler they raise keeps the stored figures.
                Loads = True
                txtFees.Text = .Rows(RowIndex).Cells(3).Value.ToString
                txtDiscount.Text = .Rows(RowIndex).Cells(4).Value.ToString
                txtNetFees.Text = .Rows(RowIndex).Cells(5).Value.ToString
                Inv = .Rows(RowIndex).Cells(16).Value.ToString()
                SelectCombo(CmbTable, Val(IIf(IsDBNull(.Rows(RowIndex).Cells(23).Value), 0, .Rows(RowIndex).Cells(23).Value)), "")
                'Table No
                State()
                If Dr.IsClosed = False Then Dr.Close()
                cmd.CommandText = "Select count(inv_pay_id) from inv_payments where inv_id= " & inv_ID
                PaymentCount = cmd.ExecuteScalar
                ' Paid can be typed in only when the invoice has exactly one payment row; with
                ' none or several it is locked unless paid is 0.
                If PaymentCount = 1 Then
                    txtPaid.Enabled = True
                Else
                    txtPaid.Enabled = False
                End If

                cmbScrType.Items.Clear()
                Select Case Inv
                    Case Mods.Invoice
                        Label7.Text = "Invoice"
                        cmdPrintInvo.Text = "Print Invoice"
                    Case Mods.Quotation
                        Label7.Text = "Qoutation"
                        cmdPrintInvo.Text = "Print Qoutation"
                    Case Mods.Receipt
                        Label7.Text = "Receipt"
                        cmdPrintInvo.Text = "Print Receipt"
                End Select

                cmbScrType.Items.Add("Invoice")
                cmbScrType.Items.Add("Quotation")
                cmbScrType.Items.Add("Receipt")
                '30-01-2013
                If Val(.Rows(RowIndex).Cells(9).Value) > 0 Then
                    cmbScrType.Items.Add("Balance Payment")
                    cmdEdit.Enabled = True
                End If
                ' Inv indexes the rebuilt list; an Inv of 3 on a row with no balance has no fourth
                ' entry, the setter throws, and the catch below clears the form.
                cmbScrType.SelectedIndex = Inv
                '*****MD Edit******
                State()
                ' The saved treatment lines become the working order, each with amount qty times
                ' price, e.g. 3 at 4.50 gives 13.50.
                DropTemp()

                Sql = "insert into Temp_Menu (inv_id,Temp_MenuID,Temp_qty,Temp_price,Temp_Amount) "
                Sql = Sql & "select inv_id,inv_treatid,inv_qty,inv_price,inv_qty*inv_price as amount from inv_treatments where inv_id=" & inv_ID
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
                LoadGredT()

                State()

                If Dr.IsClosed = False Then Dr.Close()
                Sql = " Select Sum(Temp_Amount) as Total from Temp_Menu"
                cmd.CommandText = Sql
                ' An invoice with no lines sums to null, and Val of the empty text gives 0.
                TxtTotal_Menu.Text = Val(cmd.ExecuteScalar & "")

                '**Tax
                Sql = "Select * from Setup"
                cmd.CommandText = Sql
                Dr = cmd.ExecuteReader
                ' This local TaxType hides the form's; the totals handler still uses the form's
                ' value.
                Dim TaxType As Byte = 0
                If Dr.Read() Then
                    TXtTax1.Text = IIf(IsDBNull(Dr("Setup_Tax1")), "0", Dr("Setup_Tax1"))
                    TxtTax2.Text = IIf(IsDBNull(Dr("Setup_Tax2")), "0", Dr("Setup_Tax2"))
                    TaxType = Dr("Setup_Tax_Type")
                End If
                Dr.Close()

                ' Worked example with a menu total of 100, tax1 10 and tax2 5: type 0 gives 100 +
                ' 100 × 0.15 = 115; any other type gives 110, then 110 + 5.5 = 115.5. A
                ' non-numeric rate counts as 0.
                Dim tax1u, Tax2u As Double
                Try
                    tax1u = CDbl(TXtTax1.Text) / 100
                Catch ex As Exception
                    tax1u = 0
                End Try
                Try
                    Tax2u = CDbl(TxtTax2.Text) / 100
                Catch ex As Exception
                    Tax2u = 0
                End Try
                Dim DblInv As Double
                Try
                    DblInv = CDbl(TxtTotal_Menu.Text)
                Catch ex As Exception
                    DblInv = 0
                End Try
                ' this is the locl tax types :: 13-07-2013
                If TaxType = 0 Then
                    'NetFees
                    txtFees.Text = (DblInv + (DblInv * (tax1u + Tax2u))).ToString()
                Else
                    'Calculate with tax1 then with tax2
                    DblInv = DblInv + (DblInv * tax1u)
                    txtFees.Text = DblInv + (DblInv * Tax2u)
                End If
                TxtMenuQty.Text = "1"
                '***MD End Edit****

                'MD Public**
                Try
                    ' Paid is the sum of columns 6 and 7. If the sum fails, as it does on an empty
                    ' column, nothing is paid.
                    txtPaid.Text = (.Rows(RowIndex).Cells(6).Value + .Rows(RowIndex).Cells(7).Value).ToString()
                Catch ex As Exception
                    txtPaid.Text = "0"
                End Try

                txtBalance.Text = .Rows(RowIndex).Cells(9).Value.ToString

                ' The stored fees from column 3 replace the figure computed above.
                txtFees.Text = .Rows(RowIndex).Cells(3).Value.ToString 'NetFees

                Dim Del, Service As Byte
                ' A null flag counts as 0; only 1 ticks the box, and ticking raises the totals
                ' handler, which Loads holds back.
                Del = IIf(IsDBNull(.Rows(RowIndex).Cells(26).Value), 0, .Rows(RowIndex).Cells(26).Value)
                Service = IIf(IsDBNull(.Rows(RowIndex).Cells(27).Value), 0, .Rows(RowIndex).Cells(27).Value)
                If Del = 1 Then
                    ChkDelivery.Checked = True
                Else
                    ChkDelivery.Checked = False
                End If
                If Service = 1 Then
                    ChkService.Checked = True
                Else
                    ChkService.Checked = False
                End If
                Try
                    Balance = .Rows(RowIndex).Cells(9).Value
                Catch ex As Exception
                    Balance = 0
                End Try

                ' With nothing paid the whole net is the balance; otherwise balance is net minus
                ' paid, e.g. 50 − 20 = 30.
                If txtPaid.Text = "" Or txtPaid.Text = "0" Then
                    txtBalance.Text = txtNetFees.Text
                    Balance = CDbl(txtNetFees.Text)
                    txtPaid.Text = 0
                Else
                    txtBalance.Text = Val(txtNetFees.Text) - Val(txtPaid.Text)
                End If
                ' Cases are tried in order. The first case value works out to 0, so a paid of 0 is
                ' Unpaid even when net is also 0. Paid equal to net is paid, below it partial,
                ' above it advance, e.g. 60 on 50 is Advance Paid.
                Select Case Val(txtPaid.Text)
                    Case 0 And ((txtNetFees.Text <> "") Or (txtFees.Text <> "0"))
                        txtStatus.Text = "Unpaid"
                    Case Val(txtNetFees.Text)
                        txtStatus.Text = "paid"
                    Case Is < Val(txtNetFees.Text)
                        txtStatus.Text = "Partially Paid"
                    Case Is > Val(txtNetFees.Text)
                        txtStatus.Text = "Advance Paid"
                End Select
            End With
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' A row that fails to load says so and clears the form: nothing of it, or of the invoice
            ' shown before it, is left to edit or delete.
            MsgBox(ex.Message, MsgBoxStyle.Critical, Clinic)
            Loads = False
            cmdClear_Click(sender, e)
            Exit Sub
        End Try
        ' From here on, edits to the boxes recompute the totals again.
        Loads = False
        Try
            ' PayEdit keeps the paid figure as loaded; if the text fails to convert it keeps its
            ' old value.
            PayEdit = txtPaid.Text
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try

        cmdEdit.Enabled = True
        cmdDelete.Enabled = True
        FormValidate(Me)
        cmdSave.Enabled = False
        Me.Cursor = Cursors.Default
        ' An unpaid invoice leaves Paid open whatever its payment count.
        If txtPaid.Text = "0" Then txtPaid.Enabled = True

    End Sub
    ''' <summary>
    ''' An empty amount becomes "0", which raises this handler once more; the line total is price
    ''' times amount, e.g. 2.5 × 4 = 10.
    ''' </summary>
    Private Sub TxtAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmount.TextChanged
        IsNumber(TxtAmount)
        If TxtAmount.Text = "" Then TxtAmount.Text = "0"
        TxtTotal.Text = Val(TxtPrice.Text) * Val(TxtAmount.Text)
    End Sub
    ''' <summary>
    ''' Fills the two order lists from Temp_Menu joined to Treatments: one shows "name (qty)" and
    ''' the other shows the code, each keyed by treatId. Grouping gives one entry per item and
    ''' quantity.
    ''' </summary>
    Private Sub LoadGredT()
        LoadCombo(ChkMenuCustomer, "Treatments", "SELECT Treatments.treatId AS Code, Treatments.treat_name & ' (' &  Temp_Menu.Temp_qty & ')'  AS Name FROM Temp_Menu INNER JOIN Treatments ON Temp_Menu.Temp_MenuID = Treatments.treatId GROUP BY Treatments.treatId, Treatments.treat_name, Temp_Menu.Temp_qty", "", 0)
        LoadCombo(CheckedListBox1, "Treatments", "SELECT Treatments.treatId as Code, Treatments.Code as Name FROM Temp_Menu INNER JOIN Treatments ON Temp_Menu.Temp_MenuID = Treatments.treatId GROUP BY Treatments.treatId, Treatments.Code ", "", 0)
    End Sub
    ' The items checked in the menu lists join the order (Temp_Menu) at their menu price with the
    ' quantity in TxtMenuQty; an item already in the order takes the quantity on.
    Private Sub CmdAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAddItem.Click
        ' A zero, negative or non-numeric quantity becomes 1.
        If Val(TxtMenuQty.Text) <= 0 Then TxtMenuQty.Text = "1"
        State()
        For i As Integer = 0 To ChkMenu.Items.Count - 1
            If ChkMenu.GetItemChecked(i) = True Then
                ' Parameters go by position to the ? marks, so the list is cleared and refilled in
                ' query order before each command.
                cmd.Parameters.Clear()
                AddSqlParam(inv_ID)
                AddSqlParam(GetItemData(ChkMenu, i))
                ' A new item goes in with quantity 0 at its menu price; if it is already in the
                ' order, the insert adds nothing.
                cmd.CommandText = "insert into Temp_Menu (inv_id,Temp_MenuID,Temp_qty,Temp_price,Temp_Amount) select ?,treatId,0,treat_price,0 from Treatments where treatId=? and treatId not in (select Temp_MenuID from Temp_Menu)"
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
                AddSqlParam(Val(TxtMenuQty.Text))
                AddSqlParam(Val(TxtMenuQty.Text))
                AddSqlParam(GetItemData(ChkMenu, i))
                ' The right-hand side uses the old quantity, so an item at 2 with 3 added becomes
                ' 5, and its amount becomes 5 times its price.
                cmd.CommandText = "Update Temp_Menu set Temp_qty=Temp_qty+?,Temp_Amount=(Temp_qty+?)*Temp_price where Temp_MenuID=?"
                cmd.ExecuteNonQuery()
                ChkMenu.SetItemChecked(i, False)
                ' The code list is unchecked at the same index, which holds only while both lists
                ' have the same items in the same order.
                ChkCode.SetItemChecked(i, False)
            End If
        Next
        LoadOrder()
    End Sub

    ' The items checked in the order list leave the order.
    Private Sub CmdRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRemoveItem.Click
        State()
        ' Each checked entry's treatId deletes every Temp_Menu row for that item.
        For Each i As Integer In ChkMenuCustomer.CheckedIndices
            cmd.Parameters.Clear()
            AddSqlParam(GetItemData(ChkMenuCustomer, i))
            cmd.CommandText = "delete from Temp_Menu where Temp_MenuID=?"
            cmd.ExecuteNonQuery()
        Next
        LoadOrder()
    End Sub

    ' The order's lists and its menu total, from Temp_Menu.
    Private Sub LoadOrder()
        ' Clears parameters left by the add or remove, since the queries here take none.
        cmd.Parameters.Clear()
        LoadGredT()
        cmd.CommandText = "Select Sum(Temp_Amount) from Temp_Menu"
        ' Setting the menu total raises the totals handler, which refreshes the fee boxes.
        TxtTotal_Menu.Text = Val(cmd.ExecuteScalar & "")
    End Sub

    ' The totals, worked out again when the items, discount, payment, taxes, delivery or service
    ' change. The taxes on the menu total make Total (Setup's tax type 0 puts both on the menu
    ' total, any other the second on the first's result); the discount, then the service, then the
    ' delivery percentage make Net Total; what is paid leaves the Balance and the Status. While a
    ' saved invoice loads (Loads), its stored totals stay in the boxes.
    Private Sub TxtTotal_Menu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTotal_Menu.TextChanged, ChkDelivery.CheckedChanged, ChkService.CheckedChanged, txtDiscount.TextChanged, txtPaid.TextChanged, TxtDelivery.TextChanged, TxtService.TextChanged, TXtTax1.TextChanged, TxtTax2.TextChanged
        TxtDelivery.Enabled = ChkDelivery.Checked
        TxtService.Enabled = ChkService.Checked
        ' Empty or non-numeric boxes count as 0, so missing rates add nothing.
        InvoiceBeforeAll = Val(TxtTotal_Menu.Text)
        InvoiceTax1 = InvoiceBeforeAll * Val(TXtTax1.Text) / 100
        InvoiceTax2 = (InvoiceBeforeAll + IIf(TaxType = 0, 0, InvoiceTax1)) * Val(TxtTax2.Text) / 100
        InvoiceAfterCharge = InvoiceBeforeAll + InvoiceTax1 + InvoiceTax2
        InvoiceDiscount = InvoiceAfterCharge * Val(txtDiscount.Text) / 100
        InvoiceAfterDiscount = InvoiceAfterCharge - InvoiceDiscount
        InviceService = IIf(ChkService.Checked, InvoiceAfterDiscount * Val(TxtService.Text) / 100, 0)
        InvoiceAfterService = InvoiceAfterDiscount + InviceService
        InvoiceDelivery = IIf(ChkDelivery.Checked, InvoiceAfterService * Val(TxtDelivery.Text) / 100, 0)
        InvoiceAfterDelivery = InvoiceAfterService + InvoiceDelivery
        InvoiceAfterAll = Math.Round(InvoiceAfterDelivery, 2)
        InvoicePaid = Val(txtPaid.Text)
        InvoiceBalance = Math.Round(InvoiceAfterAll - InvoicePaid, 2)
        ' The Invoice* fields are worked out even during a load; only the boxes are left alone.
        If Loads = True Then Exit Sub
        ' Total shows the taxed menu total, before discount, service and delivery.
        txtFees.Text = Math.Round(InvoiceAfterCharge, 2)
        txtNetFees.Text = InvoiceAfterAll
        txtBalance.Text = InvoiceBalance
        ' A positive balance is Partially Paid and a negative one is Advance Paid; paid 0 is
        ' Unpaid whatever the balance.
        txtStatus.Text = IIf(InvoicePaid = 0, "Unpaid", IIf(InvoiceBalance = 0, "paid", IIf(InvoiceBalance > 0, "Partially Paid", "Advance Paid")))
    End Sub

    ' A click in the name list leads as one in the code list does: the same item chosen, the same
    ' items checked.
    Private Sub ChkMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMenu.SelectedIndexChanged
        ' Only a change made by the user in this list is mirrored; changes made in code do not
        ' echo back.
        If Not ChkMenu.Focused Then Exit Sub
        For I As Integer = 0 To ChkMenu.Items.Count - 1
            ' The code list is assumed to hold the same items in the same order as the name list.
            ChkCode.SetItemChecked(I, ChkMenu.GetItemChecked(I))
        Next
        ChkCode.SelectedIndex = ChkMenu.SelectedIndex
    End Sub

    Private Sub CmbTreat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbMenu.SelectedIndexChanged

    End Sub

End Class
