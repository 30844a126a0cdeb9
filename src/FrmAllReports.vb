''' <summary>
''' Form class whose handler for its base Load event performs no work.
''' </summary>
Public Class FrmAllReports

    Private Sub FrmAllReports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
