' Saves a new menu entry to the Treatments table with its price, category and checked items, loads
' a grid row back into the editor, and switches the price, group and tax controls on and off.
' cmdSave_Click validates the form, looks up the category id for the Exp_Code chosen in the tree
' view, inserts the row, reads back the highest treatId and adds one Treate_Spec link per checked
' item. It then regenerates the next code from the setup table and refreshes the grid through
' subGridView. gridTreatment_CellClick1 goes the other way: it fills the fields from the clicked
' row by column position, rechecks the listed items and swaps Save for Edit and Delete. The
' handlers share the form-level cmd, Dr, Sql, Exp_Code, treatmentID and rowCatId.
Partial Public Class frmTreatment
    Inherits System.Windows.Forms.Form

    '*******************************************************************************
    'Purpose:       Save

    '*******************************************************************************
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim catid
        Dim fileNoMode, prefix, i As Object
        ' TextValidation runs before anything else; if it returns False nothing is read from the
        ' database and nothing is saved.
        If TextValidation(Me) = False Then
            Exit Sub
        End If
        ' When Access_Menu is False the save never runs; the user is only offered a web page, and
        ' either answer leaves the handler.
        If Access_Menu = False Then
            If MsgBox("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                Try
                    System.Diagnostics.Process.Start("http://www.vendorsite.example/Restaurantgate/Restaurant-Software.asp")
                Catch ex As Exception
                    MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try

            Else
                Exit Sub
            End If
            Exit Sub

        Else

            ' This requires a highlighted or a checked entry in the list. The checked entries are
            ' tested separately below, and those are the ones saved.
            If clbSpiciality.SelectedItems.Count = 0 And clbSpiciality.CheckedItems.Count = 0 Then
                ' All of the save code sits in the Else branch, so marking the list here ends the
                ' handler without saving.
                Err.SetError(clbSpiciality, "Select an Item")
                clbSpiciality.Focus()
            Else
                Err.Clear()
                Dim tSIA As String = ""
                Dim tSIC As String

                '*****chk Name
                If Trim(txtTreatment.Text) = "" Then
                    Err.SetError(txtTreatment, "Cannot leave this Field blank")
                    txtTreatment.Focus()
                    Exit Sub
                End If
                Dim talias As String = txtTreatment.Text
                Err.Clear()


                '*****chk price
                If Trim(txtPrice.Text) = "" Then
                    Err.SetError(txtPrice, "Cannot leave this Field blank")
                    txtPrice.Focus()
                    Exit Sub
                End If
                Err.Clear()

                If Trim(txtPrice.Text) = "" Then txtPrice.Text = "0"
                ' Under late binding the trimmed text is converted to Double; text that is not
                ' numeric would raise InvalidCastException here, which is why txtPrice is filtered
                ' through checkDouble as it is typed.
                Dim tprice As Double = Trim(txtPrice.Text)
                '****************End price*****************

                Dim treatid As Integer
                ' catid starts at 0, so when no menu_category row matches Exp_Code the new entry
                ' is saved with category 0.
                catid = 0
                State()
                ' Exp_Code is set by tvExpenses_NodeMouseClick and is set to "" by
                ' gridTreatment_CellClick1, so after clicking a grid row a category must be picked
                ' again from the tree for this lookup to match.
                Sql = "Select CatId from menu_category where Exp_Code = @ExpCode"
                cmd.CommandText = Sql
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@ExpCode", Exp_Code)

                Dr = cmd.ExecuteReader
                cmd.Parameters.Clear()

                If Dr.HasRows Then
                    ' Only the first matching row is read; CInt would throw if CatId were DBNull.
                    Dr.Read()
                    catid = CInt(Dr("CatId"))
                    Dr.Close()
                End If

                ' This second test matters because the first one also accepts an item that is only
                ' highlighted; only checked items are saved.
                If clbSpiciality.CheckedItems.Count = 0 Then
                    tSIA = ""
                    Err.SetError(clbSpiciality, "Select an Item")
                    Exit Sub
                Else
                    ' Builds the comma-separated ids of the checked items: items with ids 3 and 7
                    ' give "3,7,", and the next line drops the last comma to give "3,7".
                    For i = 0 To clbSpiciality.CheckedItems.Count - 1
                        tSIA = tSIA & (GetItemData(clbSpiciality, clbSpiciality.Items.IndexOf(clbSpiciality.CheckedItems.Item(i))) & ",")
                    Next i
                    tSIA = tSIA.Substring(0, tSIA.Length - 1)
                End If
                tSIC = ""
                If clbSpiciality.CheckedItems.Count = 0 Then
                    tSIC = ""
                Else
                    ' tSIC is built the same way but keeps its trailing comma; it is removed when
                    ' the value is passed as @T_S_Id, so "3,7," is stored as "3,7".
                    For i = 0 To clbSpiciality.CheckedItems.Count - 1
                        tSIC = tSIC & (GetItemData(clbSpiciality, clbSpiciality.Items.IndexOf(clbSpiciality.CheckedItems.Item(i))) & ",")
                    Next i
                End If


                If tSIC = "" Then
                    Err.SetError(clbSpiciality, "Please Select one at least!")
                    Exit Sub
                End If

                Err.Clear()

                State()

                ' catid is written into the SQL text as a number, either 0 or the integer read
                ' from menu_category; every other value is passed as a parameter.
                Sql = "insert into Treatments(treat_name,treat_price,Category,T_S_Id,Code) " & _
                     "values(@treat_name,@treat_price," & catid & ",@T_S_Id,@Code)"

                cmd.CommandText = Sql
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@treat_name", Trim(talias))
                ' The price goes to the database as trimmed text, not as the converted tprice.
                cmd.Parameters.AddWithValue("@treat_price", Trim(txtPrice.Text))
                cmd.Parameters.AddWithValue("@T_S_Id", Mid(tSIC, 1, tSIC.Length - 1))
                ' The code is whatever Txtcode holds, either typed by the user or generated after
                ' the previous save.
                cmd.Parameters.AddWithValue("@Code", Txtcode.Text)
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()

                ' The new row's id is taken as the largest treatId after the insert, so this
                ' relies on no other row being inserted between the two commands.
                Try
                    cmd.CommandText = "Select Max(treatId) from Treatments"
                    ' On an empty table ExecuteScalar returns DBNull, which cannot be converted to
                    ' Integer; the InvalidCastException is caught below and the id becomes 1, as
                    ' it does for 0.
                    treatid = cmd.ExecuteScalar
                    If treatid = 0 Then treatid = 1
                Catch ex As InvalidCastException
                    treatid = 1
                End Try

                Sql = ""

                ' One Treate_Spec row is written per checked item: treatid 12 with items 3 and 7
                ' gives rows (12,3) and (12,7). The parameters were cleared earlier, so these
                ' plain-text commands carry none.
                For i = 0 To clbSpiciality.CheckedItems.Count - 1
                    Sql = "Insert into Treate_Spec(Treate_Id,Spec_Id) values(" & (treatid) & "," & (GetItemData(clbSpiciality, clbSpiciality.Items.IndexOf(clbSpiciality.CheckedItems.Item(i)))) & " )"

                    cmd.CommandText = Sql
                    cmd.ExecuteNonQuery()
                Next i

                CbSeService.Items.Clear()
                ' The search combo is rebuilt from Treatments sorted by name so the new entry can
                ' be picked there at once.
                LoadCombo(CbSeService, "Treatments", "select treatid as code,treat_name as name from Treatments order by treat_name", "-Select-", 0)


                ' Answering No clears the form and unchecks every item; Yes clears only the name
                ' and price, so the next entry keeps the same category and checked items.
                If MsgBox(msgSuccess & "Do you want to add more Menu to the same Order Types?!", MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.No Then
                    clearMe2()
                    For i = 0 To clbSpiciality.Items.Count - 1
                        clbSpiciality.SetItemChecked(i, False)
                    Next
                Else
                    txtTreatment.Text = ""
                    txtPrice.Text = ""
                End If

                State()
                cmd.CommandText = "select * from setup"
                Dr = cmd.ExecuteReader
                ' If there is no setup row, fileNoMode is FileNoNone and the prefix is empty when the
                ' next code is generated.
                Dr.Read()
                ' HasRows is tested after Read; either way, fileNoMode and prefix are set before
                ' the code is generated.
                If Dr.HasRows Then
                    fileNoMode = Dr("setup_menu_file_no")
                    prefix = Dr("setup_menu_file_prefix")
                Else
                    fileNoMode = FileNoType.FileNoNone
                    prefix = ""
                End If

                ' The code box can be edited only when the setup asks for manual numbering.
                Txtcode.Enabled = (fileNoMode = FileNoType.FileNoManual)
                ' The next Code value is produced from the Treatments table's Code column with the
                ' mode and prefix just read.
                Txtcode.Text = Gfn_GenerateFileNo("Treatments", "Code", fileNoMode, prefix)


                subGridView()

                ' The buttons end in add mode whatever FormValidate set: Save on, Edit and Delete
                ' off until a grid row is clicked.
                cmdSave.Enabled = True
                FormValidate(Me)
                cmdEdit.Enabled = False
                cmdDelete.Enabled = False
            End If
        End If

    End Sub


    Private Sub txtPrice_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.TextChanged

        ' Assigning the filtered text raises TextChanged again; this settles once checkDouble
        ' returns the text unchanged.
        txtPrice.Text = checkDouble(txtPrice.Text)

    End Sub

    Private Sub cbInsPrice_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbInsPrice.CheckedChanged
        cbInsPriceSub()
    End Sub
    ''' <summary>
    ''' cmbIns, cbInsAll and PanelIns are always enabled or disabled together, following cbInsPrice.
    ''' </summary>
    Private Sub cbInsPriceSub()

        If cbInsPrice.Checked Then
            cmbIns.Enabled = True
            cbInsAll.Enabled = True
            PanelIns.Enabled = True
        Else
            cmbIns.Enabled = False
            cbInsAll.Enabled = False
            PanelIns.Enabled = False
        End If


    End Sub

    Private Sub cbGroups_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        cbGroupsSub()
    End Sub
    ''' <summary>
    ''' Same pattern as cbInsPriceSub for cmbGroups, cbGroupsAll and PanelGroup, following cbGroups.
    ''' </summary>
    Private Sub cbGroupsSub()

        If cbGroups.Checked Then
            cmbGroups.Enabled = True
            cbGroupsAll.Enabled = True
            PanelGroup.Enabled = True
        Else
            cmbGroups.Enabled = False
            cbGroupsAll.Enabled = False
            PanelGroup.Enabled = False
        End If


    End Sub

    Private Sub rbInsPrice_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbInsPrice.CheckedChanged
        ' Choosing a fixed price resets the percent to "0" and unchecks and locks cbInsAll;
        ' rbInsPercent unlocks it again.
        If rbInsPrice.Checked Then
            txtInsPrice.Visible = True
            txtInsPrice.Enabled = True
            txtInsPercent.Text = "0"
            cbInsAll.Checked = False
            cbInsAll.Enabled = False
        Else
            txtInsPrice.Visible = False
            txtInsPrice.Enabled = False
        End If

    End Sub

    Private Sub rbInsPercent_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbInsPercent.CheckedChanged
        ' Choosing a percent clears the price to "", while the price option resets the percent to
        ' "0"; gridTreatment_CellClick1 treats both "" and "0" as empty.
        If rbInsPercent.Checked Then
            txtInsPercent.Visible = True
            txtInsPercent.Enabled = True
            txtInsPrice.Text = ""
            cbInsAll.Enabled = True
        Else
            txtInsPercent.Visible = False
            txtInsPercent.Enabled = False
        End If

    End Sub

    Private Sub rbGroPrice_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Same pattern as rbInsPrice_CheckedChanged for the group price, percent and cbGroupsAll.
        If rbGroPrice.Checked Then
            txtGroPrice.Visible = True
            txtGroPrice.Enabled = True
            txtGroPercent.Text = "0"
            cbGroupsAll.Checked = False
            cbGroupsAll.Enabled = False
        Else
            txtGroPrice.Visible = False
            txtGroPrice.Enabled = False

        End If

    End Sub

    Private Sub rbGroPercent_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbGroPercent.CheckedChanged
        ' Same pattern as rbInsPercent_CheckedChanged for the group fields.
        If rbGroPercent.Checked Then
            txtGroPercent.Visible = True
            txtGroPercent.Enabled = True
            txtGroPrice.Text = ""
            cbGroupsAll.Enabled = True
        Else
            txtGroPercent.Visible = False
            txtGroPercent.Enabled = False
        End If

    End Sub

    Private Sub cbTax_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTax.CheckedChanged
        cbTaxSub()
    End Sub
    ''' <summary>
    ''' cbTaxAll, txtTax and Alias1 follow cbTax together.
    ''' </summary>
    Private Sub cbTaxSub()

        If cbTax.Checked Then
            cbTaxAll.Enabled = True
            txtTax.Enabled = True
            Alias1.Enabled = True
        Else
            cbTaxAll.Enabled = False
            txtTax.Enabled = False
            Alias1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Applies the same enabling to the second tax set as cbTax2_CheckedChanged does.
    ''' </summary>
    Private Sub cbTaxSub2()

        If cbTax2.Checked Then
            cbTaxAll2.Enabled = True
            txtTax2.Enabled = True
            Alias2.Enabled = True
        Else
            cbTaxAll2.Enabled = False
            txtTax2.Enabled = False
            Alias2.Enabled = False
        End If

    End Sub


    '*******************************************************************************
    'Purpose:       Prints Report

    '*******************************************************************************

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ReportState()
        ' The selection formula is cleared; subGridView makes it again from the search filters.
        Gs_SelectionFormula = ""

        Me.Cursor = Cursors.WaitCursor

        ' subGridView both refreshes the grid and rebuilds the selection formula before the report
        ' is chosen.
        subGridView()
        ' grtype selects the report; any value other than 0, 1 or 2 leaves Gd_Report as it was
        ' last set.
        If grtype = 0 Then
            Gd_Report = ReportsType.Treatment
        ElseIf grtype = 1 Then
            Gd_Report = ReportsType.TreatmentTR
        ElseIf grtype = 2 Then
            Gd_Report = ReportsType.Treatmentspec
        End If
        ' frmReport is shown only after Gd_Report and the selection formula are in place.
        frmReport.Show()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
        Dim i
        ' Label7 and Label8 act as a pair: a caption other than "Check All" unchecks every item,
        ' and "Check All" checks every item; the visible label is then swapped.
        If Label7.Text <> "Check All" Then

            For i = 0 To clbSpiciality.Items.Count - 1
                clbSpiciality.SetItemChecked(i, False)
            Next
            Label7.Visible = True
            Label8.Visible = False
        Else
            ' The labels are swapped inside the loop, so with an empty list neither label changes.
            For i = 0 To clbSpiciality.Items.Count - 1
                clbSpiciality.SetItemChecked(i, True)
                Label8.Visible = True
                Label7.Visible = False
            Next
        End If


    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        Dim i
        ' Same logic as Label7_Click, keyed on Label8's caption.
        If Label8.Text <> "Check All" Then

            For i = 0 To clbSpiciality.Items.Count - 1
                clbSpiciality.SetItemChecked(i, False)
            Next
            Label7.Visible = True
            Label8.Visible = False
        Else
            For i = 0 To clbSpiciality.Items.Count - 1
                clbSpiciality.SetItemChecked(i, True)
                Label8.Visible = True
                Label7.Visible = False
            Next
        End If


    End Sub

    Private Sub cbTax2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTax2.CheckedChanged

        If cbTax2.Checked Then
            cbTaxAll2.Enabled = True
            txtTax2.Enabled = True
            Alias2.Enabled = True
        Else
            cbTaxAll2.Enabled = False
            txtTax2.Enabled = False
            Alias2.Enabled = False
        End If

    End Sub
    Private Sub CbSeService_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbSeService.SelectedIndexChanged


    End Sub

    Private Sub cmbSeGroups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeGroups.SelectedIndexChanged
        ' Changing a search filter refreshes the grid right away.
        subGridView()
    End Sub

    Private Sub cmbSeIns_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeIns.SelectedIndexChanged
        subGridView()
    End Sub

    Private Sub txtInsPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInsPrice.TextChanged
        ' Each numeric box is filtered through checkDouble as it is typed, like txtPrice.
        txtInsPrice.Text = checkDouble(txtInsPrice.Text)

    End Sub

    Private Sub txtInsPercent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInsPercent.TextChanged
        txtInsPercent.Text = checkDouble(txtInsPercent.Text)

    End Sub

    Private Sub txtGroPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGroPrice.TextChanged
        txtGroPrice.Text = checkDouble(txtGroPrice.Text)

    End Sub

    Private Sub txtGroPercent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGroPercent.TextChanged
        txtGroPercent.Text = checkDouble(txtGroPercent.Text)

    End Sub

    Private Sub txtTax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTax.TextChanged
        txtTax.Text = checkDouble(txtTax.Text)

    End Sub

    Private Sub txtTax2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTax2.TextChanged
        txtTax2.Text = checkDouble(txtTax2.Text)

    End Sub

    Private Sub Alias1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alias1.TextChanged

        ' checkChars runs on the control first, then the text is uppercased; the reassignment
        ' re-enters the handler, which stops once the text is already uppercase.
        checkChars(Alias1, 0, 4)
        Alias1.Text = UCase(Alias1.Text)

    End Sub

    Private Sub Alias2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alias2.TextChanged

        checkChars(Alias2, 0, 4)
        Alias2.Text = UCase(Alias2.Text)

    End Sub

    Private Sub txtTreatment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTreatment.TextChanged

    End Sub


    Private Sub txtTreatment_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTreatment.Leave
        ' On leaving the box the name is passed through upper, so the saved name uses that form.
        txtTreatment.Text = upper(txtTreatment.Text)

    End Sub


    Private Sub gridTreatment_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub Alias1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alias1.Leave
        Alias1.Text = upper(Alias1.Text)

    End Sub

    Private Sub Alias2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alias2.Leave
        Alias2.Text = upper(Alias2.Text)

    End Sub

    Private Sub cmbIns_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIns.SelectedIndexChanged

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub gridTreatment_CellClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridTreatment.CellClick
        Dim checkAll As Boolean = True
        Try
            ' Grid columns are read by position: 0 id, 1 category id (rowCatId), 2 category name,
            ' 3 code, 4 name, 5 price, 6 item id list. Reordering the grid's columns changes what is
            ' loaded.
            With gridTreatment
                Dim i As Short
                ' The row is taken from the current cell, not from e.RowIndex.
                i = .CurrentCell.RowIndex

                ' The id and category id are kept in the form-level treatmentID and rowCatId.
                treatmentID = CInt(.Rows(i).Cells(0).Value.ToString)

                rowCatId = CInt(.Rows(i).Cells(1).Value.ToString)
                ' Exp_Code is cleared, so a save after this uses the empty code unless a tree node
                ' is clicked again.
                Exp_Code = ""

                txtTreatment.Text = .Rows(i).Cells(4).Value.ToString

                txtPrice.Text = .Rows(i).Cells(5).Value.ToString
                catName.Text = .Rows(i).Cells(2).Value.ToString
                Txtcode.Text = .Rows(i).Cells(3).Value.ToString

                ' The item id list is split on commas, for example "3,7" becomes {"3","7"}.
                Dim TS As Object = Split(.Rows(i).Cells(6).Value, ",")

                ' A first id of 0 checks every item before the listed ones are applied; otherwise
                ' everything is unchecked first. "0" checks all items, and "3,7" leaves only 3 and
                ' 7 checked.
                If TS(0) = 0 Then
                    checkAll = True
                Else
                    checkAll = False
                End If
                Dim u As Object
                For u = 0 To clbSpiciality.Items.Count - 1
                    clbSpiciality.SetItemChecked(u, checkAll)
                Next

                For u = 0 To UBound(TS)
                    ' Each listed id is checked with CheckItem.
                    CheckItem(clbSpiciality, True, TS(u), "")
                Next
            End With
        Catch ex As Exception
        End Try
        ' The price and percent boxes are not loaded from the row here; cbInsPrice is checked when
        ' either box holds something other than blank or "0", which in turn enables or disables
        ' its controls through cbInsPriceSub.
        If (Trim(txtInsPrice.Text) = "" Or Trim(txtInsPrice.Text) = "0") And (Trim(txtInsPercent.Text) = "" Or Trim(txtInsPercent.Text) = "0") Then
            cbInsPrice.Checked = False

        Else
            cbInsPrice.Checked = True
        End If

        If (Trim(txtGroPrice.Text) = "" Or Trim(txtGroPrice.Text) = "0") And (Trim(txtGroPercent.Text) = "" Or Trim(txtGroPercent.Text) = "0") Then
            cbGroups.Checked = False
        Else
            cbGroups.Checked = True
        End If

        ' The tax box is off only when the rate is blank or "0" and the alias is blank; Alias1 is
        ' also set directly here.
        If (Trim(txtTax.Text) = "" Or Trim(txtTax.Text) = "0") And Trim(Alias1.Text) = "" Then
            cbTax.Checked = False
            Alias1.Enabled = False
        Else
            cbTax.Checked = True
            Alias1.Enabled = True
        End If
        If (Trim(txtTax2.Text) = "" Or Trim(txtTax2.Text) = "0") And Trim(Alias2.Text) = "" Then
            cbTax2.Checked = False
            Alias2.Enabled = False
        Else
            cbTax2.Checked = True
            Alias2.Enabled = True
        End If
        ' This is the reverse of the end of cmdSave_Click: Edit and Delete on, Save off.
        cmdEdit.Enabled = True
        cmdDelete.Enabled = True
        FormValidate(Me)
        cmdSave.Enabled = False
    End Sub

    Private Sub gridTreatment_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click


    End Sub

    Private Sub cmdCat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCat.Click
        ' With nodesCount at -1, each ReDim Preserve leaves an empty array, so Fill_TreeView
        ' starts from empty node lists.
        nodesCount = -1
        ' Each click toggles the tree; it is rebuilt every time it is shown.
        If tvExpenses.Visible = False Then
            ReDim Preserve nodesID(nodesCount)
            ReDim Preserve nodesParentID(nodesCount)
            ReDim Preserve nodesText(nodesCount)
            ReDim Preserve nodesCode(nodesCount)
            tvExpenses.Nodes.Clear()

            Fill_TreeView(tvExpenses)

            tvExpenses.BringToFront()
            tvExpenses.Visible = True
            tvExpenses.Focus()

        Else
            tvExpenses.Visible = False
            tvExpenses.Focus()

        End If

    End Sub

    Private Sub tvExpenses_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvExpenses.NodeMouseClick

        catName.Text = e.Node.Text
        ' Exp_Code comes from getAllParentsCode for the clicked node; cmdSave_Click uses it to
        ' look up CatId in menu_category.
        Exp_Code = getAllParentsCode(e.Node)
        errProviderCat.Clear()
        tvExpenses.Visible = False

    End Sub

    Private Sub catName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Txtcode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GrpSearch_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrpSearch.Enter

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Panel1.Visible = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtzone.Text = ""
        Panel1.Visible = True

    End Sub

    Private Sub Button1_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Adds the text from txtzone as a new row in items_menu.
        Sql = "insert into items_menu (items)values(@items)"
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@items", txtzone.Text)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()


        ' The item list is reloaded from items_menu sorted by name, which also drops every check
        ' the user had made.
        clbSpiciality.Items.Clear()

        LoadCombo(clbSpiciality, "items_menu", "select iditems as code,items as name from items_menu order by items", "", 0)

    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Hides Panel1; PictureBox1_Click and Button2_Click show it, and Button2_Click also
        ' empties txtzone.
        Panel1.Visible = False
    End Sub
End Class
