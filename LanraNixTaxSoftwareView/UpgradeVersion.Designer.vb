<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpgradeVersion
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
        Me.cmdUpgrade = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(12, 12)
        Me.lblInfo.Size = New System.Drawing.Size(396, 50)
        Me.lblInfo.Text = "LaserLink XL users receive unlimited free e-file. Upgrade to the XL version to use it."
        Me.lblInfo.Name = "lblInfo"
        '
        'cmdUpgrade
        '
        Me.cmdUpgrade.Location = New System.Drawing.Point(222, 100)
        Me.cmdUpgrade.Size = New System.Drawing.Size(90, 26)
        Me.cmdUpgrade.Text = "Upgrade"
        Me.cmdUpgrade.Name = "cmdUpgrade"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(318, 100)
        Me.cmdCancel.Size = New System.Drawing.Size(90, 26)
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.Name = "cmdCancel"
        '
        'UpgradeVersion
        '
        Me.ClientSize = New System.Drawing.Size(420, 140)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.cmdUpgrade)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Upgrade to XL Version"
        Me.Name = "UpgradeVersion"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents cmdUpgrade As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
