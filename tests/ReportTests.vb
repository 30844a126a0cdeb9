Public Class ReportTests
    Public Sub New()
        FreshDatabase("reports")
    End Sub

    ' The program's default instance of frmReport, the one its print buttons show.
    Private ReadOnly Property Viewer As frmReport
        Get
            Return Global.RestaurantGate.My.MyProject.Forms.frmReport
        End Get
    End Property

    ' As frmApp's print buttons set them: the report, the date range formula and the dates.
    <Theory>
    <InlineData(ReportsType.AppointmentA, "CrptGrAppointmentA", "Appointments Report")>
    Public Sub AnAppointmentPrintShowsItsReportWithTheFormulaAndTheDates(ByVal report As Integer, ByVal name As String, ByVal title As String)
        ReportState()
        Gs_SelectionFormula = "{appointments.app_date_modified} >=#5/1/2026 00:00:00# and {appointments.app_date_modified} <= #5/31/2026 23:59:59 # "
        Gd_Report = report
        CrptDateFrom = New Date(2026, 5, 1)
        CrptDateTo = New Date(2026, 5, 31)
        Viewer.Show()
        Dim shown As String = Viewer.rptViewer.Text
        Assert.Equal(title, Viewer.Text)
        Assert.Contains("Report: " & name, shown)
        Assert.Contains("Parameter DateFrom: " & CStr(CrptDateFrom), shown)
        Assert.Contains("Parameter DateTo: " & CStr(CrptDateTo), shown)
        Assert.Contains("Selection formula: " & Gs_SelectionFormula, shown)
        Viewer.Close()
    End Sub
End Class
