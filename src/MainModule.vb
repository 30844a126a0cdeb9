Imports System.Data.OleDb

Module MainModule
    Public cn As New OleDbConnection
    Public cmd As New OleDbCommand
    Public ad As New OleDbDataAdapter
    Public Dr As OleDbDataReader = New OleDbDataReader()
    Public ds As New DataSet
    Public dbs As New DataSet
    Public Employer As String
    Public UpdateFilePath As String

    Public Sub Connect(ByVal cmd As OleDbCommand, ByVal ad As OleDbDataAdapter, ByVal dt As DataTable, ByVal strTable As String)
        State()
        cmd.Connection = cn
        ad.SelectCommand = cmd
    End Sub

    Public Sub State()
        If cn.State <> ConnectionState.Open Then
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataPath
            cn.Open()
        End If
        cmd.Connection = cn
        ad.SelectCommand = cmd
        If Not Dr.IsClosed Then Dr.Close()
    End Sub

    ' Closes every window open inside Main.
    Public Sub closeall()
        For Each f As Form In Main.MdiChildren
            f.Close()
        Next
    End Sub

    ' Reports: the values of the report parameters frmReport sets, filled by the print buttons.
    Public CrptDateFrom, CrptDateTo As Date
    Public CrptDoctor As String = ""

    ' Every print button calls this first: a report still open is closed, so that the next
    ' frmReport.Show() loads the report then chosen, and the shared formulas are cleared.
    Public Sub ReportState()
        If Application.OpenForms("frmReport") IsNot Nothing Then frmReport.Close()
        ClearReport()
    End Sub

    Public Class MyList
        Public Name As String
        Public ItemData As Double

        Public Sub New(ByVal name As String, ByVal code As Double)
            Me.Name = name
            ItemData = code
        End Sub

        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class
End Module
