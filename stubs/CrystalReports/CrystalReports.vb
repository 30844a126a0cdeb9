' Stand-in for Crystal Reports (CrystalDecisions), a report renderer that cannot be had here. It
' declares the CrystalDecisions types the program calls, with only the members it calls. A report
' keeps the parameter values set on it; the viewer shows as text which report it was given, those
' values and its selection formula. Nothing is drawn from a layout: the .rpt layouts are missing.

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Public ReadOnly Database As New Database
        Friend ReadOnly Parameters As New Dictionary(Of String, Object)

        Public Function OpenSubreport(ByVal subreportName As String) As ReportDocument
            Return New ReportDocument
        End Function

        Public Sub SetParameterValue(ByVal name As String, ByVal val As Object)
            Parameters(name) = val
        End Sub

        ' The data would fill the layout's fields; there is no layout.
        Public Sub SetDataSource(ByVal dataSet As Object)
        End Sub
    End Class

    Public Class Database
        Public ReadOnly Tables As New Tables
    End Class

    Public Class Tables
        Inherits System.Collections.ObjectModel.Collection(Of Table)
    End Class

    Public Class Table
        Public LogOnInfo As New CrystalDecisions.Shared.TableLogOnInfo
        Public Location As String

        Public Sub ApplyLogOnInfo(ByVal logOnInfo As CrystalDecisions.Shared.TableLogOnInfo)
            Me.LogOnInfo = logOnInfo
        End Sub
    End Class
End Namespace

Namespace Global.CrystalDecisions.[Shared]

    Public Class ConnectionInfo
        Public DatabaseName As String
    End Class

    Public Class TableLogOnInfo
        Public ConnectionInfo As New ConnectionInfo
    End Class

    Public Class TableLogOnInfos
        Inherits System.Collections.ObjectModel.Collection(Of TableLogOnInfo)
    End Class
End Namespace

Namespace Global.CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.TextBox
        Private _ReportSource As Object
        Private _SelectionFormula As String = ""
        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property ShowGotoPageButton As Boolean = True
        Public Property ViewTimeSelectionFormula As String = ""

        Public Sub New()
            Multiline = True
            [ReadOnly] = True
            ScrollBars = System.Windows.Forms.ScrollBars.Both
        End Sub

        Public Property ReportSource As Object
            Get
                Return _ReportSource
            End Get
            Set(ByVal value As Object)
                _ReportSource = value
                ShowReport()
            End Set
        End Property

        Public Property SelectionFormula As String
            Get
                Return _SelectionFormula
            End Get
            Set(ByVal value As String)
                _SelectionFormula = value
                ShowReport()
            End Set
        End Property

        ' The page would be drawn at this percentage of its size; the text keeps its own.
        Public Sub Zoom(ByVal zoomLevel As Integer)
        End Sub

        Private Sub ShowReport()
            Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(_ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If rpt Is Nothing Then
                Text = ""
                Return
            End If
            Dim lines As New List(Of String)
            lines.Add("Report: " & rpt.GetType().Name)
            For Each p As KeyValuePair(Of String, Object) In rpt.Parameters
                lines.Add("Parameter " & p.Key & ": " & CStr(p.Value))
            Next
            lines.Add("Selection formula: " & _SelectionFormula)
            Text = String.Join(Environment.NewLine, lines)
        End Sub
    End Class
End Namespace
