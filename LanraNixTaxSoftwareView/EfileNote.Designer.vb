<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EfileNote
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblNote
        '
        Me.lblNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Padding = New System.Windows.Forms.Padding(8)
        Me.lblNote.Text = "Note: only forms not yet e-filed are listed to e-file. Forms sent are marked e-filed; " &
            "use Reset only for forms the e-file site did not receive, or duplicate filings may occur. " &
            "Check the status of e-filed forms under E-File > Check Status of E-filed Forms."
        '
        'EfileNote
        '
        Me.ClientSize = New System.Drawing.Size(300, 130)
        Me.Controls.Add(Me.lblNote)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "EfileNote"
        Me.Text = "E-file Note"
        Me.ResumeLayout(False)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents lblNote As System.Windows.Forms.Label
End Class
