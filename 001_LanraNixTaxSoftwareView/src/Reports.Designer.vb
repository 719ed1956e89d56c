<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Reports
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
        Me.lblReports = New System.Windows.Forms.Label()
        Me.cboReports = New System.Windows.Forms.ComboBox()
        Me.cmdPreview = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblReports
        '
        Me.lblReports.Location = New System.Drawing.Point(12, 16)
        Me.lblReports.Size = New System.Drawing.Size(90, 20)
        Me.lblReports.Text = "Report:"
        Me.lblReports.Name = "lblReports"
        '
        'cboReports
        '
        Me.cboReports.Location = New System.Drawing.Point(108, 12)
        Me.cboReports.Size = New System.Drawing.Size(300, 21)
        Me.cboReports.Name = "cboReports"
        '
        'cmdPreview
        '
        Me.cmdPreview.Location = New System.Drawing.Point(222, 90)
        Me.cmdPreview.Size = New System.Drawing.Size(90, 26)
        Me.cmdPreview.Text = "Preview"
        Me.cmdPreview.Name = "cmdPreview"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(318, 90)
        Me.cmdClose.Size = New System.Drawing.Size(90, 26)
        Me.cmdClose.Text = "Close"
        Me.cmdClose.Name = "cmdClose"
        '
        'Reports
        '
        Me.ClientSize = New System.Drawing.Size(420, 130)
        Me.Controls.Add(Me.lblReports)
        Me.Controls.Add(Me.cboReports)
        Me.Controls.Add(Me.cmdPreview)
        Me.Controls.Add(Me.cmdClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Payers & Recipients Reports"
        Me.Name = "Reports"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblReports As System.Windows.Forms.Label
    Friend WithEvents cboReports As System.Windows.Forms.ComboBox
    Friend WithEvents cmdPreview As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
