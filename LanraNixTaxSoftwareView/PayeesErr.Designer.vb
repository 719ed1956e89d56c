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
        Me.cboList = New System.Windows.Forms.ComboBox()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cboList
        '
        Me.cboList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboList.Location = New System.Drawing.Point(12, 12)
        Me.cboList.Size = New System.Drawing.Size(400, 21)
        Me.cboList.Name = "cboList"
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(498, 362)
        Me.cmdPrint.Size = New System.Drawing.Size(90, 26)
        Me.cmdPrint.Text = "View/Print"
        Me.cmdPrint.Name = "cmdPrint"
        '
        'dgvErrors
        '
        Me.dgvErrors.Location = New System.Drawing.Point(12, 42)
        Me.dgvErrors.Size = New System.Drawing.Size(676, 310)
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
        Me.Controls.Add(Me.cboList)
        Me.Controls.Add(Me.cmdPrint)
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
    Friend WithEvents cboList As System.Windows.Forms.ComboBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
End Class
