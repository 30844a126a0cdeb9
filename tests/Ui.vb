Imports System.Reflection

' Test helper: a fresh database per test class, and the answer to the program's message boxes.
' Under Mono a MsgBox is a modal MessageBox+MessageBoxForm in Application.OpenForms; a timer
' hands each open form to the thread that shows it (BeginInvoke), whose modal loop then records
' the box's text and closes it, whichever thread the test runs on.
Public Module Ui
    Public Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Public Handlers As New List(Of Func(Of Form, Boolean))
    Private Tick As New Threading.Timer(AddressOf Poll, Nothing, 40, 40)

    ' Points the program at a new database file of its own, created on the first connection.
    Public Sub FreshDatabase(ByVal name As String)
        ' A new connection of the program's own type (System.Data has one of the same name, so it is
        ' named through cn); State opens it on the new file.
        cn = Activator.CreateInstance(cn.GetType())
        DataPath = IO.Path.Combine(IO.Path.GetTempPath(), "rg_" & name & "_" & Guid.NewGuid.ToString("N") & ".mdb")
        Messages.Clear()
        Handlers.Clear()
        Answer = DialogResult.OK
    End Sub

    ' The last message shown, or "" when none was.
    Public Function LastMessage() As String
        Return If(Messages.Count = 0, "", Messages(Messages.Count - 1))
    End Function

    ' A statement on the program's own connection; the first value it returns.
    Public Function Scalar(ByVal sql As String) As Object
        State()
        cmd.CommandText = sql
        Return cmd.ExecuteScalar()
    End Function

    ' A mouse click on a control that has no PerformClick.
    Public Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ' A mouse click on a grid row.
    Public Sub ClickRow(ByVal grid As DataGridView, ByVal row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(1)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(1, row)})
    End Sub

    Private Sub Poll(ByVal state As Object)
        Try
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                If f.IsHandleCreated AndAlso Not f.IsDisposed Then f.BeginInvoke(New Action(Of Form)(AddressOf Handle), f)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Handle(ByVal f As Form)
        If f.IsDisposed OrElse Not f.Visible Then Exit Sub
        If f.GetType().Name = "MessageBoxForm" Then
            If f.DialogResult = DialogResult.None Then
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(CStr(text.GetValue(f)))
                f.DialogResult = Answer
            End If
        Else
            For Each h As Func(Of Form, Boolean) In Handlers.ToList()
                If h(f) Then Handlers.Remove(h)
            Next
        End If
    End Sub
End Module
