' A screen of the larger program that frmPatFile's and frmDoctorStuff's closing handlers refresh when
' Frm_Enum names it.
' Nothing in this program opens it, so it holds only the members those handlers reach.
Public Class PatientPrescription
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
