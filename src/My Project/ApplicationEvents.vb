Namespace My

    ' The following events are available for MyApplication:
    ' Startup: Raised when the application starts, before the startup form is created.
    Partial Friend Class MyApplication

        ' The login comes first; cancelling it ends the program before Main is created.
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            insLogin = New frmLogin
            e.Cancel = insLogin.ShowDialog() <> DialogResult.OK
        End Sub
    End Class
End Namespace
