<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistration
    Inherits System.Windows.Forms.Form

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
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.lblKey = New System.Windows.Forms.Label()
        Me.txtProductKey = New System.Windows.Forms.TextBox()
        Me.cmdRegister = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(12, 12)
        Me.lblInfo.Size = New System.Drawing.Size(396, 40)
        Me.lblInfo.Text = "Enter the product key you received with your purchase to register the software."
        Me.lblInfo.Name = "lblInfo"
        '
        'lblKey
        '
        Me.lblKey.Location = New System.Drawing.Point(12, 62)
        Me.lblKey.Size = New System.Drawing.Size(90, 20)
        Me.lblKey.Text = "Product Key:"
        Me.lblKey.Name = "lblKey"
        '
        'txtProductKey
        '
        Me.txtProductKey.Location = New System.Drawing.Point(108, 60)
        Me.txtProductKey.Size = New System.Drawing.Size(300, 20)
        Me.txtProductKey.Name = "txtProductKey"
        '
        'cmdRegister
        '
        Me.cmdRegister.Location = New System.Drawing.Point(222, 130)
        Me.cmdRegister.Size = New System.Drawing.Size(90, 26)
        Me.cmdRegister.Text = "Register"
        Me.cmdRegister.Name = "cmdRegister"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(318, 130)
        Me.cmdCancel.Size = New System.Drawing.Size(90, 26)
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.Name = "cmdCancel"
        '
        'frmRegistration
        '
        Me.ClientSize = New System.Drawing.Size(420, 170)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.lblKey)
        Me.Controls.Add(Me.txtProductKey)
        Me.Controls.Add(Me.cmdRegister)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Register Your Software"
        Me.CancelButton = Me.cmdCancel
        Me.Name = "frmRegistration"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents lblKey As System.Windows.Forms.Label
    Friend WithEvents txtProductKey As System.Windows.Forms.TextBox
    Friend WithEvents cmdRegister As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
