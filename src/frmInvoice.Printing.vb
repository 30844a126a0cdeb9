' Prints invoice-related reports and manages the payment side panel for the invoice form. Most
' handlers set the shared report globals Gd_Report and Gs_SelectionFormula and open frmReport.
' When a logo file is configured, the single-invoice print instead builds a Crystal report object
' and hands it to frmphotoreport. Handlers call ReportState and State before using the shared cmd
' and Dr, which are reused across queries on one connection. The balance panel lists payments for
' every invoice of the current customer, and cmdAdd inserts a new payment mode and reloads its
' combo.
Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks the grouped invoice report from the group-by combo's index (0 is the plain list, 1 to
    ''' 4 are the groupings noted below) after clearing the selection formula. Any other index, such
    ''' as -1 with nothing selected, opens no report but still restores the cursor.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Me.Cursor = Cursors.WaitCursor
        ReportState()
        Gs_SelectionFormula = vbNullString
        If cmbsegroupby.SelectedIndex = 0 Then
            Gd_Report = ReportsType.Invoices
            frmReport.Show()
        ElseIf cmbsegroupby.SelectedIndex = 1 Then  'By Zone Type
            Gd_Report = ReportsType.Invoices_ZoneType
            frmReport.Show()
        ElseIf cmbsegroupby.SelectedIndex = 2 Then  'By Zone
            Gd_Report = ReportsType.Invoices_Zone
            frmReport.Show()
        ElseIf cmbsegroupby.SelectedIndex = 3 Then  'By Menu Category
            Gd_Report = ReportsType.Invoices_MCategory
            frmReport.Show()
        ElseIf cmbsegroupby.SelectedIndex = 4 Then  'By Menu Item
            Gd_Report = ReportsType.Invoices_MItem
            frmReport.Show()
        End If
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Prints the current invoice, receipt or quotation, choosing the report by the button's
    ''' caption. The view is first rebuilt for the single inv_ID. The logo path stored in Setup then
    ''' decides between the plain frmReport path and a Crystal report object that receives the logo
    ''' through a subreport data set.
    ''' </summary>
    Private Sub cmdPrintInvo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintInvo.Click
        ReportState()
        Dim tbl As CrystalDecisions.CrystalReports.Engine.Table
        Dim loginfo As CrystalDecisions.Shared.TableLogOnInfo
        Dim tbls As CrystalDecisions.CrystalReports.Engine.Tables


        ' Dropping a view that does not exist yet throws, and the empty Catch lets the first run
        ' go on to Create View.
        Try
            State()
            Sql = "Drop View Invoive_View"
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        ' The WHERE clause bakes inv_ID into the view, so it holds only the rows of the invoice
        ' being printed. It joins line items, customer, both employees (inv_doctorid, and
        ' inv_madeby through the EMPLOYEES_1 alias), order type, treatment names and country.
        ' Because the join on items_menu is INNER, the invoice drops out of the view if its
        ' Inv_Order_Type has no matching iditems row.
        Sql = "Create View Invoive_View as SELECT Invoices.inv_id, Invoices.inv_date, Invoices.inv_discount, Invoices.inv_notes, Invoices.Inv_Inv, Invoices.Inv_Balance, Invoices.Inv_Delivery, Invoices.Inv_Service, EMPLOYEES.emp_firstname, EMPLOYEES.emp_lastname, Treatments.treat_name, Treatments.Code, inv_treatments.inv_qty, inv_treatments.inv_price, EMPLOYEES_1.emp_firstname, EMPLOYEES_1.emp_lastname, PATIENT_NATIONALITY.location, CustomerFile.PersonCompany, CustomerFile.Customer_Name, CustomerFile.Address, CustomerFile.Mobile, CustomerFile.Company_Name, CustomerFile.Area, CustomerFile.Sec, CustomerFile.House, CustomerFile.Floor, CustomerFile.Apt, CustomerFile.File, items_menu.items, CustomerFile.Zip, CustomerFile.State, CustomerFile.City, Invoices.inv_number FROM (((((((Invoices LEFT JOIN inv_treatments ON Invoices.inv_id = inv_treatments.inv_id) LEFT JOIN CustomerFile ON Invoices.inv_patientid = CustomerFile.ID) LEFT JOIN EMPLOYEES ON Invoices.inv_doctorid = EMPLOYEES.empId) LEFT JOIN EMPLOYEES AS EMPLOYEES_1 ON Invoices.inv_madeby = EMPLOYEES_1.empId) INNER JOIN items_menu ON Invoices.Inv_Order_Type = items_menu.iditems) LEFT JOIN Treatments ON inv_treatments.inv_treatid = Treatments.treatId) LEFT JOIN PATIENT_NATIONALITY ON CustomerFile.Country = PATIENT_NATIONALITY.locationId) LEFT JOIN DESIGNATIONS ON EMPLOYEES.emp_designation = DESIGNATIONS.desigId Where Invoices.inv_id = " & inv_ID
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()

        Me.Cursor = Cursors.WaitCursor
        ReportState()

        ' Each Select case below overwrites this value before its report is opened.
        Gs_SelectionFormula = "'"
        State()

        ' The shared cmd runs on one connection, and an OleDb connection to Jet allows only one open
        ' reader, so any earlier reader must be closed before this one.
        If Not Dr.IsClosed Then Dr.Close()
        Sql = "select Setup.setup_logo from Setup"
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        Dim address As String = ""
        ' If Setup returns several rows, only the last row's value is kept. The stored default
        ' relative logo path is made absolute by prefixing the application base directory, and any
        ' other value is used as stored.
        Do While Dr.Read
            address = Dr(0).ToString
            If address = "Images\GaldeRix Logo small.jpg" Then
                address = AppDomain.CurrentDomain.BaseDirectory & address
            End If
        Loop
        ' A value of "0", or an empty result (which includes having no Setup row), means no logo.
        ' The report then opens through frmReport with a formula on the current invoice; for
        ' example, inv_ID 17 gives {invoices.inv_ID}=17. Receipt uses the same report type as
        ' invoice.
        If address = "0" Or address = "" Then
            Select Case cmdPrintInvo.Text
                Case "Print Invoice"
                    Gs_SelectionFormula = "{invoices.inv_ID}=" & inv_ID
                    Gd_Report = ReportsType.INVOICE_BRITISH_logo
                    frmReport.Show()
                Case "Print Receipt"
                    Gs_SelectionFormula = "{invoices.inv_ID}=" & inv_ID
                    Gd_Report = ReportsType.INVOICE_BRITISH_logo
                    frmReport.Show()

                Case "Print Qoutation"
                    Gs_SelectionFormula = "{invoices.inv_ID}=" & inv_ID
                    Gd_Report = ReportsType.Qoutation_BRITISH_logo
                    frmReport.Show()
            End Select
        Else
            ' Any exception in this block, whether from opening the logo file or from setting up
            ' the report, falls to the Catch, which warns and opens the no-logo reports instead.
            Try
                Dim mstream As System.IO.FileStream
                mstream = New System.IO.FileStream(address, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                Dim breader As New System.IO.BinaryReader(mstream)
                Dim myDataArray() As Byte
                ' The Long file length is narrowed to the Integer that ReadBytes takes. The whole
                ' file lands in one byte array, which becomes the single cell of a one-row table.
                myDataArray = breader.ReadBytes(mstream.Length)
                Dim zDt As New DataTable
                zDt.TableName = "phototo"
                ' The column is typed Byte[], so the cell holds the raw image bytes rather than a
                ' path.
                zDt.Columns.Add("pho", System.Type.GetType("System.Byte[]"))
                Dim zRw As DataRow = zDt.NewRow
                zRw(0) = myDataArray
                zDt.Rows.Add(zRw)

                breader = Nothing
                mstream.Close()
                mstream = Nothing

                ' for crystal
                Dim zDs As New DataSet
                zDs.Tables.Add(zDt)
                ' Writes the data set's schema (table phototo, byte column pho) to
                ' Database\DSphoto.xsd under the application directory, and does so on every logo
                ' print.
                zDs.WriteXmlSchema(AppDomain.CurrentDomain.BaseDirectory + "\Database\DSphoto.xsd")

                Select Case cmdPrintInvo.Text
                    Case "Print Invoice"
                        ' The logo data set feeds only the subreport named crpttest.rpt. The main
                        ' report's tables are reached through the logon info and Location set
                        ' below.
                        Dim objrpt As New CRT_INVOICE_BRITISH
                        objrpt.OpenSubreport("crpttest.rpt").SetDataSource(zDs)

                        ' A ConnectionInfo with only DatabaseName set is applied to every
                        ' main-report table. In the invoice case that name is appPath, while the
                        ' receipt and quotation cases use DataPath.
                        Dim Conn As New CrystalDecisions.Shared.ConnectionInfo
                        loginfo = New CrystalDecisions.Shared.TableLogOnInfo
                        With Conn
                            .DatabaseName = appPath
                        End With
                        tbls = objrpt.Database.Tables
                        For Each tbl In tbls
                            loginfo = tbl.LogOnInfo
                            loginfo.ConnectionInfo = Conn
                            tbl.ApplyLogOnInfo(loginfo)

                        Next
                        With objrpt
                            ' objTable and Z are not declared in this method. Each main-report
                            ' table's Location is set to appPath whatever DatabaseName was applied
                            ' above.
                            For Each objTable In .Database.Tables
                                objTable.Location = appPath
                            Next

                            ' OpenSubreport is called again for each table of the ctr_payment
                            ' subreport. If that subreport cannot be opened, the exception is
                            ' swallowed and the main report still goes to the viewer.
                            Try
                                For Z = 0 To objrpt.OpenSubreport("ctr_payment").Database.Tables.Count - 1
                                    objrpt.OpenSubreport("ctr_payment").Database.Tables.Item(Z).Location = appPath
                                Next
                            Catch ex As Exception
                            End Try
                        End With
                        Gs_SelectionFormula = ""
                        Me.Cursor = Cursors.WaitCursor
                        ' The selection formula is cleared, and the current invoice reaches the
                        ' report through the Pm-INVOICES.inv_id parameter instead.
                        objrpt.SetParameterValue("Pm-INVOICES.inv_id", inv_ID)
                        ' The report object goes straight to frmphotoreport's viewer, bypassing
                        ' Gd_Report and frmReport. The form is shown once, after the Select.
                        frmphotoreport.CrystalReportViewer1.ReportSource = objrpt
                        frmphotoreport.Text = "Invoice Report"
                    Case "Print Receipt"
                        ' Builds the same report class as the invoice case; only the connection's
                        ' DatabaseName and the viewer caption differ.
                        Dim objrpt As New CRT_INVOICE_BRITISH
                        objrpt.OpenSubreport("crpttest.rpt").SetDataSource(zDs)

                        Dim Conn As New CrystalDecisions.Shared.ConnectionInfo
                        loginfo = New CrystalDecisions.Shared.TableLogOnInfo
                        With Conn
                            .DatabaseName = DataPath
                        End With
                        tbls = objrpt.Database.Tables
                        For Each tbl In tbls
                            loginfo = tbl.LogOnInfo
                            loginfo.ConnectionInfo = Conn
                            tbl.ApplyLogOnInfo(loginfo)

                        Next
                        With objrpt
                            For Each objTable In .Database.Tables
                                objTable.Location = appPath
                            Next

                            Try
                                For Z = 0 To objrpt.OpenSubreport("ctr_payment").Database.Tables.Count - 1
                                    objrpt.OpenSubreport("ctr_payment").Database.Tables.Item(Z).Location = appPath
                                Next
                            Catch ex As Exception
                            End Try
                        End With
                        Gs_SelectionFormula = ""
                        Me.Cursor = Cursors.WaitCursor
                        objrpt.SetParameterValue("Pm-INVOICES.inv_id", inv_ID)
                        frmphotoreport.CrystalReportViewer1.ReportSource = objrpt
                        frmphotoreport.Text = "Reciept Report"

                    Case "Print Qoutation"
                        ' Uses its own quotation report class but repeats the same subreport,
                        ' logon, relocation and parameter steps.
                        Dim objrpt As New CRT_Qoutation_BRITISH
                        objrpt.OpenSubreport("crpttest.rpt").SetDataSource(zDs)

                        Dim Conn As New CrystalDecisions.Shared.ConnectionInfo
                        loginfo = New CrystalDecisions.Shared.TableLogOnInfo
                        With Conn
                            .DatabaseName = DataPath
                        End With
                        tbls = objrpt.Database.Tables
                        For Each tbl In tbls
                            loginfo = tbl.LogOnInfo
                            loginfo.ConnectionInfo = Conn
                            tbl.ApplyLogOnInfo(loginfo)

                        Next
                        With objrpt
                            For Each objTable In .Database.Tables
                                objTable.Location = appPath
                            Next

                            Try
                                For Z = 0 To objrpt.OpenSubreport("ctr_payment").Database.Tables.Count - 1
                                    objrpt.OpenSubreport("ctr_payment").Database.Tables.Item(Z).Location = appPath
                                Next
                            Catch ex As Exception
                            End Try
                        End With
                        Gs_SelectionFormula = ""
                        Me.Cursor = Cursors.WaitCursor
                        objrpt.SetParameterValue("Pm-INVOICES.inv_id", inv_ID)
                        frmphotoreport.CrystalReportViewer1.ReportSource = objrpt
                        frmphotoreport.Text = "Quatation Report"

                End Select

                frmphotoreport.Show()
            Catch ex As Exception
                ' Clinic supplies the message box title. The fallback repeats the no-logo branch,
                ' so a bad logo path still prints the report, just without the image.
                MsgBox("Logo not found in the path!", MsgBoxStyle.Critical, Clinic)
                Select Case cmdPrintInvo.Text
                    Case "Print Invoice"
                        Gs_SelectionFormula = "{invoices.inv_ID}=" & inv_ID
                        Gd_Report = ReportsType.INVOICE_BRITISH_logo
                        frmReport.Show()
                    Case "Print Receipt"
                        Gs_SelectionFormula = "{invoices.inv_ID}=" & inv_ID
                        Gd_Report = ReportsType.INVOICE_BRITISH_logo
                        frmReport.Show()

                    Case "Print Qoutation"
                        Gs_SelectionFormula = "{invoices.inv_ID}=" & inv_ID
                        Gd_Report = ReportsType.Qoutation_BRITISH_logo
                        frmReport.Show()
                End Select
            End Try
            Me.Cursor = Cursors.Default
        End If

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Prints the balance report. When cmdEdit is enabled, the report is narrowed to the document
    ''' type chosen in cmbScrType, with Mods.Invoice, Mods.Quotation and Mods.Receipt mapping
    ''' inv_inv to 0, 1 and 2.
    ''' </summary>
    Private Sub cmdPriBala_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPriBala.Click
        Me.Cursor = Cursors.WaitCursor

        ReportState()

        Gs_SelectionFormula = ""
        Dim Formula As String = ""
        If cmdEdit.Enabled = True Then
            Select Case cmbScrType.SelectedIndex
                Case Mods.Invoice
                    Formula = Formula & " and {invoices.inv_inv}=0"
                Case Mods.Quotation
                    Formula = Formula & " and {invoices.inv_inv}=1"
                Case Mods.Receipt
                    Formula = Formula & " and {invoices.inv_inv}=2"
            End Select
        End If
        ' Each clause is built with a leading " and ", and Substring(5) strips those five
        ' characters, so " and {invoices.inv_inv}=1" becomes "{invoices.inv_inv}=1". If no clause
        ' was added, the selection formula stays empty.
        If Formula <> "" Then Gs_SelectionFormula = Formula.Substring(5)
        Gd_Report = ReportsType.PBalance
        frmReport.Show()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Toggles the payment panel: a call while it is visible hides it, otherwise the panel is
    ''' placed and filled with the payments for every invoice of CustomerID. The method does nothing
    ''' while CustomerID is 0.
    ''' </summary>
    Private Sub ShowBalance()
        If CustomerID = 0 Then Exit Sub
        If PnlPay.Visible Then
            PnlPay.Visible = False
        Else
            ' The panel is placed 28 pixels right of GroupBox2's left edge, level with its top.
            PnlPay.Location = New System.Drawing.Point(GroupBox2.Location.X + 28, GroupBox2.Location.Y)
            PnlPay.Visible = True
            State()
            Sql = "Select * from Invoices where inv_patientid=" & CustomerID
            cmd.CommandText = Sql
            ' The invoice ids are read in full and the reader is closed before the next query,
            ' because cmd and Dr are reused.
            Dr = cmd.ExecuteReader
            Dim InvoiceIds As New ArrayList
            While Dr.Read
                InvoiceIds.Add(Dr("inv_id"))
            End While
            Dr.Close()
            Dim myValue As String = "("
            ' Builds an IN list; ids 3, 8 and 12 give "(3,8," and so on, which becomes "(3,8,12)"
            ' once the trailing comma is cut and the bracket is closed.
            For i = 0 To InvoiceIds.Count - 1
                myValue = myValue & InvoiceIds.Item(i) & ","
            Next
            If myValue.EndsWith(",") Then myValue = myValue.Substring(0, myValue.Length - 1)
            myValue = myValue & ")"
            ' An empty IN () is a Jet SQL syntax error, so "(0)" keeps the query valid when the
            ' customer has no invoices.
            If myValue = "()" Then myValue = "(0)"
            Sql = "SELECT * from inv_payments where inv_id in " & myValue
            cmd.CommandText = Sql
            ad.SelectCommand = cmd
            ' The rows load into the Paid table of the shared data set ds, which the grid then
            ' binds to.
            ad.Fill(ds, "Paid")
            GrdPay.DataSource = ds.Tables("Paid")
            GrdPay.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            ' Columns are set by position, so this relies on the column order of inv_payments.
            ' Only columns 2 to 4 (date, notes, customer paid) stay visible, and the date uses the
            ' long date format "D".
            With GrdPay
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).HeaderText = "Date"
                .Columns(2).DefaultCellStyle.Format = "D"
                .Columns(3).HeaderText = "Notes"
                .Columns(4).HeaderText = "Customer Paid"
                .Columns(5).HeaderText = "Ins Paid"
                .Columns(5).Visible = False
                .Columns(6).Visible = False
                .Columns(7).Visible = False
                .Columns(8).Visible = False
                .Columns(9).Visible = False
            End With
            State()
            ' The invoice combo is reloaded with this customer's invoices (inv_number as text,
            ' inv_id as value) and the "-All-" text, then set to the current inv_ID.
            LoadCombo(cmbpinvoice, "Invoices", "SELECT Invoices.inv_id AS Code, Invoices.inv_number AS Name FROM Invoices  where inv_patientid=" & CustomerID, "-All-", 0)
            SelectCombo(cmbpinvoice, inv_ID, "")
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        PnlPay.Visible = False
    End Sub

    Private Sub txtNotes_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNotes.Leave
        ' The notes text is passed through upper each time focus leaves the box.
        txtNotes.Text = upper(txtNotes.Text)
    End Sub
    Private Sub CmbTreat_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbMenu.Leave
        ' The handler named for CmbTreat actually handles CmbMenu.Leave and applies the same upper
        ' conversion to its typed text.
        CmbMenu.Text = upper(CmbMenu.Text)
    End Sub

    Private Sub Label47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label47.Click
        pAdd.Visible = False
    End Sub
    ''' <summary>
    ''' Adds a new payment mode taken from nCurr. Form validation runs first, and a blank entry is
    ''' flagged on cmbPayMode with Err.SetError, which stops the insert.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If TextValidation(Me) = False Then
            Exit Sub
        End If
        If Trim(nCurr.Text).Equals("") Then Err.SetError(cmbPayMode, "Cannot leave Payment Blank !") : Exit Sub
        Err.Clear()
        State()
        ' The shared reader must be closed before the command is reused for the insert.
        If Dr.IsClosed = False Then Dr.Close()
        Sql = "Insert into PAYMENT_MODES(mode) values(@mode)"
        cmd.CommandText = Sql
        ' Parameters are cleared both before and after the insert, so stale values on the shared
        ' cmd neither reach this insert nor later queries.
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@mode", Trim(nCurr.Text))
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        ' The list is emptied first, then LoadCombo refills it from PAYMENT_MODES sorted by mode,
        ' with "-Select-" passed as its lead text.
        cmbPayMode.Items.Clear()
        LoadCombo(cmbPayMode, "PAYMENT_MODES", "select modeId as code,mode as name from PAYMENT_MODES order by mode", "-Select-", 0)
        nCurr.Text = ""
    End Sub
End Class
