''' <summary>
''' Lets the user pick an employee, listed by id with first and last name. OK does nothing until one
''' is chosen, then sets EmpId to its id and Employee and Employer to its shown name, and ends with
''' DialogResult OK; Cancel ends with Cancel.
''' </summary>
Public Class frmLogin

    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = ClinicTitelADLog
        LoadCombo(cmbEmployee, "EMPLOYEES", "select empId as code, emp_firstname & ' ' & emp_lastname as name from EMPLOYEES order by empId")
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If cmbEmployee.SelectedIndex < 0 Then Exit Sub
        EmpId = GetItemData(cmbEmployee)
        Employee = cmbEmployee.Text
        Employer = cmbEmployee.Text
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
