<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NoConnection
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
        Me.lbCheckInternet = New System.Windows.Forms.Label()
        Me.lbRegister = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbCheckInternet
        '
        Me.lbCheckInternet.Location = New System.Drawing.Point(30, 12)
        Me.lbCheckInternet.Size = New System.Drawing.Size(360, 40)
        Me.lbCheckInternet.Text = "Unable to check for updates. Please check your internet connection."
        Me.lbCheckInternet.Name = "lbCheckInternet"
        '
        'lbRegister
        '
        Me.lbRegister.Location = New System.Drawing.Point(30, 52)
        Me.lbRegister.Size = New System.Drawing.Size(360, 20)
        Me.lbRegister.Text = "Registration requires an internet connection."
        Me.lbRegister.Name = "lbRegister"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(298, 92)
        Me.cmdClose.Size = New System.Drawing.Size(90, 26)
        Me.cmdClose.Text = "Close"
        Me.cmdClose.Name = "cmdClose"
        '
        'NoConnection
        '
        Me.ClientSize = New System.Drawing.Size(400, 130)
        Me.Controls.Add(Me.lbCheckInternet)
        Me.Controls.Add(Me.lbRegister)
        Me.Controls.Add(Me.cmdClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "No Internet Connection"
        Me.CancelButton = Me.cmdClose
        Me.Name = "NoConnection"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbCheckInternet As System.Windows.Forms.Label
    Friend WithEvents lbRegister As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
