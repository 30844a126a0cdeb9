Imports System.Net
Imports System.Reflection

' The update entry against the update-server stand-in, started here on a free port as the proxy.
Public Class UpdateTests
    Implements IDisposable
    Private ReadOnly Forms As Global.RestaurantGate.My.MyProject.MyForms = Global.RestaurantGate.My.MyProject.Forms
    Private ReadOnly Target As String = IO.Path.Combine(appPath, "RestaurantGateUpdate.txt")
    Private ReadOnly Server As Process

    Public Sub New()
        FreshDatabase("update")
        Dim script As String = IO.Path.Combine(appPath, "..", "..", "..", "..", "stubs", "update-server", "server.py")
        Server = Process.Start(New ProcessStartInfo("python3", """" & script & """ 0") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & Server.StandardOutput.ReadLine())
        IO.File.Delete(Target)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Server.HasExited Then Server.Kill()
        Forms.Main.Close()
        IO.File.Delete(Target)
    End Sub

    <Fact>
    Public Sub UpdateReadsTheVersionFileAndDownloadsIntoTheProgramsFolder()
        Forms.Main.Show()
        Forms.Main.mnuUpdate.PerformClick()
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.UpdateReady.Label2, {EventArgs.Empty})
        Assert.Equal("http://www.updates.example/latestupdate/RestaurantGateUpdate.txt", UpdateFilePath)
        Assert.Same(Forms.Main, Forms.DownloadUPdate.MdiParent)
        Assert.True(IO.File.Exists(Target))
        Assert.Equal("The update was saved to " & Target, Forms.DownloadUPdate.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub WithTheServerStoppedTheDownloadReportsTheFailure()
        Server.Kill()
        Server.WaitForExit()
        UpdateFilePath = "http://www.updates.example/latestupdate/RestaurantGateUpdate.txt"
        Forms.Main.Show()
        Forms.DownloadUPdate.MdiParent = Forms.Main
        Forms.DownloadUPdate.Show()
        Assert.StartsWith("The download failed: ", Forms.DownloadUPdate.lblStatus.Text)
        Assert.False(IO.File.Exists(Target))
    End Sub
End Class
