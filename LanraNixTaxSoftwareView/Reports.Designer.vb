<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Reports
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblReport = New System.Windows.Forms.Label()
        Me.cboReports = New System.Windows.Forms.ComboBox()
        Me.lblForm = New System.Windows.Forms.Label()
        Me.cboForm = New System.Windows.Forms.ComboBox()
        Me.lblPayer = New System.Windows.Forms.Label()
        Me.cboPayer = New System.Windows.Forms.ComboBox()
        Me.cmdView = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.lblReport.AutoSize = True
        Me.lblReport.Location = New System.Drawing.Point(12, 15)
        Me.lblReport.Text = "Report:"
        Me.cboReports.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReports.Location = New System.Drawing.Point(100, 12)
        Me.cboReports.Name = "cboReports"
        Me.cboReports.Size = New System.Drawing.Size(220, 21)
        Me.cboReports.TabIndex = 0
        Me.lblForm.AutoSize = True
        Me.lblForm.Location = New System.Drawing.Point(12, 45)
        Me.lblForm.Text = "Tax Form:"
        Me.cboForm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboForm.Location = New System.Drawing.Point(100, 42)
        Me.cboForm.Name = "cboForm"
        Me.cboForm.Size = New System.Drawing.Size(220, 21)
        Me.cboForm.TabIndex = 1
        Me.lblPayer.AutoSize = True
        Me.lblPayer.Location = New System.Drawing.Point(12, 75)
        Me.lblPayer.Text = "Payer:"
        Me.cboPayer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayer.Location = New System.Drawing.Point(100, 72)
        Me.cboPayer.Name = "cboPayer"
        Me.cboPayer.Size = New System.Drawing.Size(220, 21)
        Me.cboPayer.TabIndex = 2
        Me.cmdView.Location = New System.Drawing.Point(164, 108)
        Me.cmdView.Name = "cmdView"
        Me.cmdView.Size = New System.Drawing.Size(75, 23)
        Me.cmdView.TabIndex = 3
        Me.cmdView.Text = "View"
        Me.cmdClose.Location = New System.Drawing.Point(245, 108)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 4
        Me.cmdClose.Text = "Close"
        Me.AcceptButton = Me.cmdView
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(332, 143)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblReport, Me.cboReports, Me.lblForm, Me.cboForm, Me.lblPayer, Me.cboPayer, Me.cmdView, Me.cmdClose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Reports"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Reports"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lblReport As System.Windows.Forms.Label
    Public WithEvents cboReports As System.Windows.Forms.ComboBox
    Friend WithEvents lblForm As System.Windows.Forms.Label
    Friend WithEvents cboForm As System.Windows.Forms.ComboBox
    Friend WithEvents lblPayer As System.Windows.Forms.Label
    Friend WithEvents cboPayer As System.Windows.Forms.ComboBox
    Friend WithEvents cmdView As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
