<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PayeesErr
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
        Me.dgvErrors = New System.Windows.Forms.DataGridView()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'dgvErrors
        '
        Me.dgvErrors.Location = New System.Drawing.Point(12, 12)
        Me.dgvErrors.Size = New System.Drawing.Size(676, 340)
        Me.dgvErrors.ReadOnly = True
        Me.dgvErrors.AllowUserToAddRows = False
        Me.dgvErrors.Name = "dgvErrors"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(598, 362)
        Me.cmdClose.Size = New System.Drawing.Size(90, 26)
        Me.cmdClose.Text = "Close"
        Me.cmdClose.Name = "cmdClose"
        '
        'PayeesErr
        '
        Me.ClientSize = New System.Drawing.Size(700, 400)
        Me.Controls.Add(Me.dgvErrors)
        Me.Controls.Add(Me.cmdClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Import Error List"
        Me.Name = "PayeesErr"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvErrors As System.Windows.Forms.DataGridView
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
