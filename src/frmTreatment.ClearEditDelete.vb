' Manages the treatment entry form: clearing it for a new entry, loading a clicked grid row into
' the editors, deleting a record and saving changes to a selected record. The shared field
' treatmentID links these steps. A row click sets it, Delete and Edit act on it, and every clear
' resets it to 0. All database work goes through the shared cmd and Dr objects, and State() is
' called before each batch of commands. Clearing enables Save and disables Edit and Delete, and
' selecting a row does the reverse. After a clear, delete or edit, the setup table decides whether
' the code box is editable and supplies the next generated code.
Partial Public Class frmTreatment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' clearMe2 only moves the order-type list's selection, so the loop below is what actually
    ''' unchecks every order type before the code box is refreshed from setup.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        Dim seq
        Call clearMe2()
        For seq = 0 To clbSpiciality.Items.Count - 1
            clbSpiciality.SetItemChecked(seq, False)
        Next seq
        Dim f_prefix As Object
        Dim f_type As Object
        State()
        cmd.CommandText = "select * from setup"
        Dr = cmd.ExecuteReader
        ' Only the first setup row is used. With no setup rows the form falls back to no file
        ' numbering and an empty prefix.
        Dr.Read()
        If Dr.HasRows = True Then
            f_type = Dr.Item("setup_menu_file_no")
            f_prefix = Dr.Item("setup_menu_file_prefix")
        Else
            f_type = FileNoType.FileNoNone
            f_prefix = ""
        End If
        ' This is a comparison assigned to Enabled, so the code box is editable only in manual
        ' mode and otherwise shows a locked generated value.
        Txtcode.Enabled = f_type = FileNoType.FileNoManual
        Txtcode.Text = Gfn_GenerateFileNo("Treatments", "Code", f_type, f_prefix)
    End Sub
    ''' <summary>
    ''' Puts the form into new-entry state: no selected record, first entry in each combo, empty
    ''' editors, Save on and Edit/Delete off, then a grid refresh. Unlike clearMe it does not call
    ''' Clear(Me), and it also resets Exp_Code, the name, the price and the order combo.
    ''' </summary>
    Private Sub clearMe2()
        ' With treatmentID at 0, Delete exits at once, so a cleared form cannot delete a record.
        treatmentID = 0
        clbSpiciality.SelectedIndex = 0
        cmbSeSpeciality.SelectedIndex = 0
        cmbse.SelectedIndex = 0
        cmbSeGroups.SelectedIndex = 0
        CbSeService.SelectedIndex = 0
        cmbSeIns.SelectedIndex = 0
        catName.Text = Nothing
        ' Edit looks up the category by Exp_Code, so after a clear that lookup runs with an empty
        ' code.
        Exp_Code = ""
        txtTreatment.Text = ""
        txtPrice.Text = ""
        cbTax.Checked = False
        cbTax2.Checked = False
        cbInsPrice.Checked = False
        cbGroups.Checked = False
        cmbIns.SelectedIndex = 0
        rbInsPrice.Checked = False
        rbInsPercent.Checked = False
        txtInsPrice.Text = ""
        txtInsPercent.Text = ""
        cbInsAll.Checked = False
        cmbGroups.SelectedIndex = 0
        rbGroPrice.Checked = False
        rbGroPercent.Checked = False
        txtGroPrice.Text = ""
        txtGroPercent.Text = ""
        cbGroupsAll.Checked = False
        txtTax.Text = ""
        txtTax2.Text = ""
        cbGroupsAll.Checked = False
        cbTaxAll2.Checked = False
        cbTaxAll.Checked = False
        txtInsPrice.Text = ""
        Alias1.Text = ""
        Alias2.Text = ""
        cmorder.SelectedIndex = 0
        Err.Clear()
        iPut = False
        txtTreatment.ReadOnly = False
        clbSpiciality.Enabled = True
        Label8.Visible = False
        Label7.Visible = True
        cmdSave.Enabled = True
        ' Edit and Delete are switched off after FormValidate, so they stay disabled whatever it
        ' sets.
        FormValidate(Me)
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
        ' Nothing in these methods re-enables these group boxes, so they stay disabled when access
        ' is missing.
        If Access_Insurance = False Then GroupBox3.Enabled = False
        If Access_Providers = False Then GroupBox4.Enabled = False
        subGridView()
    End Sub
    ''' <summary>
    ''' Same reset as clearMe2, but it first calls Clear(Me) and refreshes the grid before the
    ''' button states are set.
    ''' </summary>
    Private Sub clearMe()
        Clear(Me)
        treatmentID = 0
        clbSpiciality.SelectedIndex = 0
        cmbSeSpeciality.SelectedIndex = 0
        cmbse.SelectedIndex = 0
        cmbSeGroups.SelectedIndex = 0
        CbSeService.SelectedIndex = 0
        cmbSeIns.SelectedIndex = 0
        catName.Text = Nothing
        cbTax.Checked = False
        cbTax2.Checked = False
        cbInsPrice.Checked = False
        cbGroups.Checked = False
        cmbIns.SelectedIndex = 0
        rbInsPrice.Checked = False
        rbInsPercent.Checked = False
        txtInsPrice.Text = ""
        txtInsPercent.Text = ""
        cbInsAll.Checked = False
        cmbGroups.SelectedIndex = 0
        rbGroPrice.Checked = False
        rbGroPercent.Checked = False
        txtGroPrice.Text = ""
        txtGroPercent.Text = ""
        cbGroupsAll.Checked = False
        txtTax.Text = ""
        txtTax2.Text = ""
        cbGroupsAll.Checked = False
        cbTaxAll2.Checked = False
        cbTaxAll.Checked = False
        txtInsPrice.Text = ""
        Alias1.Text = ""
        Alias2.Text = ""
        subGridView()
        Err.Clear()
        iPut = False
        txtTreatment.ReadOnly = False
        clbSpiciality.Enabled = True
        Label8.Visible = False
        Label7.Visible = True
        cmdSave.Enabled = True
        FormValidate(Me)
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
        If Access_Insurance = False Then GroupBox3.Enabled = False
        If Access_Providers = False Then GroupBox4.Enabled = False
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Copies the current grid row into the editors by fixed column position: 0 id, 1 name, 2
    ''' price, 7–9 insurance, 10 insurance-all flag, 11–13 group, 14 group-all flag, 15 tax, 16
    ''' tax-all flag, 17 order types, 18 second-tax-all flag, 21–22 aliases. Any exception inside
    ''' the Try is swallowed, so a bad cell leaves later fields unset, but the checkbox logic after
    ''' the Try still runs.
    ''' </summary>
    Private Sub gridTreatment_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim bln As Boolean = True
        Dim seq As Integer
        Dim p As Integer
        Dim dis As Integer
        Dim cTax As Integer
        Dim cTax2 As Integer
        Try
            With gridTreatment
                Dim vRowIdx As Short = .CurrentCell.RowIndex
                treatmentID = (.Rows(vRowIdx).Cells(0).Value.ToString)
                txtTreatment.Text = (.Rows(vRowIdx).Cells(1).Value.ToString)
                txtPrice.Text = (.Rows(vRowIdx).Cells(2).Value).ToString
                Dim spiciality_data As Object
                ' Column 17 holds a comma-separated list of order-type ids.
                spiciality_data = Split(.Rows(vRowIdx).Cells(17).Value, ",")
                ' A leading 0 first checks every order type. Otherwise all are unchecked and only
                ' the listed ids are checked, so "2,5" checks exactly the items whose data is 2
                ' and 5.
                If spiciality_data(0) = 0 Then bln = True Else bln = False

                For seq = 0 To clbSpiciality.Items.Count - 1
                    clbSpiciality.SetItemChecked(seq, bln)
                Next seq
                For seq = 0 To UBound(spiciality_data)
                    CheckItem(clbSpiciality, True, spiciality_data(seq), "")
                Next
                ' A DBNull insurance id is read as 0 before the combo is matched.
                SelectCombo(cmbIns, Val(IIf(IsDBNull(.Rows(vRowIdx).Cells(7).Value), 0, .Rows(vRowIdx).Cells(7).Value)), "")
                txtInsPrice.Text = .Rows(vRowIdx).Cells(8).Value.ToString
                txtInsPercent.Text = .Rows(vRowIdx).Cells(9).Value.ToString
                SelectCombo(cmbGroups, Val(IIf(IsDBNull(.Rows(vRowIdx).Cells(11).Value), 0, .Rows(vRowIdx).Cells(11).Value)), "")
                txtGroPrice.Text = .Rows(vRowIdx).Cells(12).Value.ToString
                txtGroPercent.Text = .Rows(vRowIdx).Cells(13).Value.ToString
                txtTax.Text = .Rows(vRowIdx).Cells(15).Value.ToString
                txtTax2.Text = .Rows(vRowIdx).Cells(17).Value.ToString
                Alias1.Text = .Rows(vRowIdx).Cells(21).Value.ToString
                Alias2.Text = .Rows(vRowIdx).Cells(22).Value.ToString
                ' Each "all" flag is checked only when the cell's value is 1. Empty or other
                ' values give Val 0 or something else and leave it unchecked.
                dis = Val(.Rows(vRowIdx).Cells(10).Value.ToString)
                If dis = 1 Then
                    cbInsAll.Checked = True
                Else
                    cbInsAll.Checked = False
                End If
                p = Val(.Rows(vRowIdx).Cells(14).Value.ToString)
                If p = 1 Then
                    cbGroupsAll.Checked = True
                Else
                    cbGroupsAll.Checked = False
                End If
                cTax = Val(.Rows(vRowIdx).Cells(16).Value.ToString)
                If cTax = 1 Then
                    cbTaxAll.Checked = True
                Else
                    cbTaxAll.Checked = False
                End If
                cTax2 = Val(.Rows(vRowIdx).Cells(18).Value.ToString)
                If cTax2 = 1 Then
                    cbTaxAll2.Checked = True
                Else
                    cbTaxAll2.Checked = False
                End If
                ' Four blocks decide the radio buttons, and the percent checks run last, so they
                ' win. For price 10 and percent 0, Price is chosen. For price 0 and percent 5,
                ' Percent is chosen. When both are non-zero Percent wins, and when both are zero
                ' Price is chosen.
                If Val(txtGroPrice.Text) <> 0 Then
                    rbGroPrice.Checked = True
                Else
                    rbGroPercent.Checked = True
                End If
                If Val(txtInsPrice.Text) <> 0 Then
                    rbInsPrice.Checked = True
                Else
                    rbInsPercent.Checked = True
                End If
                If Val(txtGroPercent.Text) <> 0 Then
                    rbGroPercent.Checked = True
                Else
                    rbGroPrice.Checked = True
                End If
                If Val(txtInsPercent.Text) <> 0 Then
                    rbInsPercent.Checked = True
                Else
                    rbInsPrice.Checked = True
                End If
            End With
        Catch ex As Exception
        End Try

        ' Insurance pricing counts as on when either the price or the percent text is not blank
        ' and not exactly "0". This is a text test, so "0.00" counts as set.
        If (Trim(txtInsPrice.Text) = "" Or Trim(txtInsPrice.Text) = "0") And (Trim(txtInsPercent.Text) = "" Or Trim(txtInsPercent.Text) = "0") Then cbInsPrice.Checked = False Else cbInsPrice.Checked = True
        If (Trim(txtGroPrice.Text) = "" Or Trim(txtGroPrice.Text) = "0") And (Trim(txtGroPercent.Text) = "" Or Trim(txtGroPercent.Text) = "0") Then cbGroups.Checked = False Else cbGroups.Checked = True
        ' The tax checkbox and its alias box are turned on when either the tax rate or the alias
        ' has content, so an alias alone is enough to keep them on.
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
        ' Save is disabled after FormValidate, so a loaded row can only be changed through Edit or
        ' Delete.
        cmdEdit.Enabled = True
        cmdDelete.Enabled = True
        FormValidate(Me)
        cmdSave.Enabled = False
    End Sub
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        subGridView()
    End Sub
    Private Sub cmbSeSpeciality_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeSpeciality.SelectedIndexChanged

    End Sub
    Private Sub txtSearchTret_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        subGridView()

    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' Nothing is deleted unless a grid row has set treatmentID.
        If treatmentID = 0 Then
            Exit Sub
        End If
        If MsgBox(msgDeleteCo, MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.Yes Then
            Dim linkedInvoiceIds As ArrayList = New ArrayList
            State()

            ' Gathers every invoice with an item line for this treatment before anything is
            ' deleted.
            Sql = "Select inv_id from inv_treatments where inv_treatid = " & treatmentID
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader()
            If Dr.HasRows Then
                While Dr.Read
                    linkedInvoiceIds.Add(Dr.Item("inv_id"))
                End While
            End If
            ' The reader is closed before the same command runs the deletes below. OleDb allows
            ' only one open reader per Jet connection.
            Dr.Close()
            ' A second confirmation is shown only when linked invoices exist. Answering No here
            ' leaves every table untouched.
            If linkedInvoiceIds.Count <> 0 Then
                If MsgBox("This Service is linked whith Invoice, Do you like to continue deleting?!", MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            Dim o_id As Integer = 0
            ' Every invoice that references this item is removed whole, with all of its payments,
            ' amounts and item lines, not only this item's share. Each invoice's payment, amount and
            ' item rows go before the invoice row itself.
            For Each o_id In linkedInvoiceIds
                Sql = "delete from inv_payments where inv_id=" & o_id
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()

                Sql = "delete from inv_amounts where inv_id=" & o_id
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()

                ' Parameters are cleared before and after this statement so its value cannot carry
                ' over into the text-built statements that follow.
                cmd.CommandText = "delete from inv_treatments where inv_id=?"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@inv_id", o_id)
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()

                Sql = "delete from Invoices where inv_id=" & o_id
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            Next

            ' Removes any item lines for this treatment that are still left once the linked
            ' invoices are gone.
            State()
            Sql = "delete from inv_treatments where inv_treatid=" & treatmentID
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            State()
            ' The treatment row is removed first, then its order-type links in Treate_spec.
            Sql = "delete from Treatments where treatId=" & treatmentID
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            Sql = "delete from Treate_spec where treate_Id=" & treatmentID
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            MsgBox("Data Was Deleted Successfuly", MsgBoxStyle.OkOnly, msgTitle)
            ' After a successful delete the form is cleared, the grid refreshed and all order
            ' types unchecked.
            clearMe2()
            subGridView()
            Dim seq
            For seq = 0 To clbSpiciality.Items.Count - 1
                clbSpiciality.SetItemChecked(seq, False)
            Next seq
        Else : Exit Sub
        End If
        ' Reached only on the Yes path, because answering No exits earlier.
        clearMe2()


        ' The service search combo is refilled so the deleted treatment drops out, with "Select-"
        ' as the 0 entry.
        CbSeService.Items.Clear()
        LoadCombo(CbSeService, "Treatments", "select treatid as code,treat_name as name from Treatments order by treat_name", "Select-", 0)
        Dim f_prefix As Object
        Dim f_type As Object
        ' The same setup-driven code refresh as the Clear button.
        State()
        cmd.CommandText = "select * from setup"
        Dr = cmd.ExecuteReader
        Dr.Read()
        If Dr.HasRows = True Then
            f_type = Dr.Item("setup_menu_file_no")
            f_prefix = Dr.Item("setup_menu_file_prefix")
        Else
            f_type = FileNoType.FileNoNone
            f_prefix = ""
        End If
        Txtcode.Enabled = f_type = FileNoType.FileNoManual
        Txtcode.Text = Gfn_GenerateFileNo("Treatments", "Code", f_type, f_prefix)

    End Sub


    ''' <summary>
    ''' Saves the loaded record: it rewrites its order-type links and then updates the treatment row
    ''' by treatmentID. catId starts from rowCatId and is replaced only when a category matches
    ''' Exp_Code.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Dim orderTypeIds As String
        Dim catId As Object = rowCatId
        Dim Seq
        ' Form validation must pass first. Without menu access the method only offers an upgrade
        ' page and exits, whatever the answer.
        If TextValidation(Me) = False Then Exit Sub
        Dim ex As Exception
        If Access_Menu = False Then
            If MsgBox("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                Try
                    Process.Start("http://www.softwarevendor.example/restaurant/upgrade.asp")
                Catch ex
                    MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try
            End If : Exit Sub
        End If
        orderTypeIds = ""

        If clbSpiciality.CheckedItems.Count = 0 Then
            orderTypeIds = ""
        Else
            ' This builds a comma-terminated list of the checked order types' item data, e.g.
            ' "2,5,".
            For Seq = 0 To clbSpiciality.CheckedItems.Count - 1
                orderTypeIds = orderTypeIds & GetItemData(clbSpiciality, clbSpiciality.Items.IndexOf(clbSpiciality.CheckedItems(Seq))) & ","
            Next
        End If
        State()
        ' When no category matches, catId keeps rowCatId. The reader is closed only in the
        ' matching branch.
        Sql = "Select CatId from menu_category where Exp_Code = @exp_code"
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@exp_code", Exp_Code)
        Dr = cmd.ExecuteReader
        cmd.Parameters.Clear()
        If Dr.HasRows Then
            Dr.Read()
            catId = CInt(Dr.Item("CatId"))
            Dr.Close()
        End If


        State()
        Sql = "Select CatId from menu_category where Exp_Code = @exp_code"
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@exp_code", Exp_Code)
        Dr = cmd.ExecuteReader
        cmd.Parameters.Clear()
        If Dr.HasRows Then
            Dr.Read()
            catId = CInt(Dr.Item("CatId"))
            Dr.Close()
        End If

        State()
        Sql = ""
        ' Links are replaced wholesale: all existing rows for this treatment are deleted and one
        ' row is inserted per checked order type.
        Sql = "delete from Treate_Spec where Treate_Id= " & treatmentID
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()
        CbSeService.Items.Clear()
        State()
        For Seq = 0 To clbSpiciality.CheckedItems.Count - 1
            ' treatmentID goes in as quoted text, while the order-type id is inserted unquoted.
            Sql = "Insert into Treate_Spec(Treate_Id,Spec_Id) values('" & treatmentID & "'," & _
                GetItemData(clbSpiciality, clbSpiciality.Items.IndexOf(clbSpiciality.CheckedItems(Seq))) & " )"
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
        Next
        ' catId and treatmentID are concatenated into the text. The other values are parameters,
        ' which OleDb binds by position, so the AddWithValue order must match their order in the
        ' statement.
        Sql = "update Treatments set treat_name=@treat_name,Code=@code,Category=" & catId & ",treat_price=@treat_price" & _
                ",T_S_Id=@t_s_id" & " " & " where treatId=" & treatmentID
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@treat_name", Trim(txtTreatment.Text))
        cmd.Parameters.AddWithValue("@code", Txtcode.Text)
        cmd.Parameters.AddWithValue("@treat_price", Trim(txtPrice.Text))
        ' The trailing comma is dropped and a space appended, so "2,5," is stored as "2,5 " and no
        ' order types as " ". Math.Max keeps the length at 0 for an empty list.
        cmd.Parameters.AddWithValue("@t_s_id", Mid(orderTypeIds, 1, Math.Max(orderTypeIds.Length - 1, 0)) & " ")
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        ' Refills the service search combo so a renamed treatment shows its new name, with
        ' "-Select-" as the 0 entry.
        LoadCombo(CbSeService, "Treatments", "select treatid as code,treat_name as name from Treatments order by treat_name", "-Select-", 0)
        MsgBox(msgEdited, MsgBoxStyle.Information, msgTitle)

        Dim f_prefix As Object
        Dim f_type As Object
        ' After saving, the form returns to new-entry state with all order types unchecked and a
        ' fresh code from setup.
        subGridView()
        clearMe2()
        For Seq = 0 To clbSpiciality.Items.Count - 1
            clbSpiciality.SetItemChecked(Seq, False)
        Next

        State()
        cmd.CommandText = "select * from setup"
        Dr = cmd.ExecuteReader
        Dr.Read()
        If Dr.HasRows = True Then
            f_type = Dr.Item("setup_menu_file_no")
            f_prefix = Dr.Item("setup_menu_file_prefix")
        Else
            f_type = FileNoType.FileNoNone
            f_prefix = ""
        End If
        Txtcode.Enabled = f_type = FileNoType.FileNoManual
        Txtcode.Text = Gfn_GenerateFileNo("Treatments", "Code", f_type, f_prefix)

    End Sub

End Class
