' The two employee combos (cmbDoctor, cmbseDoctor) that frmDoctorStuff's closing handler refills when
' Frm_Enum is Purchase. No screen opens this form.
Public Class frmPurchases
End Class
