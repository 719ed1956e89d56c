<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Instructions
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
        Me.lstInstructions = New System.Windows.Forms.ListBox()
        Me.cmdOpen = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lstInstructions
        '
        Me.lstInstructions.Location = New System.Drawing.Point(12, 12)
        Me.lstInstructions.Size = New System.Drawing.Size(336, 260)
        Me.lstInstructions.Name = "lstInstructions"
        '
        'cmdOpen
        '
        Me.cmdOpen.Location = New System.Drawing.Point(162, 282)
        Me.cmdOpen.Size = New System.Drawing.Size(90, 26)
        Me.cmdOpen.Text = "Open"
        Me.cmdOpen.Name = "cmdOpen"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(258, 282)
        Me.cmdClose.Size = New System.Drawing.Size(90, 26)
        Me.cmdClose.Text = "Close"
        Me.cmdClose.Name = "cmdClose"
        '
        'Instructions
        '
        Me.ClientSize = New System.Drawing.Size(360, 320)
        Me.Controls.Add(Me.lstInstructions)
        Me.Controls.Add(Me.cmdOpen)
        Me.Controls.Add(Me.cmdClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tax Form Instructions"
        Me.Name = "Instructions"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lstInstructions As System.Windows.Forms.ListBox
    Friend WithEvents cmdOpen As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
