<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EfileMsg
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblMsg1 = New System.Windows.Forms.Label()
        Me.lblMsg2 = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.lblMsg1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMsg1.Text = "Print copy A only when you file on paper. E-file the IRS copy from the E-File menu: no forms to mail, no 1096 or W-3 to print."
        Me.Panel1.Controls.Add(Me.lblMsg1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(264, 120)
        Me.Panel1.Visible = False
        Me.lblMsg2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMsg2.Text = "E-file the IRS copy from the E-File menu."
        Me.Panel2.Controls.Add(Me.lblMsg2)
        Me.Panel2.Location = New System.Drawing.Point(8, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(264, 80)
        Me.Panel2.Visible = False
        Me.cmdClose.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.cmdClose.Location = New System.Drawing.Point(197, 148)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.Text = "Close"
        Me.ClientSize = New System.Drawing.Size(280, 176)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1, Me.Panel2, Me.cmdClose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "EfileMsg"
        Me.Text = "E-File"
        Me.ResumeLayout(False)
    End Sub

    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblMsg1 As System.Windows.Forms.Label
    Friend WithEvents lblMsg2 As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
