<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigurationManager
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.rdoDesigner = New System.Windows.Forms.RadioButton
        Me.rdoUser = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.rdoDesigner.Location = New System.Drawing.Point(20, 15)
        Me.rdoDesigner.Text = "Designer"
        Me.rdoUser.Location = New System.Drawing.Point(20, 45)
        Me.rdoUser.Text = "User"
        Me.btnOK.Location = New System.Drawing.Point(20, 80)
        Me.btnOK.Text = "OK"
        Me.ClientSize = New System.Drawing.Size(200, 120)
        Me.Controls.Add(Me.rdoDesigner)
        Me.Controls.Add(Me.rdoUser)
        Me.Controls.Add(Me.btnOK)
        Me.Text = "Configuration Manager"
    End Sub

    Friend WithEvents rdoDesigner As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUser As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button

End Class
