<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPurchases
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmbDoctor = New System.Windows.Forms.ComboBox
        Me.cmbseDoctor = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'cmbDoctor
        '
        Me.cmbDoctor.Location = New System.Drawing.Point(12, 12)
        Me.cmbDoctor.Name = "cmbDoctor"
        Me.cmbDoctor.Size = New System.Drawing.Size(200, 21)
        Me.cmbDoctor.TabIndex = 0
        '
        'cmbseDoctor
        '
        Me.cmbseDoctor.Location = New System.Drawing.Point(12, 39)
        Me.cmbseDoctor.Name = "cmbseDoctor"
        Me.cmbseDoctor.Size = New System.Drawing.Size(200, 21)
        Me.cmbseDoctor.TabIndex = 1
        '
        'frmPurchases
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(224, 72)
        Me.Controls.Add(Me.cmbseDoctor)
        Me.Controls.Add(Me.cmbDoctor)
        Me.Name = "frmPurchases"
        Me.Text = "Purchases"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbDoctor As System.Windows.Forms.ComboBox
    Friend WithEvents cmbseDoctor As System.Windows.Forms.ComboBox
End Class
