' The customer and employee combos and the two grid refreshes that frmPatFile's and frmDoctorStuff's
' closing handlers reach when Frm_Enum is PatientMedical. No screen opens this form.
Public Class frmPatMedical
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbPatient As New System.Windows.Forms.ComboBox
    Friend WithEvents cmbSePat As New System.Windows.Forms.ComboBox
    Friend WithEvents cmbSeDoctor As New System.Windows.Forms.ComboBox
    Friend WithEvents cmbDoctor As New System.Windows.Forms.ComboBox

    ' This program has nothing for it to show.
    Public Sub gridView()
    End Sub

    ' This program has nothing for it to show.
    Public Sub gridViewDia()
    End Sub
End Class
