''' <summary>
''' Shows one report, chosen by the shared RMadule.Gd_Report value, in a Crystal Reports viewer. The
''' viewer is titled after the report and filtered by the shared RMadule.Gs_SelectionFormula. On
''' load, a Select Case builds the matching report object and caption. The main-report tables, plus
''' the tables of a few payment subreports, are then pointed at RMadule.appPath. Date range, doctor
''' or employee parameters are filled in for the report types that use them, and only then is the
''' report handed to the viewer. Callers must set Gd_Report, the filter and any parameter values
''' before the form loads.
''' </summary>
Public Class frmReport
    ''' <summary>
    ''' Class-level loop variable for the pass in Load that sets each main-report table's Location.
    ''' </summary>
    Dim myTab As CrystalDecisions.CrystalReports.Engine.Table
    ''' <summary>
    ''' Caption stem picked alongside each report in Load's Select Case. Several cases share a stem,
    ''' so the caption alone does not tell which report is open.
    ''' </summary>
    Dim myText As String = ""
    ''' <summary>
    ''' The report built for Gd_Report. Its class differs per case, but Load only uses the common
    ''' ReportDocument members Database and SetParameterValue on it, and sets it to Nothing once the
    ''' viewer has it.
    ''' </summary>
    Dim crpt As CrystalDecisions.CrystalReports.Engine.ReportDocument

    ''' <summary>
    ''' Resets the shared filter so that the next report form, which copies Gs_SelectionFormula into
    ''' its viewer on load, does not inherit this report's record selection.
    ''' </summary>
    Private Sub frmReport_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Leave never fires for a form of its own, so the shared filter is also cleared here.
        RMadule.Gs_SelectionFormula = ""
    End Sub


    ''' <summary>
    ''' Builds, connects, parameterizes and shows the report in one pass. The order is: pick the
    ''' report and caption, point the main tables and then the payment subreports at appPath, set
    ''' parameters, and assign ReportSource last, once the document is prepared.
    ''' </summary>
    Private Sub frmReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Maps each ReportsType value to a new instance of its report class and a caption stem.
        ' Every report type this form is opened with needs a Case here, because the code below
        ' uses crpt without checking it for Nothing.
        Select Case RMadule.Gd_Report
            ''ZONES REPORTS
            Case ReportsType.ZonesTables
                crpt = New CRPTZone
                myText = "Zone"
            Case ReportsType.ZoneName
                crpt = New CRPTZone_Zone
                myText = "Zone Name"
            Case ReportsType.ZoneTable
                crpt = New CRPTZone_Table
                myText = "Zone Table"
            Case ReportsType.ZoneStyle
                crpt = New CRPTZone_Style
                myText = "Zone Stype"
            Case ReportsType.ZoneSeates
                crpt = New CRPTZone_Seates
                myText = "Zone Seates"
            Case ReportsType.Treatment
                crpt = New crptTreatment
                myText = "Services List"
            Case ReportsType.TreatmentGR
                crpt = New crptTreatmentGR
                myText = "Services List By Provider"
            Case ReportsType.TreatmentTR
                crpt = New crptTreatmentTR
                myText = "Services List By Services"
            Case ReportsType.TreatmentINC
                crpt = New crptTreatmentINC
                myText = "Services List By Insurance"
            Case ReportsType.Treatmentspec
                crpt = New crptTreatmentspec
                myText = "Services List By Specialty"
            Case ReportsType.DoctorStuff
                crpt = New crptDoctorStuff
                myText = "Employees & Stuff"
            Case ReportsType.insurance
                crpt = New crptInsuranceCompanies
                myText = "Insurances' List"
            Case ReportsType.patientgroup
                crpt = New crptPatientGroup
                myText = "Customer Groups Details"
            Case ReportsType.specilities
                crpt = New crptSpecialities
                myText = "Departments"
            Case ReportsType.Referral
                crpt = New crptReferral
                myText = "Sales Leads List"
            Case ReportsType.Suppliers
                crpt = New crptSuppliers
                myText = "Suppliers List"
            Case ReportsType.Disease
                crpt = New crptDisease
                myText = "Business Field"
            Case ReportsType.PatientFile
                crpt = New crptPatientFile
                myText = "Customer File"
            Case ReportsType.Customer
                crpt = New crptCustomer
                myText = "Customer"
            Case ReportsType.CustomerFiles
                crpt = New crptCustomerFiles
                myText = "CustomerFiles List"
            Case ReportsType.CustomerFiles_bytype
                crpt = New crptCustomerFilesType
                myText = "CustomerFiles By Type"
            Case ReportsType.CustomerFiles_bycity
                crpt = New crptCustomerFilesCity
                myText = "CustomerFiles By City"
            Case ReportsType.graph_CustomerTypes
                crpt = New CrptGrCustomer_Type
                myText = "CustomerFiles By Type"
            Case ReportsType.graph_CustomerCities
                crpt = New CrptGrCustomer_City
                myText = "CustomerFiles By City"
            Case ReportsType.graph_CustomerSex
                crpt = New CrptGrCustomer_Sex
                myText = "CustomerFiles By Sex"

            ' Appointment reports. APPWEL here and Approntment further down both build crptApp
            ' with the same caption, and both receive the DateFrom/DateTo pair in the parameter
            ' step below.
            Case ReportsType.APPWEL
                crpt = New crptApp
                myText = "Appointments"
            Case ReportsType.AppWellZone
                crpt = New crptAppZone
                myText = "Appointments By Zone"
            ' AppointmentA gets its date range from its own If block below, not from the shared
            ' appointment Select Case.
            Case ReportsType.AppointmentA
                crpt = New CrptGrAppointmentA
                myText = "Appointments"
            Case ReportsType.AppointmentGR
                crpt = New CrptGrAppointmentGR
                myText = "AppointmentsGR"


            Case ReportsType.CustomerFileEmployee
                crpt = New crptPatientFile_Employee
                myText = "Customer File By Employee"
            Case ReportsType.CustomerFileByCity
                crpt = New crptPatientFile_City
                myText = "Customer File By City"
            Case ReportsType.CustomerFileByRef
                crpt = New crptPatientFile_SalesLeads
                myText = "Customer File By Sales Leads"

            Case ReportsType.CustomerFileByDesignation
                crpt = New crptPatientFile_Designation
                myText = "Customer File By Designation"
            Case ReportsType.CustomerFileByDepartment
                crpt = New crptPatientFile_Department
                myText = "Customer File By Department"
            Case ReportsType.CustomerFileByGrade
                crpt = New crptPatientFile_Grade
                myText = "Customer File By Grade"


            Case ReportsType.Patientinfo
                crpt = New crptPatientInfo
                myText = "Customer File"
            Case ReportsType.Patientmedical
                crpt = New crptPatientMedical
                myText = "Provider & Stuff"
            Case ReportsType.Presc
                crpt = New crptPres
                myText = "Prescription"

            Case ReportsType.Approntment
                crpt = New crptApp
                myText = "Appointments"
            Case ReportsType.AppointmentAll
                crpt = New crptAppointmentAll
                myText = "Appointments By Doctor"

            Case ReportsType.AppointmentPatntl
                crpt = New crptAppointmentPatntl
                myText = "Provider & Stuff"
            Case ReportsType.AppointmentAllPatnt
                crpt = New crptAppointmentAllPatnt
                myText = "Provider & Stuff"


            Case ReportsType.DocMedicalreport
                crpt = New DoctorPatientMedReport
                myText = "Customer Medical Report"
            Case ReportsType.Diff_patnt_pres
                crpt = New DocPresDiffPatnt
                myText = "Prescriptions'"

            Case ReportsType.PatientsBystate
                crpt = New crptPatFileStateName
                myText = "Customers List"

            Case ReportsType.PatietnMedicalAllNames
                crpt = New crptPatMidAllNames
                myText = "Customer Medical"
            Case ReportsType.DoctorsStuffMedical
                crpt = New crptDocMidAllNames
                myText = "Providers & Stuff"

            ' Expenses is the only case that is given an Employee parameter below.
            Case ReportsType.Expenses
                crpt = New crptexpenses
                myText = "Expenses List"

            Case ReportsType.graph_Expenses
                crpt = New crptGRExp
                myText = "Expenses"
            Case ReportsType.grapg_ExpensesByYear
                crpt = New CrptGrExpYear
                myText = "Expenses"

            Case ReportsType.invoice
                crpt = New Crptinvoices
                myText = "Invoices List"
            ' This case builds CRT_INVOICE_BRITISH, one of the two classes whose ctr_payment
            ' subreport is repointed below. CRT_INVOICE_BRITISH_logo further down is the other.
            Case ReportsType.testCRT_INVOICE_BRITISH
                crpt = New CRT_INVOICE_BRITISH
                myText = "Providers & Stuff"

            Case ReportsType.CRT_BALANCES

                crpt = New CRT_BALANCES
                myText = "Invoices Balance"
            Case ReportsType.CRT_BALANCES_reminder

                crpt = New CRT_BALANCES_reminder
                myText = "Invoices Balance"
            ' PROFIT_LOSS builds CRT_PROFIT_LOSS, which receives DateFrom, DateTo and Doctor
            ' below. The separate ProfitLoss case builds CrptProfit_Loss and gets no parameters in
            ' this form.
            Case ReportsType.PROFIT_LOSS

                crpt = New CRT_PROFIT_LOSS
                myText = "Provider & Stuff"

            Case ReportsType.Usergroups
                crpt = New Crptgroup
                myText = "Groups  List"

                'graph Expenses
            Case ReportsType.graph_expensesBycate_month
                crpt = New crptGRExpcateg_month
                myText = "Expenses"

                'GRAPH PAT
            Case ReportsType.grapg_AppOneDoc
                crpt = New crptGROneDocApp
                myText = "Appointments"
            Case ReportsType.grapg_AppDoctor
                crpt = New crptGRDoctorApp
                myText = "Appointments"
            Case ReportsType.grapg_PatientSexes
                crpt = New crptGRSex
                myText = "Customers/Sex"
            Case ReportsType.grapg_PatientProvider
                crpt = New crptGRPatProvider
                myText = "Customer/Provider"
            Case ReportsType.grapg_PatientInsurance
                crpt = New crptGRPatInsurance
                myText = "Customer/Insurance"
            Case ReportsType.grapg_PatientWeight
                crpt = New crptGRWeight
                myText = "Biologic"
            Case ReportsType.grapg_PatientTreatment
                crpt = New crptGRTreatment
                myText = "Provider & Stuff"
            Case ReportsType.grapg_PatientNationality
                crpt = New CrptGrNationality
                myText = "Customers/Nationality"
            Case ReportsType.grapg_PatientCity
                crpt = New CrptGrpat_City
                myText = "Customers/City"

            Case ReportsType.grapg_PatientGrade
                crpt = New crptGRCustomer_Grade
                myText = "Customers/Customer Grade"

            Case ReportsType.grapg_PatientDisease
                crpt = New crptGRDisease
                myText = "Customers/Buisiness Field"


                'stock
            Case ReportsType.Product
                crpt = New crptProduct
                myText = "Products List"
            Case ReportsType.Product_cat
                crpt = New crptProdCat
                myText = "Products List By Category"
            Case ReportsType.Product_form
                crpt = New crptProdForm
                myText = "Products List By Form"
            Case ReportsType.Product_size
                crpt = New crptProdSize
                myText = "Products List By Size"
            Case ReportsType.Product_strength
                crpt = New crptProdStrength
                myText = "Products List By Strength"
            Case ReportsType.Product_price
                crpt = New crptProdPrice
                myText = "Products List By Price"

                'despense
            Case ReportsType.Despense
                crpt = New crptDespense
                myText = "Sales Orders"
            ' DespenseInfo here and DespenseInfo_logo further down build the two classes whose
            ' Despensepay subreport tables are repointed after the main tables.
            Case ReportsType.DespenseInfo
                crpt = New crptDespence_info
                myText = "Sales Orders"
            Case ReportsType.despense_balance
                crpt = New crptdisp_balance
                myText = "Sales Balance"
                'purchase
            Case ReportsType.Purchase
                crpt = New CrptPurchase
                myText = "Purchase"
            ' purchaseInfo here and purchaseInfo_logo further down build the two classes whose
            ' "Made" subreport tables are repointed after the main tables.
            Case ReportsType.purchaseInfo
                crpt = New crptPurchase_info
                myText = "Purchase Order"
            Case ReportsType.purchase_product
                crpt = New CrptPurchaseProduct
                myText = "Purchase Order"

            Case ReportsType.ProfitLoss
                crpt = New CrptProfit_Loss
                myText = "Profit & Loss"

                'REPORT INVOICE
            Case ReportsType.invoice_doctor
                crpt = New crptinvoice_doctor
                myText = "Invoices By Provider"
            Case ReportsType.invoice_dtreatment
                crpt = New crptinvoice_dtreatment
                myText = "Invoices By Services"
            Case ReportsType.invoice_insurance
                crpt = New crptinvoice_insurance
                myText = "Invoices By Insurance"
            Case ReportsType.invoice_provider
                crpt = New crptinvoice_provider
                myText = "Invoices By Provider"
            Case ReportsType.Product_RetailPrice
                crpt = New CrptProdRetailPrice
                myText = "Products By Retail Price"
            Case ReportsType.Product_Supplier
                crpt = New CrptProdsupp
                myText = "Products By Supplier"

            Case ReportsType.PRES_LOGO
                crpt = New crptPres_logo
                myText = "Prescription"
            Case ReportsType.Diff_patnt_pres_logo
                crpt = New DocPresDiffPatnt_logo
                myText = "Prescription"
            Case ReportsType.purchaseInfo_logo
                crpt = New crptPurchase_info_logo
                myText = "Purchase"
            Case ReportsType.DespenseInfo_logo
                crpt = New crptDespence_info_logo
                myText = "Sales Orders"

            Case ReportsType.CRT_INVOICE_BRITISH_logo
                crpt = New CRT_INVOICE_BRITISH_logo
                myText = "Invoice"
            Case ReportsType.CRT_Qoutation_BRITISH_logo
                crpt = New CRT_Qoutation_BRITISH_logo
                myText = "Qoutation"
            Case ReportsType.grapg_PatientPres
                crpt = New Crpt_graph_pres_prod
                myText = "Product/Prescription"
            Case ReportsType.invoice_Patient
                crpt = New Crptinvoices_patient
                myText = "Invoices By Customer"
            Case ReportsType.invoice_type
                crpt = New Crptinvoices_type
                myText = "Invoices By Type"
            Case ReportsType.invoice_pay_mode
                crpt = New Crptinvoices_pay
                myText = "Invoices By Payment Mode"
            Case ReportsType.invoice_status
                crpt = New Crptinvoices_status
                myText = "Invoices By Status"
            Case ReportsType.purchase_all_supplier
                crpt = New CrptPurchase_supplier
                myText = "Purchases By Supplier"
            Case ReportsType.purchase_all_doctor
                crpt = New CrptPurchase_doctor
                myText = "Purchases By Provider"
            Case ReportsType.Despense_Doctor_all_order
                crpt = New crptDespense_doctor
                myText = "Sales Orders By Provider"
            Case ReportsType.Despense_patient_order
                crpt = New crptDespense_patient
                myText = "Sales Orders By Customer"
            Case ReportsType.Despense_product_order
                crpt = New crptDis_product
                myText = "Sales Orders By Product"

                'stock
            Case ReportsType.Stock
                crpt = New CrptStock
                myText = "Stock"


            ' The reminder reports get no parameter values in this form. Gs_SelectionFormula is
            ' the only input applied to them here.
            Case ReportsType.Remind_follow
                crpt = New crpt_remind_follow
                myText = "Follow up Calls"
            Case ReportsType.Remind_event
                crpt = New crpt_remind_event
                myText = "Reminder Events"
            Case ReportsType.Remind_expenses
                crpt = New crpt_remind_unpaidexpenses
                myText = "Reminder Unpaid Expenses"
            Case ReportsType.Remind_advancedexpenses
                crpt = New crpt_remind_advanexpenses
                myText = "Reminder Advanced Expenses"
            Case ReportsType.Remind_reorders
                crpt = New crpt_remind_reorder
                myText = "Reminder Reorders"

                ''''''''''''''''''''''''''''''''''''' ZoneS REPORTS '''''''''''''''''''''''
            Case ReportsType.CrptInv_ByZone_Type
                crpt = New CrptinvoicesZoneType
                myText = "Invoices By Zone Type"
            Case ReportsType.CrptInv_ByZone_Name
                crpt = New CrptinvoicesZoneName
                myText = "Invoices By Zone"
            Case ReportsType.CrptPurchase_ByCategory_Invoie_Category_item
                crpt = New CrptinvoicesMenuCatogery
                myText = "Invoices By Menu Category"
            Case ReportsType.CrptPurchase_ByCategory_Invoie_Item
                crpt = New CrptinvoicesMenuItem
                myText = "Invoices By Menu Item"
            Case ReportsType.CrptInv_Ord_Type_Graph
                crpt = New Crpt_Inv_OrderType_Graph
                myText = "Invoices By Order Type Graph"
            Case ReportsType.CrptInv_ByZone_Name_Graph
                crpt = New Crpt_Inv_Zone_Graph
                myText = "Invoices By Zone Graph"
            Case ReportsType.CrptInv_Category_Graph
                crpt = New Crpt_Inv_Category_Graph
                myText = "Invoices By Category Graph"
            Case ReportsType.CrptInv_Item_Graph
                crpt = New Crpt_Inv_Item_Graph
                myText = "Invoices By Menu Items Graph"
            Case ReportsType.CrptInv_OneItem_Graph
                crpt = New Crpt_Inv_OneItem_Graph
                myText = "Invoices By One Menu Item Graph"

        End Select
        ' Example: Gd_Report = ZoneName gives myText "Zone Name" and the window caption "Zone Name
        ' Report".
        Me.Text = myText & " Report"
        ' Only DatabaseName is set, on each table's own ConnectionInfo, so the tables keep whatever
        ' server and credentials the report already holds.
        Dim myConnectionInfo As New CrystalDecisions.Shared.ConnectionInfo
        Dim table As CrystalDecisions.CrystalReports.Engine.Table
        Dim tableLogonInfo As CrystalDecisions.Shared.TableLogOnInfo
        tableLogonInfo = New CrystalDecisions.Shared.TableLogOnInfo()
        With myConnectionInfo
            .DatabaseName = RMadule.appPath
        End With
        ' For each main-report table, the code reads its current logon info, replaces the database
        ' name and hands it back with ApplyLogOnInfo. Subreport tables are not in
        ' crpt.Database.Tables, which is why the separate subreport blocks follow.
        For Each table In crpt.Database.Tables
            tableLogonInfo = table.LogOnInfo
            tableLogonInfo.ConnectionInfo.DatabaseName = myConnectionInfo.DatabaseName
            table.ApplyLogOnInfo(tableLogonInfo)
        Next

        ' A second pass sets each main table's Location to the same appPath value, after that
        ' table's logon info has been applied.
        For Each myTab In crpt.Database.Tables
            myTab.Location = RMadule.appPath
        Next myTab
        ' Each of these is crpt when it is of that report, else Nothing. The blocks below set the
        ' table locations of the named payment subreport inside the report shown.
        Dim purchaseInfoLogo As crptPurchase_info_logo = TryCast(crpt, crptPurchase_info_logo)
        Dim purchaseInfo As crptPurchase_info = TryCast(crpt, crptPurchase_info)
        Dim despenceInfo As crptDespence_info = TryCast(crpt, crptDespence_info)
        Dim despenceInfoLogo As crptDespence_info_logo = TryCast(crpt, crptDespence_info_logo)
        Dim invoiceBritish As CRT_INVOICE_BRITISH = TryCast(crpt, CRT_INVOICE_BRITISH)
        Dim invoiceBritishLogo As CRT_INVOICE_BRITISH_logo = TryCast(crpt, CRT_INVOICE_BRITISH_logo)
        ' Index for the subreport loops. Each loop runs from 0 to Count - 1, so a subreport with
        ' no tables passes without an error.
        Dim i As Object
        ' Only the variable matching the report shown is non-Nothing. For every other one, the
        ' first OpenSubreport call throws and the empty Catch moves on, so each block acts for at
        ' most one report type. The Catch also absorbs any failure inside, such as a subreport
        ' name the report lacks, leaving the remaining tables unchanged.
        Try
            ' OpenSubreport is called again on each pass to reach table i, with the subreport
            ' looked up by its name "Made".
            For i = 0 To purchaseInfoLogo.OpenSubreport("Made").Database.Tables.Count - 1
                purchaseInfoLogo.OpenSubreport("Made").Database.Tables(i).Location = RMadule.appPath
            Next
        Catch ex As Exception

        End Try
        ' The same repointing of the "Made" subreport, this time for the purchase order report
        ' without a logo.
        Try
            For i = 0 To purchaseInfo.OpenSubreport("Made").Database.Tables.Count - 1
                purchaseInfo.OpenSubreport("Made").Database.Tables(i).Location = RMadule.appPath
            Next
        Catch ex As Exception

        End Try
        ' Despensepay subreport of the sales order report here, then of its logo variant in the
        ' next block.
        Try
            For i = 0 To despenceInfo.OpenSubreport("Despensepay").Database.Tables.Count - 1
                despenceInfo.OpenSubreport("Despensepay").Database.Tables(i).Location = RMadule.appPath
            Next
        Catch ex As Exception

        End Try
        Try
            For i = 0 To despenceInfoLogo.OpenSubreport("Despensepay").Database.Tables.Count - 1
                despenceInfoLogo.OpenSubreport("Despensepay").Database.Tables(i).Location = RMadule.appPath
            Next
        Catch ex As Exception

        End Try

        ' ctr_payment subreport of the British invoice report here, then of its logo variant in
        ' the next block.
        Try
            For i = 0 To invoiceBritish.OpenSubreport("ctr_payment").Database.Tables.Count - 1
                invoiceBritish.OpenSubreport("ctr_payment").Database.Tables(i).Location = RMadule.appPath
            Next
        Catch ex As Exception

        End Try
        Try
            For i = 0 To invoiceBritishLogo.OpenSubreport("ctr_payment").Database.Tables.Count - 1
                invoiceBritishLogo.OpenSubreport("ctr_payment").Database.Tables(i).Location = RMadule.appPath
            Next
        Catch ex As Exception

        End Try

        ' Parameter values come from shared values the caller sets before the form opens, and the
        ' names must match the parameters defined in CRT_PROFIT_LOSS. Example: with CrptDateFrom
        ' and CrptDateTo set to the first and last day of a month, the report receives that range
        ' plus CrptDoctor.
        If RMadule.Gd_Report = ReportsType.PROFIT_LOSS Then
            crpt.SetParameterValue("DateFrom", CrptDateFrom)
            crpt.SetParameterValue("DateTo", CrptDateTo)
            crpt.SetParameterValue("Doctor", CrptDoctor)
        End If

        ' AppointmentA takes the same date pair but no Doctor value.
        If RMadule.Gd_Report = ReportsType.AppointmentA Then
            crpt.SetParameterValue("DateFrom", CrptDateFrom)
            crpt.SetParameterValue("DateTo", CrptDateTo)
        End If

        Select Case RMadule.Gd_Report

            ' These six types are grouped because each takes only DateFrom and DateTo. A new
            ' report type that needs just a date range can be added to this Case list.
            Case ReportsType.APPWEL, ReportsType.AppWellZone, ReportsType.Approntment, ReportsType.AppointmentAll, ReportsType.grapg_AppOneDoc, ReportsType.grapg_AppDoctor
                crpt.SetParameterValue("DateFrom", CrptDateFrom)
                crpt.SetParameterValue("DateTo", CrptDateTo)

        End Select


        ' Expenses is narrowed to the employee held in RMadule.Employee, which must be set before
        ' this form loads.
        If RMadule.Gd_Report = ReportsType.Expenses Then
            crpt.SetParameterValue("Employee", RMadule.Employee)

        End If
        ' Record filter for the viewer, read from the shared string the caller set. FormClosed and
        ' Leave reset that string to empty afterwards.
        rptViewer.SelectionFormula = RMadule.Gs_SelectionFormula
        rptViewer.ReportSource = crpt

        ' Clearing the field drops only this form's reference. The viewer keeps showing the
        ' document through ReportSource.
        crpt = Nothing
        ' Zoom is applied after ReportSource is set, so the report just loaded opens at 75
        ' percent.
        rptViewer.Zoom(75)
    End Sub


    ''' <summary>
    ''' Clears the same shared filter when focus leaves the form, as FormClosed does when the form
    ''' closes.
    ''' </summary>
    Private Sub frmReport_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave

        RMadule.Gs_SelectionFormula = ""
    End Sub
End Class
