<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateAccountStep1
    Inherits System.Windows.Forms.UserControl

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.lblConfirmPass = New System.Windows.Forms.Label()
        Me.txtConfirmPass = New System.Windows.Forms.TextBox()
        Me.lblRule = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(12, 16)
        Me.lblEmail.Size = New System.Drawing.Size(120, 20)
        Me.lblEmail.Text = "Email:"
        Me.lblEmail.Name = "lblEmail"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(140, 12)
        Me.txtEmail.Size = New System.Drawing.Size(220, 20)
        Me.txtEmail.Name = "txtEmail"
        '
        'lblPassword
        '
        Me.lblPassword.Location = New System.Drawing.Point(12, 48)
        Me.lblPassword.Size = New System.Drawing.Size(120, 20)
        Me.lblPassword.Text = "Password:"
        Me.lblPassword.Name = "lblPassword"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(140, 44)
        Me.txtPassword.Size = New System.Drawing.Size(220, 20)
        Me.txtPassword.UseSystemPasswordChar = True
        Me.txtPassword.Name = "txtPassword"
        '
        'lblConfirmPass
        '
        Me.lblConfirmPass.Location = New System.Drawing.Point(12, 80)
        Me.lblConfirmPass.Size = New System.Drawing.Size(120, 20)
        Me.lblConfirmPass.Text = "Confirm Password:"
        Me.lblConfirmPass.Name = "lblConfirmPass"
        '
        'txtConfirmPass
        '
        Me.txtConfirmPass.Location = New System.Drawing.Point(140, 76)
        Me.txtConfirmPass.Size = New System.Drawing.Size(220, 20)
        Me.txtConfirmPass.UseSystemPasswordChar = True
        Me.txtConfirmPass.Name = "txtConfirmPass"
        '
        'lblRule
        '
        Me.lblRule.Location = New System.Drawing.Point(12, 108)
        Me.lblRule.Size = New System.Drawing.Size(420, 34)
        Me.lblRule.Text = "The password must be 8-14 characters with a letter, a digit and a symbol."
        Me.lblRule.Name = "lblRule"
        '
        'CreateAccountStep1
        '
        Me.ClientSize = New System.Drawing.Size(440, 150)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.lblConfirmPass)
        Me.Controls.Add(Me.txtConfirmPass)
        Me.Controls.Add(Me.lblRule)
        Me.Name = "CreateAccountStep1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblConfirmPass As System.Windows.Forms.Label
    Friend WithEvents txtConfirmPass As System.Windows.Forms.TextBox
    Friend WithEvents lblRule As System.Windows.Forms.Label
End Class
