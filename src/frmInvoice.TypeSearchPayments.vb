' Handles the invoice form's item adding, document type switching, balance payment panel, invoice
' search grid and per-customer payment summary. AddAll_Click writes each chosen menu entry into
' the TeMP_Treate work table and refreshes the fees total from it. CreateInv rebuilds the Invoices
' table when its highest id can't be read. The two type combos and their handlers swap between the
' normal totals group and the balance payment group, and refuse some type changes while Save is
' disabled; each refusal resets the combo, which raises the handler again. Search builds a
' parameterised query from the filter combos, and choosing a payment invoice fills a payments grid
' and totals labels whose change handler derives the paid status.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System
Imports CrystalDecisions.CrystalReports.Engine

Imports System.Math
Imports System.Management

Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Adds each menu entry between the first and last items of CmbMenu to TeMP_Treate at the
    ''' quantity in TxtAmount, merging with a row already held for the same treatment id. With five
    ''' items, x runs 0 to 3 and 0 is skipped, so entries 1 to 3 are added. The stored price comes
    ''' from ATPrice when Clicks is set and from APrice otherwise.
    ''' </summary>
    Private Sub AddAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddAll.Click
        Dim Qty As Integer
        Dim IsNew As Boolean
        Dim ID, Amounts As Integer

        ' A count of 2 leaves no entry between the first and the last, so there is nothing to add.
        If CmbMenu.Items.Count = 2 Or CmbMenu.Items.Count = 0 Then
            MsgBox("No Items Found!!!", MsgBoxStyle.Information, Clinic)
            CmbMenu.Focus()
            Exit Sub
        End If

        State()
        If TxtAmount.Text = "0" Then
            MsgBox("Please Enter the Amount First!!!", MsgBoxStyle.Information, Clinic)
            TxtAmount.Focus()
            Exit Sub
        End If
        If txtFees.Text = "" Then txtFees.Text = "0"
        For x = 0 To CmbMenu.Items.Count - 2
            If x = 0 Then GoTo y
            Amounts = 0
            Qty = 0
            ID = 0
            ' An existing row for this treatment id supplies its id, quantity, amount and invoice
            ' id, so the entry is updated instead of inserted.
            Sql = "Select * from TeMP_Treate where inv_treatid=" & ATreatId(x)
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            If Dr.HasRows = False Then
                IsNew = True
                Amounts = Val(TxtAmount.Text) * APrice(x)
            Else
                Dr.Read()
                ID = Dr("id")
                Qty = Dr("inv_qty")
                ' Quantities merge: a row holding 2 with 3 entered gives 5.
                Qty += Val(TxtAmount.Text)
                Amounts = Dr("Amount")
                Amounts += Val(TxtAmount.Text) * ATPrice(x)
                IsNew = False
                inv_ID = Dr("inv_id")
            End If
            Dr.Close()

            If Clicks Then
                If IsNew = True Then
                    Try
                        ' New rows take the next id after the highest in Invoices, so a maximum of
                        ' 41 gives 42. When Invoices is empty the maximum comes back as DBNull,
                        ' and converting it to Integer raises InvalidCastException. CreateInv then
                        ' rebuilds the table and the id starts from 0, so the first row gets 1.
                        Sql = "Select max(inv_id) from invoices"
                        cmd.CommandText = Sql
                        inv_ID = cmd.ExecuteScalar()
                    Catch ex As InvalidCastException
                        CreateInv()
                        inv_ID = 0
                    End Try
                    inv_ID += 1
                    Sql = "Insert Into TeMP_Treate(inv_id,inv_treatid,inv_qty,inv_price,Amount) values(" & inv_ID & "," & ATreatId(x) & ",'" & Val(TxtAmount.Text) & "'," & ATPrice(x) & "," & Val(TxtAmount.Text) * ATPrice(x) & ")"
                    cmd.CommandText = Sql
                    cmd.ExecuteNonQuery()
                Else
                    ' With Clicks set, the stored amount grows by the new quantity at ATPrice and
                    ' earlier quantities keep the amount they had: 20 stored plus 3 at 5 gives 35.
                    Sql = "Update TeMP_Treate set inv_qty=" & Qty & ",inv_price=" & ATPrice(x) & ",Amount= " & Amounts & " where Id=" & ID
                    cmd.CommandText = Sql
                    cmd.ExecuteNonQuery()
                End If
            Else
                If IsNew = True Then
                    Try
                        Sql = "Select max(inv_id) from invoices"
                        cmd.CommandText = Sql
                        inv_ID = cmd.ExecuteScalar()
                    Catch ex As InvalidCastException
                        CreateInv()
                        inv_ID = 0
                    End Try
                    inv_ID += 1
                    Sql = "Insert Into TeMP_Treate(inv_id,inv_treatid,inv_qty,inv_price,Amount) values(" & inv_ID & "," & ATreatId(x) & ",'" & Val(TxtAmount.Text) & "'," & APrice(x) & "," & Val(TxtAmount.Text) * APrice(x) & ")"
                    cmd.CommandText = Sql
                    cmd.ExecuteNonQuery()
                Else
                    ' Without Clicks the amount is recomputed from the whole quantity at APrice,
                    ' so a merged quantity of 5 at price 5 stores 25 whatever was stored before.
                    Sql = "Update TeMP_Treate set inv_qty=" & Qty & ",inv_price=" & APrice(x) & ",Amount= " & Qty * APrice(x) & " where Id=" & ID
                    cmd.CommandText = Sql
                    cmd.ExecuteNonQuery()
                End If
            End If

            If txtFees.Text = "" Then txtFees.Text = "0"
            ' The running fees use ATPrice in both branches. This value is replaced after the loop
            ' by the table total.
            txtFees.Text = Val(txtFees.Text) + Val(TxtAmount.Text) * ATPrice(x)
