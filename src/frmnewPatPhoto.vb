' The customer combo that frmPatFile's closing handler refills when Frm_Enum is newpatphoto. No screen
' opens this form.
Public Class frmnewPatPhoto
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbPatient As New System.Windows.Forms.ComboBox
End Class
