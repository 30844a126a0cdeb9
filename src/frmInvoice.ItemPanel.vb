' Manages the item lines of an invoice held in the TeMP_Treate working table: adding the selected
' menu item, loading a grid line back for editing, and removing all or part of a line's quantity.
' TxtPrice_Leave turns a typed price into a tax-inclusive price, and both LBLAdd_Click and
' GRDT_CellClick call it; TxtPrice_TextChanged keeps TxtTotal equal to price times quantity. After
' each write the handlers call LoadGredT, reset the inputs and replace txtFees with a fresh
' Sum(Amount). The handlers share form-level state: cmd, Dr, Sql, inv_ID, and Temp_ID, the Id of
' the grid row last clicked, which the remove paths use and then reset to 0. Per-item arrays such
' as ATreatId, ATPrice and the tax arrays are indexed by CmbMenu.SelectedIndex.
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

    Private Sub LBLAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBLAdd.Click
        Dim NQty, oQty, ID, oAmount As Integer
        Dim IsNew As Boolean


        ' Runs the tax step first so the price saved below is the tax-inclusive one; its guards
        ' keep a price that has already been taxed from being taxed a second time.
        TxtPrice_Leave(sender, e)

        If CmbMenu.Enabled = False Then Exit Sub
        ' A count of 2 is treated as an empty menu, and index 0 counts as nothing selected, so the
        ' arrays are only read for a real item.
        If CmbMenu.Items.Count = 2 Then
            MsgBox("No Items Found!!!", MsgBoxStyle.Information, Clinic)
            CmbMenu.Focus()
            Exit Sub
        ElseIf CmbMenu.SelectedIndex = 0 Or CmbMenu.SelectedIndex = -1 Then
            MsgBox("Please Select Menu First!!!", MsgBoxStyle.Information, Clinic)
            CmbMenu.Focus()
            Exit Sub
        Else
            State()

            ' An item already in the temporary table has its quantity merged into the existing row
            ' instead of being added again. IsNew = True here means a new row is inserted.
            Sql = "Select * from TeMP_Treate where inv_treatid=" & ATreatId(CmbMenu.SelectedIndex)

            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader

            If Dr.HasRows = False Then
                IsNew = True
            Else
                Dr.Read()

                ID = Dr.Item("id")
                oQty = Dr.Item("inv_qty")
                ' Merges the added quantity into the existing row, for example an old quantity of
                ' 2 plus 3 gives 5, and at a price of 10 the amount becomes 50. CInt rounds to the
                ' nearest whole number, with halves going to the even one, so a fractional total
                ' loses its cents.
                NQty = CInt(oQty + Val(TxtAmount.Text))
                oAmount = CInt(Dr.Item("Amount"))
                oAmount = CInt(NQty * Val(TxtPrice.Text))
                IsNew = False
                inv_ID = Dr.Item("inv_id")
            End If

            ' The shared reader must be closed before cmd runs another command on the same
            ' connection.
            Dr.Close()
            If IsNew Then
                Try

                    ' When cmdEdit is enabled, inv_ID keeps the value it already has; otherwise
                    ' the line is tied to the highest invoice number.
                    If cmdEdit.Enabled = False Then
                        Sql = "Select max(inv_id) from invoices"

                        cmd.CommandText = Sql
                        inv_ID = cmd.ExecuteScalar
                    End If
                Catch ex As InvalidCastException

                    CreateInv()
                    inv_ID = 1
                End Try

                ' Quantity, price and amount are passed as parameters taken straight from the text
                ' boxes, while the two ids are written into the SQL text.
                Sql = "Insert Into TeMP_Treate(inv_id,inv_treatid,inv_qty,inv_price,Amount) " & "values(" & inv_ID & "," & ATreatId(CmbMenu.SelectedIndex) & ",@qty,@price,@amount)"
                cmd.CommandText = Sql
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@qty", TxtAmount.Text)
                cmd.Parameters.AddWithValue("@price", TxtPrice.Text)
                cmd.Parameters.AddWithValue("@amount", TxtTotal.Text)
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
            Else
                Sql = "Update TeMP_Treate set inv_qty=" & NQty & _
                                          ",inv_price=@price,Amount= " & oAmount & _
                                          " where Id=" & ID

                cmd.CommandText = Sql
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@price", TxtPrice.Text)
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
            End If

            If txtFees.Text = "" Then txtFees.Text = "0"
            ' This running total is only temporary, because the sum read from the table below
            ' overwrites it.
            txtFees.Text = Val(txtFees.Text) + Val(TxtTotal.Text)

            LoadGredT()
            TxtAmount.Text = "1"
            TxtPrice.Text = "0"
            TxtTotal.Text = "0"
            CmbMenu.SelectedIndex = 0

            State()
            Sql = "Select Sum(Amount) from TeMP_Treate"
            cmd.CommandText = Sql
            ' The grand total always comes from the table itself, so it stays correct whatever the
            ' step above added.
            txtFees.Text = cmd.ExecuteScalar

        End If
    End Sub



    Private Sub TxtPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPrice.Leave
        ' An empty price counts as 0.
        If TxtPrice.Text = "" Then TxtPrice.Text = "0"
        If TxtPrice.Text = ATPrice(CmbMenu.SelectedIndex) Then Exit Sub
        If lblatprice.Text = TxtPrice.Text Then Exit Sub

        lblainsprice.Text = AInsPrice(CmbMenu.SelectedIndex)
        lblagrpprice.Text = AGrpPrice(CmbMenu.SelectedIndex)
        lblaserviceprice.Text = AServicePrice(CmbMenu.SelectedIndex)
        lblabprice.Text = TxtPrice.Text
        ' Each tax label shows its rate and the amount it adds, rounded to 2 places; for example,
        ' a price of 100 with a 5% rate shows "(5%) 5".
        lblatax1.Text = "(" & ATax1(CmbMenu.SelectedIndex) & "%" & ")" & " " & Math.Round(CDbl(TxtPrice.Text) * (ATax1(CmbMenu.SelectedIndex) / 100), 2)
        lblatax2.Text = "(" & Atax2(CmbMenu.SelectedIndex) & "%" & ")" & " " & Math.Round(CDbl(TxtPrice.Text) * (Atax2(CmbMenu.SelectedIndex) / 100), 2)

        ' VB converts the text to a number before adding, so with taxes of 5% and 10% a price of
        ' 100 becomes 115. Setting the text also fires TextChanged, which recalculates TxtTotal.
        TxtPrice.Text += TxtPrice.Text * (ATax1(CmbMenu.SelectedIndex) + Atax2(CmbMenu.SelectedIndex)) / 100
        lblatprice.Text = TxtPrice.Text

        Label38.Text = UCase(Tax1Txt(CmbMenu.SelectedIndex))
        Label40.Text = UCase(Tax2Txt(CmbMenu.SelectedIndex))

        lblabprice.Text = Math.Round(CDbl(lblabprice.Text), 2)
        ' Each alternative price is grey when it matches the rounded base price and steel blue
        ' when it differs, so that differences stand out.
        If lblaserviceprice.Text = lblabprice.Text Then
            lblaserviceprice.BackColor = Color.Gainsboro
        Else
            lblaserviceprice.BackColor = Color.LightSteelBlue
        End If
        If lblagrpprice.Text = lblabprice.Text Then
            lblagrpprice.BackColor = Color.Gainsboro
        Else
            lblagrpprice.BackColor = Color.LightSteelBlue
        End If
        If lblainsprice.Text = lblabprice.Text Then
            lblainsprice.BackColor = Color.Gainsboro
        Else
            lblainsprice.BackColor = Color.LightSteelBlue
        End If
    End Sub

    Private Sub TxtPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPrice.TextChanged
        ' Val turns an empty or non-numeric entry into 0, so the total becomes 0 rather than
        ' raising an error.
        If TxtAmount.Text = "" Then TxtAmount.Text = "0"
        TxtTotal.Text = Val(TxtPrice.Text) * Val(TxtAmount.Text)
    End Sub

    Private Sub DropTemp()

        State()
        ' Empties Temp_Menu entirely, with no filter.
        cmd.CommandText = "delete from Temp_Menu"
        cmd.ExecuteNonQuery()
    End Sub

    Private Sub LBLQTY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBLQTY.Click
        If CmbMenu.Items.Count = 2 Then
            MsgBox("No Items Found!!!", MsgBoxStyle.Information, Clinic)
            CmbMenu.Focus()
            Exit Sub
        ElseIf Temp_ID = 0 Then
            MsgBox("Please Select Treatment To Remove!!", MsgBoxStyle.Information, Clinic)
            GRDT.Focus()
            Exit Sub
        ElseIf PnlQty.Visible = True Then
            PnlQty.Visible = False
            Exit Sub
        Else
            PnlQty.Visible = True
            TxtQTY.Focus()
        End If


    End Sub

    Private Sub TxtQTY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtQTY.TextChanged
        IsNumber(TxtQTY)
    End Sub
    Private Sub GRDT_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GRDT.CellClick
        With GRDT
            Dim I As Int16
            I = .CurrentCell.RowIndex
            ' Columns used: 7 holds the TeMP_Treate Id, 4 the item name, 5 the quantity, 6 the
            ' stored tax-inclusive price and 8 the line total. Setting CmbMenu.Text moves
            ' SelectedIndex to the matching item, so the tax arrays read below belong to this
            ' line.
            Temp_ID = CInt((.Rows.Item(I).Cells(7).Value.ToString))
            CmbMenu.Text = .Rows.Item(I).Cells(4).Value.ToString

            TxtPrice.Text = .Rows.Item(I).Cells(6).Value.ToString
            TxtAmount.Text = .Rows.Item(I).Cells(5).Value.ToString
            TxtTotal.Text = .Rows.Item(I).Cells(8).Value.ToString

        End With

        ' Removes the taxes from the stored price, for example 115 * 100 / (100 + 5 + 10) = 100.
        ' TxtPrice_Leave then applies them again so the tax labels describe this line.
        Dim BasePrice = (TxtPrice.Text * 100) / (100 + (ATax1(CmbMenu.SelectedIndex) + Atax2(CmbMenu.SelectedIndex)))
        TxtPrice.Text = BasePrice.ToString
        TxtPrice_Leave(sender, e)


    End Sub

    Private Sub LBLRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBLRemove.Click
        If CmbMenu.Enabled = False Then Exit Sub
        If CmbMenu.Items.Count = 2 Then
            MsgBox("No Items Found!!!", MsgBoxStyle.Information, Clinic)
            CmbMenu.Focus()
            Exit Sub
        ElseIf Temp_ID = 0 Then
            MsgBox("Please select Menu to Delete.", MsgBoxStyle.Information, Clinic)
            GRDT.Focus()
            Exit Sub
        Else

            Dim Qty As Integer
            Dim oPrice, Remove As Double


            State()

            Sql = "Select * from Temp_Treate where Id=" & Temp_ID

            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader()

            Dr.Read()
            Qty = Dr("inv_qty")
            oPrice = Dr("inv_price")

            Dr.Close()
            ' A quantity that equals or exceeds the line's quantity means the whole line is
            ' deleted, but only after the user confirms; answering No puts the stored quantity
            ' back in the box.
            If Val(TxtAmount.Text) >= Qty Then
                Dim Result As MsgBoxResult
                If Val(TxtAmount.Text) > Qty Then
                    Result = MsgBox("The Quantity You Requested Is More than the Quantity InUse!, Do You Wante To Remove the Service?!", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic)
                Else
                    Result = MsgBox("The Quantity You Requested Is the Max Quantity !, Do You Wante Remove the Zone?!", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic)

                End If
                If Result = MsgBoxResult.No Then
                    TxtAmount.Text = Qty
                    TxtAmount.Focus()
                    Exit Sub
                Else

                    Remove = Qty * oPrice

                    txtFees.Text = Val(txtFees.Text) - Remove

                    Sql = "Delete from Temp_Treate where Id = " & Temp_ID

                    cmd.CommandText = Sql
                    cmd.ExecuteNonQuery()
                End If

            Else

                ' A partial removal keeps the remaining quantity on the row; for example, 5 at 20
                ' minus 2 leaves quantity 3 and an amount of 60.
                Qty = Qty - Val(TxtAmount.Text)
                Remove = Qty * oPrice

                txtFees.Text = txtFees.Text - Remove.ToString

                Sql = "Update TeMP_Treate set inv_qty=" & Qty & _
                                          ",Amount= " & Remove & _
                                          " where Id=" & Temp_ID

                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()

            End If


            LoadGredT()

            TxtAmount.Text = "1"
            TxtPrice.Text = "0"
            TxtTotal.Text = "0"
            CmbMenu.SelectedIndex = 0
            ' Clearing the selection means any further removal needs a new grid click.
            Temp_ID = 0


            PnlQty.Visible = False
            TxtQTY.Text = ""
            Try
                State()
                Sql = "Select Sum(Amount) from TeMP_Treate"
                cmd.CommandText = Sql
                txtFees.Text = cmd.ExecuteScalar
            Catch ex As Exception
                txtFees.Text = 0
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Removes the quantity typed in the panel box TxtQTY, following the same steps as
    ''' LBLRemove_Click, and hides the panel when it is done.
    ''' </summary>
    Private Sub Label31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label31.Click
        Dim Qty As Integer
        Dim oPrice, remove As Double

        State()

        Sql = "Select * from Temp_Treate where Id=" & Temp_ID
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader

        Dr.Read()
        Qty = Dr("inv_qty")
        oPrice = Dr("inv_price")

        Dr.Close()

        If Val(TxtQTY.Text) >= Qty Then
            Dim Result As MsgBoxResult
            If Val(TxtQTY.Text) > Qty Then
                Result = MsgBox("The Quantity You Requested Is More than the Quantity InUse!, Do You Wante To Remove the Zone?!", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic)
            Else
                Result = MsgBox("The Quantity You Requested Is the Max Quantity !, Do You Wante Remove the Zone?!", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic)

            End If
            If Result = MsgBoxResult.No Then
                TxtQTY.Text = Qty
                TxtQTY.Focus()
                Exit Sub
            Else

                remove = Qty * oPrice

                txtFees.Text = Val(txtFees.Text) - remove

                Sql = "Delete from Temp_Treate where Id=" & Temp_ID

                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            End If

        Else

            Qty = Qty - Val(TxtQTY.Text)
            ' With 5 at 20 and 2 typed in, the fee drops by 40, and the row keeps quantity 3 with
            ' an amount of 60.
            remove = Val(TxtQTY.Text) * oPrice

            txtFees.Text = txtFees.Text - remove.ToString

            Sql = "Update TeMP_Treate set inv_qty=" & Qty & _
                                      ",Amount= " & Qty * oPrice & _
                                      " where Id=" & Temp_ID

            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

        End If


        LoadGredT()

        TxtAmount.Text = "1"
        TxtPrice.Text = "0"
        TxtTotal.Text = "0"
        CmbMenu.SelectedIndex = 0
        Temp_ID = 0

        PnlQty.Visible = False
        TxtQTY.Text = ""
        State()
        Sql = "Select Sum(Amount) from TeMP_Treate"
        cmd.CommandText = Sql
        ' Appending "" turns a NULL sum into an empty string, which Val reads as 0, so an empty
        ' table shows 0 without raising an exception.
        txtFees.Text = Val(cmd.ExecuteScalar & "")

    End Sub

End Class
