' The purchases screen of the larger program: frmDoctorStuff's closing refreshes its employee combos
' when Frm_Enum names it. It is never opened in this program, and holds only those combos.
Public Class frmPurchases
End Class
