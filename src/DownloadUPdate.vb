Imports System.Net
Imports System.IO
Public Class DownloadUPdate

    ' Downloads the update named in UpdateFilePath (read by UpdateReady) into the program's folder.
    Private Sub DownloadUPdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim url As String = UpdateFilePath.Trim()
        Dim target As String = Path.Combine(appPath, Path.GetFileName(New Uri(url).LocalPath))
        Using client As New WebClient
            client.DownloadFile(url, target)
        End Using
        lblStatus.Text = "The update was saved to " & target
    End Sub
End Class
