Imports System.Reflection

' Test helper: a fresh database per test class, and the answer to the program's message boxes.
' Under Mono a MsgBox is a modal MessageBox+MessageBoxForm in Application.OpenForms; a WinForms
' Timer on the test's thread runs inside its modal loop, records its text and closes it.
Public Module Ui
    Public Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Public Handlers As New List(Of Func(Of Form, Boolean))
    Private WithEvents Tick As Timer

    ' Points the program at a new database file of its own, created on the first connection.
    Public Sub FreshDatabase(ByVal name As String)
        If cn.State = ConnectionState.Open Then cn.Close()
        DataPath = IO.Path.Combine(IO.Path.GetTempPath(), "rg_" & name & "_" & Guid.NewGuid.ToString("N") & ".mdb")
        Messages.Clear()
        Handlers.Clear()
        Answer = DialogResult.OK
        If Tick IsNot Nothing Then Tick.Dispose()
        Tick = New Timer With {.Interval = 40}
        Tick.Start()
    End Sub

    ' The last message shown, or "" when none was.
    Public Function LastMessage() As String
        Return If(Messages.Count = 0, "", Messages(Messages.Count - 1))
    End Function

    Private Sub Tick_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tick.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(CStr(text.GetValue(f)))
                f.DialogResult = Answer
            Else
                For Each h As Func(Of Form, Boolean) In Handlers.ToList()
                    If h(f) Then Handlers.Remove(h)
                Next
            End If
        Next
    End Sub
End Module
