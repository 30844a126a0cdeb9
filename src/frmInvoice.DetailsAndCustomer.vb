Imports CrystalDecisions.CrystalReports.Engine
Imports System.Management 'Add Reference --> .Net --> System.Management
Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Index 0 is the "-Select-" entry passed to LoadCombo at the end of this method, so
        ' nothing is deleted while it is selected. PicDelete_Click repeats these same steps.
        If cmbPayMode.SelectedIndex = 0 Then Exit Sub
        Call State()
        ' The shared reader is closed before the delete runs through the shared cmd.
        If Not Dr.IsClosed Then Dr.Close()
        nCurr.Text = ""
        ' The add panel is emptied and hidden so a half-typed new mode does not stay on screen
        ' during the delete.
        pAdd.Visible = False

        If MsgBox("Are You Sure ! You want to delete this Payment mode", MsgBoxStyle.OkCancel, Clinic) = MsgBoxResult.Ok Then
            ' GetItemData supplies the code behind the selected entry, which the reload query
            ' below takes from modeId.
            Sql = "Delete * from PAYMENT_MODES where modeId = " & GetItemData(Me.cmbPayMode, -1)
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            ' Items are cleared before the reload so the removed mode does not remain in the list.
            cmbPayMode.Items.Clear()
            LoadCombo(cmbPayMode, "PAYMENT_MODES", "select modeId as code,mode as name from PAYMENT_MODES order by mode", "-Select-", 0)
        End If
    End Sub

    Private Sub lAdd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lAdd.LinkClicked
        ' Opening the add panel starts with an empty nCurr box. PicAddNew_Click does the same.
        nCurr.Text = ""
        pAdd.Visible = True
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Only the shared Gd_Report is set before the report form is shown. Gs_SelectionFormula is
        ' not touched here and keeps whatever it last held.
        Gd_Report = ReportsType.GrInvoice
        frmReport.rptViewer.ShowGotoPageButton = False
        frmReport.Show()
    End Sub

    Private Sub lk2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Same as the invoice report above, with the treatment report kind.
        Gd_Report = ReportsType.GRTreatment
        frmReport.rptViewer.ShowGotoPageButton = False
        frmReport.Show()
    End Sub

    Private Sub cmdprintgraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdprintgraph.Click
        Me.Cursor = Cursors.WaitCursor

        ' ReportState and gridView run before the choice is checked, so they run even when the
        ' one-item check below stops the method.
        ReportState()
        gridView()

        ' The formula is emptied first so a one-item filter from an earlier run does not narrow
        ' the other graphs.
        Gs_SelectionFormula = ""

        ' Index 0 matches no branch, so Gd_Report keeps its previous value and the report form
        ' still opens.
        If cmbgraph.SelectedIndex = 1 Then
            Gd_Report = ReportsType.Inv_OrderType_Graph
        ElseIf cmbgraph.SelectedIndex = 2 Then
            Gd_Report = ReportsType.Inv_Zone_Graph
        ElseIf cmbgraph.SelectedIndex = 3 Then
            Gd_Report = ReportsType.Inv_Category_Graph
        ElseIf cmbgraph.SelectedIndex = 4 Then
            Gd_Report = ReportsType.Inv_Items_Graph
        ElseIf cmbgraph.SelectedIndex = 5 Then
            ' The one-item graph needs a menu item. Without one, the error mark is shown and the
            ' cursor restored, and no report opens.
            If CmbMenuItem.SelectedIndex = 0 Then
                Err.SetError(CmbMenuItem, "Please Select One")
                CmbMenuItem.Focus()
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                Err.Clear()
                Gd_Report = ReportsType.Inv_OneItem_Graph
                ' Crystal selection formula: for example, an item whose code is 12 gives
                ' {Treatments.treatid}=12.
                Gs_SelectionFormula = "{Treatments.treatid}=" & GetItemData(Me.CmbMenuItem, -1)
            End If
        End If
        frmReport.Show()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmbgraph_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbgraph.SelectedIndexChanged
        If cmbgraph.SelectedIndex = 4 Then Exit Sub
    End Sub

    Private Sub PicAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicAddNew.Click
        nCurr.Text = ""
        pAdd.Visible = True
    End Sub

    Private Sub PicDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicDelete.Click
        If cmbPayMode.SelectedIndex = 0 Then Exit Sub
        State()
        If Not Dr.IsClosed Then Dr.Close()
        nCurr.Text = ""
        pAdd.Visible = False

        If MsgBox("Are You Sure ! You want to delete this Payment mode", MsgBoxStyle.OkCancel, Clinic) = MsgBoxResult.Ok Then
            Sql = "Delete * from PAYMENT_MODES where modeId = " & GetItemData(Me.cmbPayMode, -1)
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            cmbPayMode.Items.Clear()
            LoadCombo(cmbPayMode, "PAYMENT_MODES", "select modeId as code,mode as name from PAYMENT_MODES order by mode", "-Select-", 0)
        End If
    End Sub

    Private Sub TxtBalanceB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBalanceB.TextChanged
        Try
            ' Copies the balance into txtBalance and derives the status text from it and the net
            ' fee. The tests run in order and the first match wins.
            txtBalance.Text = TxtBalanceB.Text
            ' With net fee 100: balance 0 gives "paid", 100 gives "Unpaid", 40 gives "Partially
            ' Paid" and -10 gives "Advance Paid". A zero balance is tested first, so it yields
            ' "paid" before the equality test is reached.
            If Val(txtBalance.Text) = 0 And (txtNetFees.Text <> "" Or txtNetFees.Text <> "0") Then
                ' cmdEdit_Click matches these strings exactly to pick the stored status number, so
                ' their spelling and case must stay as they are.
                txtStatus.Text = "paid"
            ElseIf Val(txtBalance.Text) = Val(txtNetFees.Text) Then
                txtStatus.Text = "Unpaid"
            ElseIf Val(txtBalance.Text) > 0 Then
                txtStatus.Text = "Partially Paid"
            ElseIf Val(txtBalance.Text) < 0 Then
                txtStatus.Text = "Advance Paid"
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSeMenuCat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeMenuCat.SelectedIndexChanged
        ' Index 0 lists every treatment. Any other index lists only the chosen category's
        ' treatments, by the code GetItemData returns.
        If cmbSeMenuCat.SelectedIndex = 0 Then
            LoadCombo(CmbMenuItem, "Treatments", "select treatid as code,treat_name as name from Treatments order by treat_name", "--Select-", 0)
        Else
            LoadCombo(CmbMenuItem, "Treatments", "select treatid as code,treat_name  as name from Treatments where Category=" & GetItemData(Me.cmbSeMenuCat, -1) & " order by treat_name", "--Select-", 0)
        End If
    End Sub

    Private Sub cmbsezoneType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbsezoneType.SelectedIndexChanged
        ' The index is used as a Boolean. Index 0 lists every zone, and index n filters on
        ' Zone_Type n - 1; for example, index 1 gives type 0.
        If cmbsezoneType.SelectedIndex Then
            LoadCombo(CmbSeZone, "Zones", "Select Zone_Id as code,Zone_Name as name from Zones where Zone_Type =" & cmbsezoneType.SelectedIndex - 1, "--Select-", 0)
        Else
            LoadCombo(CmbSeZone, "Zones", "Select Zone_Id as code,Zone_Name as name from Zones ", "--Select-", 0)
        End If
    End Sub
    Private Sub CmbSeZone_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSeZone.SelectedIndexChanged
        ' A negative index means the list has no selection, and then the table list is left alone.
        If CmbSeZone.SelectedIndex < 0 Then Exit Sub
        cmd.Parameters.Clear()
        ' AddSqlParam fills the "?" that the query carries only when a zone is chosen. Parameters
        ' is cleared before and after so no stale value binds to it or to a later command.
        If CmbSeZone.SelectedIndex > 0 Then AddSqlParam(GetItemData(CmbSeZone))
        LoadCombo(CmbSeTable, "Tables", "Select Table_Id as code,Table_Name as name from Tables" & IIf(CmbSeZone.SelectedIndex > 0, " where Zone_Id=?", ""), "--Select-", 0)
        cmd.Parameters.Clear()
    End Sub

    ' Zones and tables are the "Table" order's: for another order type their filters are left unset.
    Private Sub cmbSeorderType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeorderType.SelectedIndexChanged
        ' Index 0 or no selection keeps the zone and table filters usable, just as "Table" does.
        Dim Tables As Boolean = cmbSeorderType.SelectedIndex < 1 OrElse cmbSeorderType.Text = "Table"
        If Not Tables Then
            ' Both are reset to their placeholders before being disabled, so a disabled control
            ' keeps no earlier choice.
            cmbsezoneType.SelectedIndex = 0
            CmbSeZone.SelectedIndex = 0
        End If
        cmbsezoneType.Enabled = Tables
        CmbSeZone.Enabled = Tables
        CmbSeTable.Enabled = Tables
    End Sub

    ' The customer filter of the search: the text finds customers in Panel1's grid, a click picks one.
    Private Sub TextBox10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox10.TextChanged, ComboBox1.SelectedIndexChanged
        ' Tag holds the picked customer's id. Each edit resets it to 0, so typed text alone picks
        ' no customer.
        TextBox10.Tag = 0
        Panel1.Visible = Trim(TextBox10.Text) <> ""
        ' Whether the trimmed text is numeric is passed as a flag to PatientSearch, together with
        ' ComboBox1's index and the text.
        If Panel1.Visible Then DataGridView1.DataSource = PatientSearch(IsNumeric(Trim(TextBox10.Text)), ComboBox1.SelectedIndex, Trim(TextBox10.Text))
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Header clicks carry row index -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub
        ' Setting Text runs TextBox10_TextChanged, which resets Tag to 0 and shows the panel
        ' again. That is why Tag and the panel are set only after it. Column 2 gives the shown
        ' name, column 0 the id.
        TextBox10.Text = DataGridView1.Rows(e.RowIndex).Cells(2).Value.ToString
        TextBox10.Tag = DataGridView1.Rows(e.RowIndex).Cells(0).Value
        Panel1.Visible = False
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Panel1.Visible = False
    End Sub

    ' A "Table" order is served at a table: its zone and table are chosen in the details panel.
    Private Sub cmbOrder_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOrder.SelectedIndexChanged
        PnlTypeDetails.Visible = cmbOrder.Text = "Table"
        ' The toggle button exists only for "Table" orders, so it hides together with the panel.
        CmdTableDetails.Visible = PnlTypeDetails.Visible
    End Sub

    Private Sub CmdTableDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTableDetails.Click
        PnlTypeDetails.Visible = Not PnlTypeDetails.Visible
    End Sub

    Private Sub Label77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label77.Click
        PnlTypeDetails.Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each index that actually changes runs the handlers below, so zones and then tables
        ' reload unfiltered and the seat box empties.
        CmbType.SelectedIndex = 0
        CmbZone.SelectedIndex = 0
        CmbTable.SelectedIndex = 0
    End Sub

    Private Sub CmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbType.SelectedIndexChanged
        cmd.Parameters.Clear()
        ' Index n filters Zone_Type n - 1; for example, index 2 gives type 1. Index 0 adds neither
        ' a parameter nor a where clause.
        If CmbType.SelectedIndex > 0 Then AddSqlParam(CmbType.SelectedIndex - 1)
        LoadCombo(CmbZone, "Zones", "Select Zone_Id as code,Zone_Name as name from Zones" & IIf(CmbType.SelectedIndex > 0, " where Zone_Type=?", ""), "--Select-", 0)
        cmd.Parameters.Clear()
    End Sub

    ' A zone lists its tables; no zone, every table.
    Private Sub CmbZone_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbZone.SelectedIndexChanged
        ' A negative index means no selection, and the table list is then left alone.
        If CmbZone.SelectedIndex < 0 Then Exit Sub
        cmd.Parameters.Clear()
        If CmbZone.SelectedIndex > 0 Then AddSqlParam(GetItemData(CmbZone))
        LoadCombo(CmbTable, "Tables", "Select Table_Id as code,Table_Name as name from Tables" & IIf(CmbZone.SelectedIndex > 0, " where Zone_Id=?", ""), "--Select-", 0)
        cmd.Parameters.Clear()
    End Sub

    Private Sub CmbTable_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTable.SelectedIndexChanged
        ' Emptied first so the placeholder shows no seat count from an earlier table.
        TxtSeates.Text = ""
        If CmbTable.SelectedIndex < 1 Then Exit Sub
        cmd.CommandText = "Select Table_Seates from Tables where Table_Id=?"
        cmd.Parameters.Clear()
        AddSqlParam(GetItemData(CmbTable))
        ' Appending "" turns a missing or null result into an empty box.
        TxtSeates.Text = cmd.ExecuteScalar & ""
        cmd.Parameters.Clear()
    End Sub

    Private Sub CmdCustomerDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCustomerDetails.Click
        PnlCustomerDetails.Visible = Not PnlCustomerDetails.Visible
    End Sub

    Private Sub Label60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label60.Click
        PnlCustomerDetails.Visible = False
    End Sub

    Private Sub CmdDetails_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDetails_Clear.Click
        ClearDetails()
    End Sub

    Private Sub TxtMenuQty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMenuQty.TextChanged
        IsNumber(TxtMenuQty)
    End Sub

    ' A category chosen whole, or none, filters the menu lists as Search does.
    Private Sub TxtSearchCat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearchCat.TextChanged
        If Trim(TxtSearchCat.Text) = "" OrElse ColMenuCat.Contains(Trim(TxtSearchCat.Text)) Then Button2_Click(sender, e)
    End Sub

    Private Sub TxtCustomer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCustomer.TextChanged, cmbrec.SelectedIndexChanged
        ' PASESR runs first: empty text sets CustomerID to 0, otherwise CustomerID keeps the id
        ' picked last in GrdCustomer. That id chooses the record read below.
        PASESR()
        State()
        If Not Dr.IsClosed Then Dr.Close()
        Sql = "Select * from customerfile Where Id =" & CustomerID
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        ' With no matching row, for example when CustomerID is 0, the detail boxes are cleared.
        ' Appending "" makes null columns show as empty text.
        If Dr.Read Then
            txtDetails_Address.Text = Dr("Address") & ""
            txtDetails_Apt.Text = Dr("Apt") & ""
            txtDetails_Area.Text = Dr("Area") & ""
            txtDetails_Floor.Text = Dr("Floor") & ""
            txtDetails_House.Text = Dr("House") & ""
            txtDetails_Sec.Text = Dr("Sec") & ""
            TxtDetails_Notes.Text = Dr("Notes") & ""
            txtDetails_Mobile.Text = Dr("Mobile") & ""
        Else
            ClearDetails()
        End If
    End Sub

    Private Sub PASESR()
        ' Fills GrdCustomer from the typed text and opens the customer panel. With empty text it
        ' only resets CustomerID and leaves the panel as it is.
        Try
            If Trim(TxtCustomer.Text) = "" Then
                CustomerID = 0
                Exit Sub
            Else
                GrdCustomer.DataSource = PatientSearch(IsNumeric(Trim(TxtCustomer.Text)), cmbrec.SelectedIndex, Trim(TxtCustomer.Text))
                With Me.GrdCustomer
                    ' Columns are hidden by position, so this depends on PatientSearch's column
                    ' order. Any failure here is swallowed and the panel is still shown below.
                    .Columns(0).Visible = False
                    .Columns(3).Visible = False
                    .Columns(4).Visible = False
                    .Columns(6).Visible = False
                    .Columns(7).Visible = False
                End With
            End If
        Catch ex As Exception
        End Try
        GrdCustomer.Visible = True
        PnlCustomer.Visible = True
        picExit.Visible = True
    End Sub

    Private Sub subGridResult(ByVal N As Boolean, ByVal Type As Byte)
        ' Builds and runs a CustomerFile search. Type selects persons (0) or companies, and N
        ' searches by mobile prefix instead of by name.
        Dim wCls As String = ""
        Dim OrderBY As String
        Dim Valid As Boolean = True
        Valid = TextValidation(Me)
        If Valid = False Then Exit Sub
        ' Quotes are doubled because the text is pasted into the SQL; for example, O'Neil becomes
        ' O''Neil.
        Dim SearchText As String = Replace(Trim(TxtCustomer.Text), "'", "''")
        ' The where clause always starts with the type, so each search covers one kind of customer
        ' only.
        wCls = " where PersonCompany = " & Type
        If N Then
            If Trim(TxtCustomer.Text) <> "" Then
                If wCls = "" Then
                    wCls = "(Mobile like '" & SearchText & "%')"
                Else
                    wCls = wCls & " and (Mobile like '" & SearchText & "%')"
                End If
            End If
        Else
            If Trim(TxtCustomer.Text) <> "" Then
                If Type = 0 Then
                    If wCls = "" Then
                        wCls = "(Customer_Name like '" & SearchText & "%' or Customer_Name like '" & SearchText & "%') "
                    Else
                        ' For example, Type 0, N False and text "Al" give " where PersonCompany =
                        ' 0 and (Customer_Name like 'Al%' ...)", followed by " ORDER BY
                        ' Customer_Name".
                        wCls = wCls & " and (Customer_Name like '" & SearchText & "%' or Customer_Name like '" & SearchText & "%') "
                    End If
                Else
                    If wCls = "" Then
                        wCls = "(Company_Name like '" & SearchText & "%' or Company_Name like '" & SearchText & "%' or Company_NameContact like '" & SearchText & "%' or Company_NameContact like '" & SearchText & "%') "
                    Else
                        wCls = wCls & " and (Company_Name like '" & SearchText & "%' or Company_Name like '" & SearchText & "%' or Company_NameContact like '" & SearchText & "%' or Company_NameContact like '" & SearchText & "%') "
                    End If
                End If
            End If
        End If

        Call State()
        ' Tables are cleared so Fill builds a fresh CustomerFile table instead of merging rows
        ' into the earlier one.
        ds.Tables.Clear()
        OrderBY = ""
        If Type = 0 Then
            Sql = "Select Id,File as [File #],Customer_Name as Name,Mobile as Mobile From CustomerFile "
            OrderBY = " ORDER BY Customer_Name"
        Else
            Sql = "Select Id,File as [File #],Company_Name as Company,Company_NameContact as [Contact Name],Mobile as [Contact Mobile] From CustomerFile "
            OrderBY = " ORDER BY Company_NameContact"
        End If

        If wCls <> "" Then
            Sql = Sql & " " & wCls & "" & OrderBY
        Else
            Sql = Sql & OrderBY
        End If

        cmd.CommandText = Sql
        ad.SelectCommand = cmd
        ad.Fill(ds, "CustomerFile")
        GrdCustomer.DataSource = ds.Tables("CustomerFile")
        With Me.GrdCustomer
            ' Column 0 is Id, which stays hidden.
            .Columns(0).Visible = False
        End With

    End Sub

    Private Sub GrdCustomer_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdCustomer.CellClick
        ' Type follows ChkPerson, as in ChkPerson_CheckedChanged.
        If ChkPerson.Checked Then
            Type = OwnerType_Enum.OwnerPerson
        Else
            Type = OwnerType_Enum.OwnerCompany
        End If

        Try
            With Me.GrdCustomer
                Dim X As Integer = .CurrentCell.RowIndex
                ' CustomerID is set before the name. Setting TxtCustomer.Text runs
                ' TxtCustomer_TextChanged, which reads the details for CustomerID and reopens the
                ' panel, so the panel is hidden only afterwards.
                CustomerID = .Rows(X).Cells(0).Value
                TxtCustomer.Text = .Rows(X).Cells(2).Value.ToString
            End With
            PnlCustomer.Visible = False
        Catch ex As Exception
            ' A failed read, for example with no current cell, leaves no customer selected.
            CustomerID = 0
        End Try
    End Sub

    Public Sub ClearDetails()
        ' Empties the eight detail boxes. It is used when no customer row is found and by the
        ' clear button.
        txtDetails_Address.Text = ""
        txtDetails_Apt.Text = ""
        txtDetails_Area.Text = ""
        txtDetails_Floor.Text = ""
        txtDetails_House.Text = ""
        txtDetails_Sec.Text = ""
        TxtDetails_Notes.Text = ""
        txtDetails_Mobile.Text = ""
    End Sub

    Private Sub ChkPerson_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkPerson.CheckedChanged
        If ChkPerson.Checked Then
            Type = OwnerType_Enum.OwnerPerson
        Else
            Type = OwnerType_Enum.OwnerCompany
        End If
    End Sub

    Private Sub picExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picExit.Click
        PnlCustomer.Visible = False
    End Sub

    Private Sub ChkCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCode.SelectedIndexChanged
        Dim I As Integer
        Try
            ' Index i is the same treatment in all three lists, since Button2_Click loads them
            ' from the same rows in the same order.
            ChkMenu.SelectedIndex = ChkCode.SelectedIndex
            ChkPrice.SelectedIndex = ChkCode.SelectedIndex
            ' ChkMenu is unchecked first so only the currently checked codes stay marked.
            For I = 0 To ChkMenu.Items.Count - 1
                ChkMenu.SetItemChecked(I, False)
            Next
            For I = 0 To ChkCode.CheckedItems.Count - 1
                ' For each checked code entry, its item data is looked up by its position and
                ' passed to CheckItem on ChkMenu. Any failure is swallowed.
                CheckItem(ChkMenu, True, CInt(GetItemData(ChkCode, ChkCode.Items.IndexOf(ChkCode.CheckedItems.Item(I)))), "")
            Next
        Catch ex As Exception
        End Try
    End Sub
    Private Sub AutoCompleteCategories()
        ' Fills ColMenuCat with category names and ColMenuCatId with their ids, then makes the
        ' names TxtSearchCat's suggestions. TxtSearchCat_TextChanged checks typed text against
        ' ColMenuCat. Both collections are cleared first so repeated calls do not duplicate
        ' entries.
        ColMenuCat.Clear()
        ColMenuCatId.Clear()
        State()
        If Not Dr.IsClosed Then Dr.Close()
        cmd.CommandText = "Select * from menu_category"
        Dr = cmd.ExecuteReader
        While Dr.Read
            ' A row whose values cannot be added is skipped.
            Try
                ColMenuCat.Add(Dr("Exp_Name"))
                ColMenuCatId.Add(Dr("CatId"))
            Catch ex As Exception
            End Try
        End While
        ' Closed before the method ends so the shared command can run other queries.
        Dr.Close()

        TxtSearchCat.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        TxtSearchCat.AutoCompleteSource = AutoCompleteSource.CustomSource
        TxtSearchCat.AutoCompleteCustomSource = ColMenuCat
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Loads codes, names and prices into ChkCode, ChkMenu and ChkPrice, either for the
        ' category named in TxtSearchCat or, when it is empty, for every treatment. All three
        ' queries order by treat_name, so each index points at the same treatment across the
        ' lists. The category text must equal Exp_Name, with quotes doubled.
        If Trim(TxtSearchCat.Text) <> "" Then
            'Code
            LoadCombo(ChkCode, "Treatments", "select treatid as code,Code as name from Treatments INNER JOIN menu_category ON Treatments.Category = menu_category.CatId where Exp_Name='" & Replace(Trim(TxtSearchCat.Text), "'", "''") & "' order by treat_name", "", 0)

            'Menu
            LoadCombo(ChkMenu, "Treatments", "select treatid as code,treat_name as name from Treatments INNER JOIN menu_category ON Treatments.Category = menu_category.CatId where Exp_Name='" & Replace(Trim(TxtSearchCat.Text), "'", "''") & "' order by treat_name", "", 0)

            'Price
            LoadCombo(ChkPrice, "Treatments", "select treatid as code,treat_price as name from Treatments INNER JOIN menu_category ON Treatments.Category = menu_category.CatId where Exp_Name='" & Replace(Trim(TxtSearchCat.Text), "'", "''") & "' order by treat_name", "", 0)
        Else
            'Code
            LoadCombo(ChkCode, "Treatments", "select treatid as code,Code as name from Treatments order by treat_name", "", 0)

            'Menu
            LoadCombo(ChkMenu, "Treatments", "select treatid as code,treat_name as name from Treatments order by treat_name", "", 0)

            'Price
            LoadCombo(ChkPrice, "Treatments", "select treatid as code,treat_price as name from Treatments order by treat_name", "", 0)
        End If

        ' Every item in all three lists starts unchecked.
        For I = 0 To ChkCode.Items.Count - 1
            ChkCode.SetItemChecked(I, False)
        Next

        For I = 0 To ChkMenu.Items.Count - 1
            ChkMenu.SetItemChecked(I, False)
        Next

        For I = 0 To ChkPrice.Items.Count - 1
            ChkPrice.SetItemChecked(I, False)
        Next
    End Sub

End Class