y:
        Next

        ' After the loop the grid reloads and the entry boxes reset, with the quantity back to 1,
        ' ready for the next add.
        LoadGredT()

        TxtAmount.Text = "1"
        TxtPrice.Text = "0"
        TxtTotal.Text = "0"

        State()
        ' The fees box is set from the sum of every TeMP_Treate amount, so it matches the stored
        ' rows whichever price array built them.
        Sql = "Select Sum(Amount) from TeMP_Treate"
        cmd.CommandText = Sql
        txtFees.Text = cmd.ExecuteScalar()

    End Sub


    ''' <summary>
    ''' Drops the Invoices table and creates it again with an Identity primary key and the columns
    ''' that other queries read, such as Inv_NetTotal, Inv_Balance and Inv_TablId. The table is
    ''' empty afterwards.
    ''' </summary>
    Private Sub CreateInv()

        State()
        Sql = "Drop Table Invoices"
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()

        Sql = "Create Table Invoices(inv_id Identity PRIMARY KEY, inv_number varchar(50), inv_patientid integer,inv_doctorid integer, inv_gropid integer, inv_insid integer, inv_date date, inv_modeid integer, inv_madeby integer, inv_discount double, inv_paid double, inv_ins_paid integer, inv_notes varchar(255), inv_status integer, inv_datecreated date,inv_datemodified date,Inv_Inv byte,Inv_Paid_App integer,Inv_Order_Type byte,Inv_TablId integer,Inv_Balance Double,Inv_Delivery Byte,Inv_Service Byte,Inv_NetTotal double,Inv_Tax1Val Double,Inv_Tax2Val Double,Inv_DeliveryVal Double,Inv_ServiceVal Double)"
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()
    End Sub

    Private Sub CmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim strSQL As String

        If dtpFrom.Value >= dtpTo.Value Then
            MsgBox("Please select Date From Less Than Date To!", MsgBoxStyle.Exclamation, Clinic)
            dtpFrom.Focus()
            Exit Sub
        End If

        'Start with the SELECT statement portion of the SQL
        'statement followed by the all important WHERE clause
        strSQL = "SELECT invoices.inv_number, " & _
        "EMPLOYEES.emp_firstname+' '+EMPLOYEES.emp_lastname AS DocName, " & _
        "PATIENT_DETAILS.patient_firstname+' '+PATIENT_DETAILS.patient_mi+' '+PATIENT_DETAILS.patient_lastname AS PatName, " & _
        "inv_amounts.inv_amount, " & _
        "invoices.inv_discount, " & _
        "(inv_amounts.inv_amount-((inv_amounts.inv_amount*invoices.inv_discount)/100)) AS NetFees, " & _
        "inv_payments.inv_pay_pat, inv_payments.inv_pay_ins, invoices.inv_id,(NetFees -( inv_payments.inv_pay_pat+ inv_payments.inv_pay_ins)) as Balance," & _
        "invoices.inv_date, invoices.inv_notes, invoices.inv_modeid, invoices.inv_madeby, EMPLOYEES.emp_firstname+' '+EMPLOYEES.emp_lastname as empname" & _
        ", invoices.inv_insid FROM (((invoices LEFT JOIN EMPLOYEES ON invoices.inv_doctorid = EMPLOYEES.empId) LEFT JOIN PATIENT_DETAILS ON invoices.inv_patientid = PATIENT_DETAILS.patientId) LEFT JOIN inv_amounts ON invoices.inv_id = inv_amounts.inv_id) LEFT JOIN inv_payments ON invoices.inv_id = inv_payments.inv_id where "

        If cmbSePatient2.SelectedIndex <> 0 Then
            strSQL = strSQL & ""
        Else

        End If

    End Sub

    ''' <summary>
    ''' Keeps the document type combo consistent with the saved type in Inv and with the Save
    ''' button, where an enabled Save marks a record not yet saved. Combo positions are compared
    ''' directly with Mods values. Each refusal sets SelectedIndex back, which raises this handler
    ''' again with the restored type before Exit Sub returns.
    ''' </summary>
    Private Sub cmbScrType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbScrType.SelectedIndexChanged
        Dim POint As New System.Drawing.Point
        If cmbScrType.SelectedIndex = Mods.Receipt And cmdSave.Enabled = True Then
            MsgBox("You cannot make a new Reciept without making it's Invoice!", MsgBoxStyle.Information, Clinic)
            cmbScrType.SelectedIndex = Mods.Invoice
            Exit Sub
        End If
        If cmbScrType.SelectedIndex = Mods.Payment And cmdSave.Enabled = True Then
            MsgBox("Please Select The Record You want to pay for!", MsgBoxStyle.Information, Clinic)
            cmbScrType.SelectedIndex = Mods.Invoice
            Exit Sub
        End If
        ' Balance Payment needs a saved record with something owing. A quotation silently returns
        ' to Quotation, and a receipt or a zero balance is refused with a message.
        If cmbScrType.SelectedIndex = Mods.Payment Then
            If Inv = Mods.Quotation Then
                cmbScrType.SelectedIndex = Mods.Quotation
                Exit Sub
            ElseIf Inv = Mods.Receipt Then
                MsgBox("Balance now is (0), No payment needed", MsgBoxStyle.Information, Clinic)
                cmbScrType.SelectedIndex = Inv
                Exit Sub
            ElseIf txtBalance.Text = "0" Then
                MsgBox("Balance now is (0), No payment needed", MsgBoxStyle.Information, Clinic)
                cmbScrType.SelectedIndex = Inv
                Exit Sub
            End If

            ' The balance group is moved to GroupBox4's location and GroupBox4 is hidden, so only
            ' one of the two shows.
            GrpBalance.Visible = True
            GroupBox4.Visible = False
            POint.Y = GroupBox4.Location.Y
            POint.X = GroupBox4.Location.X
            GrpBalance.Location = POint
            cmbScrTypeB.Items.Clear()

            ' The caption and print button follow the saved type Inv rather than the Payment
            ' selection.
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
            cmbScrTypeB.Items.Add("Invoice")
            cmbScrTypeB.Items.Add("Quotation")
            cmbScrTypeB.Items.Add("Receipt")
            cmbScrTypeB.Items.Add("Balance Payment")
            ' Type is set before cmbScrTypeB is selected because that combo's handler hides the
            ' balance group again unless Type is Payment and "Balance Payment" is the chosen
            ' entry.
            Type = Mods.Payment
            cmbScrTypeB.SelectedIndex = Mods.Payment
            ' The second assignment wins, so TxtInv shows Balance. Each assignment raises
            ' TxtInv_TextChanged, which recalculates the balance boxes from the paid amounts.
            TxtInv.Text = txtBalance.Text
            TxtInv.Text = Balance
            TxtBalanceB.Text = txtBalance.Text
            PnlPay.Visible = False
        Else
            ' A saved invoice still owing more than 0 cannot become a receipt. There is no Exit
            ' Sub here, so the rest of this handler continues after the re-entered call for
            ' Invoice has run.
            If Inv = Mods.Invoice And cmdSave.Enabled = False And cmbScrType.SelectedIndex = Mods.Receipt Then
                If Balance > 0 Then
                    MsgBox("Balnance is " & txtStatus.Text & ", System cannot make Reciept", MsgBoxStyle.Critical, Clinic)
                    cmbScrType.SelectedIndex = Mods.Invoice
                End If
            End If

            Select Case cmbScrType.SelectedIndex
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
            ' Conversion rules while Save is disabled: a receipt stays a receipt, and an invoice
            ' cannot go back to a quotation. A saved quotation can become an invoice, which
            ' reopens the paid box, but it cannot become a receipt.
            If Inv = Mods.Receipt And cmdSave.Enabled = False Then
                If cmbScrType.SelectedIndex = Mods.Invoice Or cmbScrType.SelectedIndex = Mods.Quotation Then
                    MsgBox("Invalid Conversion!", MsgBoxStyle.Critical, Clinic)
                    cmbScrType.SelectedIndex = Mods.Receipt
                    Exit Sub
                End If
            End If
            If Inv = Mods.Invoice And cmdSave.Enabled = False Then
                If cmbScrType.SelectedIndex = Mods.Quotation Then
                    MsgBox("Invalid Conversion!", MsgBoxStyle.Critical, Clinic)
                    cmbScrType.SelectedIndex = Mods.Invoice
                    Exit Sub
                End If
            End If
            GrpBalance.Visible = False
            GroupBox4.Visible = True

            If Inv = Mods.Invoice And inv_ID <> 0 And cmdSave.Enabled = False Then
                If cmbScrType.SelectedIndex = Mods.Quotation Then
                    MsgBox("Invalid Conversion!", MsgBoxStyle.Critical, Clinic)
                    cmbScrType.SelectedIndex = Mods.Invoice
                    Exit Sub
                End If
            End If
            If Inv = Mods.Quotation And inv_ID <> 0 And cmdSave.Enabled = False Then
                If cmbScrType.SelectedIndex = Mods.Receipt Then
                    MsgBox("Invalid Conversion!", MsgBoxStyle.Critical, Clinic)
                    cmbScrType.SelectedIndex = Mods.Quotation
                    Exit Sub
                End If
                If cmbScrType.SelectedIndex = Mods.Invoice Then txtPaid.Enabled = True
            End If
        End If
        ' Quotations hide the paid and balance fields, and every other type shows them.
        If cmbScrType.SelectedIndex = Mods.Quotation Then
            txtPaid.Visible = False
            Label5.Visible = False
            txtBalance.Visible = False
            Label21.Visible = False
            Label22.Visible = False
        Else
            txtPaid.Visible = True
            Label5.Visible = True
            txtBalance.Visible = True
            Label21.Visible = True
            Label22.Visible = True
        End If
        TxtPpaid.Enabled = True
        If cmdSave.Enabled = False Then
            ' Turning a saved invoice or quotation into a receipt locks the paid and discount
            ' boxes.
            If (Inv = Mods.Invoice Or Inv = Mods.Quotation) And cmbScrType.SelectedIndex = Mods.Receipt Then
                txtPaid.Enabled = False
                txtDiscount.Enabled = False
            ElseIf Inv = Mods.Quotation And inv_ID <> 0 And cmdSave.Enabled = False Then
                If cmbScrType.SelectedIndex = Mods.Invoice Then txtPaid.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each click flips the price panel between shown and hidden.
    ''' </summary>
    Private Sub PriceInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriceInfo.Click
        If PnlPrice.Visible = True Then PnlPrice.Visible = False Else PnlPrice.Visible = True

    End Sub


    ''' <summary>
    ''' Balance payment mode ends when Type is no longer Payment or another entry is chosen.
    ''' GroupBox4 then comes back and cmbScrType returns to the saved type Inv, which runs
    ''' cmbScrType_SelectedIndexChanged again. The same invalid conversion checks first run against
    ''' the main combo's current selection.
    ''' </summary>
    Private Sub cmbScrTypeB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbScrTypeB.SelectedIndexChanged
        If Type <> Mods.Payment Or cmbScrTypeB.SelectedItem <> "Balance Payment" Then
            GrpBalance.Visible = False
            GroupBox4.Visible = True
            If Inv = Mods.Receipt Then
                If (cmbScrType.SelectedIndex = Mods.Invoice Or cmbScrType.SelectedIndex = Mods.Quotation) And cmdSave.Enabled = False Then
                    MsgBox("Invalid Conversion!", MsgBoxStyle.Critical, Clinic)
                    cmbScrType.SelectedIndex = Mods.Receipt
                    Exit Sub
                End If
            End If
            If Inv = Mods.Quotation Then
                If cmbScrType.SelectedIndex = Mods.Invoice And inv_ID <> 0 And cmdSave.Enabled = False Then
                    MsgBox("Invalid Conversion!", MsgBoxStyle.Critical, Clinic)
                    cmbScrType.SelectedIndex = Mods.Quotation
                    Exit Sub
                End If
            End If
            cmbScrType.SelectedIndex = Inv
        End If
    End Sub

    ''' <summary>
    ''' Moves the paid figure between the patient box and the insurance box so that only the enabled
    ''' one holds it. The moved text raises the TextChanged handlers, which recompute the balance.
    ''' </summary>
    Private Sub ChkInsPaid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkInsPaid.CheckedChanged
        If ChkInsPaid.Checked = True Then
            TxtInsPaid.Enabled = True
            TxtPpaid.Enabled = False
            TxtInsPaid.Focus()
            TxtInsPaid.Text = TxtPpaid.Text
            TxtPpaid.Text = ""
        Else
            TxtInsPaid.Enabled = False
            TxtPpaid.Enabled = True
            TxtPpaid.Focus()
            TxtPpaid.Text = TxtInsPaid.Text
            TxtInsPaid.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The balance becomes the TxtInv value minus this box only, and it is copied to the main
    ''' balance box too. Val reads blank or non-numeric text as 0.
    ''' </summary>
    Private Sub TxtInsPaid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInsPaid.TextChanged
        TxtBalanceB.Text = Val(TxtInv.Text) - Val(TxtInsPaid.Text)
        txtBalance.Text = TxtBalanceB.Text
    End Sub

    Private Sub TxtPpaid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPpaid.TextChanged
        TxtBalanceB.Text = Val(TxtInv.Text) - Val(TxtPpaid.Text)
        txtBalance.Text = TxtBalanceB.Text
    End Sub

    ''' <summary>
    ''' Subtracts both paid boxes: TxtInv 100 with 30 insurance and 20 patient paid gives 50. The
    ''' second assignment supersedes the first.
    ''' </summary>
    Private Sub TxtInv_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInv.TextChanged
        TxtBalanceB.Text = Val(TxtInv.Text) - Val(TxtInsPaid.Text)
        TxtBalanceB.Text = Val(TxtInv.Text) - Val(TxtInsPaid.Text) - Val(TxtPpaid.Text)
        txtBalance.Text = TxtBalanceB.Text
    End Sub

    ''' <summary>
    ''' Shows the wait cursor while gridView runs the query and binds the result.
    ''' </summary>
    Private Sub CmdSearch_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSearch.Click
        Cursor = Cursors.WaitCursor
        gridView()
        Cursor = Cursors.Default
    End Sub

    ' The invoices GrpSearch selects, one row an invoice, in the column order gridViewInv_CellClick
    ' reads them by, its codes hidden: dated from the start of Date From to the end of Date To, and
    ' for each other filter not left at its first entry, that choice.
    Private Sub gridView()
        Dim Wh As String = ""
        State()
        ' OleDb placeholders are positional, so parameters are added in exactly the order their ?
        ' marks appear. The two dates come first, then each filter in the order its clause is
        ' appended to Wh.
        cmd.Parameters.Clear()
        AddSqlParam(dtpFrom.Value.Date)
        ' The upper bound is the day after Date To and is exclusive, so any time on the Date To
        ' day is included.
        AddSqlParam(dtpTo.Value.Date.AddDays(1))
        Sql = "SELECT invoices.inv_number AS [Number], EMPLOYEES.emp_firstname+' '+EMPLOYEES.emp_lastname AS Employee, iif(CustomerFile.PersonCompany=0,CustomerFile.Customer_Name,CustomerFile.Company_Name) AS Customer, inv_amounts.inv_amount AS Total, invoices.inv_discount AS Discount, invoices.Inv_NetTotal AS [Net Total], invoices.inv_paid AS Paid, 0 AS InsPaid, invoices.inv_id, invoices.Inv_Balance AS Balance, invoices.inv_date AS [Date], invoices.inv_notes AS Notes, invoices.inv_modeid, invoices.inv_madeby, " & _
            "EMPLOYEES_1.emp_firstname+' '+EMPLOYEES_1.emp_lastname AS [Made By], payment_status.payment_status AS Status, invoices.Inv_Inv, iif(invoices.Inv_Inv=0,'Invoice',iif(invoices.Inv_Inv=1,'Quotation','Receipt')) AS [Type], items_menu.items AS [Order Type], Zones.Zone_Name AS Zone, invoices.Inv_Order_Type, Tables.Table_Name AS [Table], invoices.inv_patientid, invoices.Inv_TablId, invoices.Inv_DeliveryVal AS Delivery, invoices.Inv_ServiceVal AS Service, invoices.Inv_Delivery, invoices.Inv_Service " & _
            "FROM (((((((invoices LEFT JOIN EMPLOYEES ON invoices.inv_doctorid = EMPLOYEES.empId) LEFT JOIN EMPLOYEES AS EMPLOYEES_1 ON invoices.inv_madeby = EMPLOYEES_1.empId) LEFT JOIN CustomerFile ON invoices.inv_patientid = CustomerFile.ID) LEFT JOIN inv_amounts ON invoices.inv_id = inv_amounts.inv_id) LEFT JOIN payment_status ON invoices.inv_status = payment_status.payment_statusid) " & _
            "LEFT JOIN items_menu ON invoices.Inv_Order_Type = items_menu.iditems) LEFT JOIN Tables ON invoices.Inv_TablId = Tables.Table_Id) LEFT JOIN Zones ON Tables.Zone_Id = Zones.Zone_Id where invoices.inv_date>=? and invoices.inv_date<?"
        ' Entry 0 of each filter combo means no filter. For the type combo, entry n filters
        ' Inv_Inv = n - 1, so entry 1 gives 0, which the query labels Invoice.
        If cmbSeInvType.SelectedIndex > 0 Then
            Wh = Wh & " and inv_inv=?"
            AddSqlParam(cmbSeInvType.SelectedIndex - 1)
        End If
        ' TextBox10.Tag holds the chosen customer id. A Tag of 0, or one Val can't read, leaves
        ' the customer unfiltered.
        If Val(TextBox10.Tag) <> 0 Then
            Wh = Wh & " and inv_patientid=?"
            AddSqlParam(Val(TextBox10.Tag))
        End If
        If cmbSeorderType.SelectedIndex > 0 Then
            Wh = Wh & " and Inv_Order_Type=?"
            AddSqlParam(GetItemData(cmbSeorderType))
        End If
        If cmbSeEmployee.SelectedIndex > 0 Then
            Wh = Wh & " and inv_doctorid=?"
            AddSqlParam(GetItemData(cmbSeEmployee))
        End If
        If cmbSeMade.SelectedIndex > 0 Then
            Wh = Wh & " and inv_madeby=?"
            AddSqlParam(GetItemData(cmbSeMade))
        End If
        If cmbSeMode.SelectedIndex > 0 Then
            Wh = Wh & " and inv_modeid=?"
            AddSqlParam(GetItemData(cmbSeMode))
        End If
        If cmbSeStatus.SelectedIndex > 0 Then
            Wh = Wh & " and inv_status=?"
            AddSqlParam(GetItemData(cmbSeStatus))
        End If
        ' Zone type works like the invoice type: entry n filters Zone_Type = n - 1.
        If cmbsezoneType.SelectedIndex > 0 Then
            Wh = Wh & " and Zones.Zone_Type=?"
            AddSqlParam(cmbsezoneType.SelectedIndex - 1)
        End If
        If CmbSeZone.SelectedIndex > 0 Then
            Wh = Wh & " and Tables.Zone_Id=?"
            AddSqlParam(GetItemData(CmbSeZone))
        End If
        If CmbSeTable.SelectedIndex > 0 Then
            Wh = Wh & " and Inv_TablId=?"
            AddSqlParam(GetItemData(CmbSeTable))
        End If
        ' The category and item filters keep invoices that have at least one inv_treatments line
        ' of that category or that treatment id.
        If cmbSeMenuCat.SelectedIndex > 0 Then
            Wh = Wh & " and invoices.inv_id in (select inv_id from inv_treatments inner join Treatments on inv_treatid=treatId where Category=?)"
            AddSqlParam(GetItemData(cmbSeMenuCat))
        End If
        If CmbMenuItem.SelectedIndex > 0 Then
            Wh = Wh & " and invoices.inv_id in (select inv_id from inv_treatments where inv_treatid=?)"
            AddSqlParam(GetItemData(CmbMenuItem))
        End If
        cmd.CommandText = Sql & Wh & " order by invoices.inv_id"
        Dim Invoices As New DataTable
        ad.Fill(Invoices)
        ' Clearing after the fill keeps these parameters from going along with the next command
        ' run through cmd.
        cmd.Parameters.Clear()
        With gridViewInv
            .DataSource = Invoices
            ' Column numbers follow positions in the SELECT list, so adding or reordering a
            ' selected field changes which columns get hidden.
            .Columns(7).Visible = False
            .Columns(8).Visible = False
            .Columns(12).Visible = False
            .Columns(13).Visible = False
            .Columns(16).Visible = False
            .Columns(20).Visible = False
            .Columns(22).Visible = False
            .Columns(23).Visible = False
            .Columns(26).Visible = False
            .Columns(27).Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Shows the payments for the chosen invoice, or for every invoice of CustomerID when entry id
    ''' 0 is chosen, then fills the total and paid labels. Setting those labels raises
    ''' lblppaid_TextChanged, which computes the balance and status.
    ''' </summary>
    Private Sub cmbpinvoice_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbpinvoice.SelectedIndexChanged
        lblptype.Text = ""
        lblptype.Visible = False
        Dim InvoiceId As Integer
        Dim Selecter As String
        Dim InvoiceIds As New ArrayList
        ' InvoiceId 0 means all invoices of CustomerID. Their ids are joined into an IN list, e.g.
        ' ids 12 and 15 give "(12,15)".
        Selecter = "("
        ' The "Paid" table is removed before refilling so that the grid never mixes in rows from
        ' an earlier selection.
        If ds.Tables.Contains("Paid") Then ds.Tables.Remove("Paid")
        ' The shared reader is closed before the command runs again.
        If Dr.IsClosed = False Then Dr.Close()
        InvoiceId = GetItemData(cmbpinvoice, -1)
        If InvoiceId <> 0 Then
            Sql = "SELECT * from inv_payments where inv_id = " & InvoiceId
        Else
            State()
            Sql = "Select * from Invoices where inv_patientid=" & CustomerID
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            Do While Dr.Read
                InvoiceIds.Add(Dr("inv_id"))
            Loop
            Dr.Close()

            For t = 0 To InvoiceIds.Count - 1
                Selecter = Selecter & InvoiceIds.Item(t) & ","
            Next
            If Selecter.EndsWith(",") Then Selecter = Selecter.Substring(0, Selecter.Length - 1)
            Selecter = Selecter & ")"
            ' With no invoices for the customer, "(0)" keeps the IN clause valid instead of
            ' leaving an empty list.
            If Selecter = "()" Then Selecter = "(0)"
            Sql = "SELECT * from inv_payments where inv_id in " & Selecter
        End If
        cmd.CommandText = Sql
        ad.SelectCommand = cmd
        ad.Fill(ds, "Paid")
        GrdPay.DataSource = Nothing
        GrdPay.DataSource = ds.Tables("Paid")
        GrdPay.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' Only date, notes and customer paid (columns 2 to 4) stay visible, and the date uses the
        ' long date format "D".
        With GrdPay
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).HeaderText = "Date"
            .Columns(2).DefaultCellStyle.Format = "D"
            .Columns(3).HeaderText = "Notes"
            .Columns(4).HeaderText = "Customer Paid"
            .Columns(5).Visible = False
            .Columns(6).Visible = False
            .Columns(7).Visible = False
            .Columns(8).Visible = False
            .Columns(9).Visible = False
        End With

        ' The total is the summed net total of every listed invoice, or the net total of the one
        ' chosen invoice.
        If InvoiceId = 0 Then
            Sql = "SELECT sum(Inv_NetTotal) as Total from invoices where inv_id in " & Selecter
        Else
            Sql = "SELECT Inv_NetTotal as Total from invoices where inv_id = " & InvoiceId
        End If
        State()
        If Dr.IsClosed = False Then Dr.Close()
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        If Not Dr.HasRows Then
            lblPamount.Text = "0"
        Else
            Dr.Read()
            ' A sum over no rows gives DBNull, which cannot be put into the Text property, so the
            ' label falls back to "0".
            Try
                lblPamount.Text = Dr("total")
            Catch ex As Exception
                lblPamount.Text = "0"
            End Try
            If InvoiceId = 0 Then
                ' Paid is the sum of the customer-paid column over the same invoices' payments,
                ' with the same fallback to "0".
                Sql = "SELECT sum(inv_pay_pat)  as Total from inv_payments where inv_id in " & Selecter
            Else
                Sql = "SELECT sum(inv_pay_pat) as Total from inv_payments where inv_id = " & InvoiceId
            End If
            State()
            If Dr.IsClosed = False Then Dr.Close()
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            If Not Dr.HasRows Then
                lblPamount.Text = "0"
            Else
                Dr.Read()
                Try
                    lblppaid.Text = Dr("total")
                Catch ex As Exception
                    lblppaid.Text = "0"
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs when either the total label or the paid label changes. A blank becomes "0", which
    ''' raises this handler again before it goes on. The balance is total minus paid, and the status
    ''' follows paid: total 100 with 40 paid gives 60 and Partially Paid, 100 paid gives paid, 120
    ''' paid gives -20 and Advance Paid, and 0 paid gives Unpaid.
    ''' </summary>
    Private Sub lblppaid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblppaid.TextChanged, lblPamount.TextChanged
        lblptype.Visible = True
        If lblPamount.Text = "" Then lblPamount.Text = "0"
        If lblppaid.Text = "" Then lblppaid.Text = "0"
        lblpBalance.Text = Val(lblPamount.Text) - Val(lblppaid.Text)
        Dim x As Double
        x = Val(lblppaid.Text)
        If x = 0 Then lblptype.Text = "Unpaid" : Exit Sub
        If x = Val(lblPamount.Text) Then lblptype.Text = "paid" : Exit Sub
        If x < Val(lblPamount.Text) Then lblptype.Text = "Partially Paid" : Exit Sub
        If x > Val(lblPamount.Text) Then lblptype.Text = "Advance Paid" : Exit Sub
    End Sub


End Class
