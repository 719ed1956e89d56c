<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RollOverMsg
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
        Me.picEfileMsg = New System.Windows.Forms.PictureBox()
        Me.pnlEfileACAmsg = New System.Windows.Forms.Panel()
        Me.lblEfileACA = New System.Windows.Forms.Label()
        Me.picTestPrint = New System.Windows.Forms.PictureBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'picEfileMsg
        '
        Me.picEfileMsg.Location = New System.Drawing.Point(2, 2)
        Me.picEfileMsg.Size = New System.Drawing.Size(520, 220)
        Me.picEfileMsg.Name = "picEfileMsg"
        '
        'pnlEfileACAmsg
        '
        Me.pnlEfileACAmsg.Location = New System.Drawing.Point(2, 2)
        Me.pnlEfileACAmsg.Size = New System.Drawing.Size(460, 170)
        Me.pnlEfileACAmsg.Visible = False
        Me.pnlEfileACAmsg.Name = "pnlEfileACAmsg"
        '
        'lblEfileACA
        '
        Me.lblEfileACA.Location = New System.Drawing.Point(8, 8)
        Me.lblEfileACA.Size = New System.Drawing.Size(440, 150)
        Me.lblEfileACA.Text = "E-filing your ACA forms saves printing and mailing, gives you the IRS acknowledgement on-line and keeps the filings available to you."
        Me.lblEfileACA.Name = "lblEfileACA"
        Me.pnlEfileACAmsg.Controls.Add(Me.lblEfileACA)
        '
        'picTestPrint
        '
        Me.picTestPrint.Location = New System.Drawing.Point(2, 2)
        Me.picTestPrint.Size = New System.Drawing.Size(440, 180)
        Me.picTestPrint.Visible = False
        Me.picTestPrint.Name = "picTestPrint"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(430, 230)
        Me.cmdOK.Size = New System.Drawing.Size(90, 26)
        Me.cmdOK.Text = "OK"
        Me.cmdOK.Name = "cmdOK"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(330, 230)
        Me.cmdClose.Size = New System.Drawing.Size(90, 26)
        Me.cmdClose.Text = "Close"
        Me.cmdClose.Name = "cmdClose"
        '
        'RollOverMsg
        '
        Me.ClientSize = New System.Drawing.Size(540, 300)
        Me.Controls.Add(Me.picEfileMsg)
        Me.Controls.Add(Me.pnlEfileACAmsg)
        Me.Controls.Add(Me.picTestPrint)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.Name = "RollOverMsg"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents picEfileMsg As System.Windows.Forms.PictureBox
    Friend WithEvents pnlEfileACAmsg As System.Windows.Forms.Panel
    Friend WithEvents lblEfileACA As System.Windows.Forms.Label
    Friend WithEvents picTestPrint As System.Windows.Forms.PictureBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
