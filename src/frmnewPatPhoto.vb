' A screen of the larger program that frmPatFile's closing handler refreshes when Frm_Enum names it.
' Nothing in this program opens it, so it holds only the member that handler reaches.
Public Class frmnewPatPhoto
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbPatient As New System.Windows.Forms.ComboBox
End Class
