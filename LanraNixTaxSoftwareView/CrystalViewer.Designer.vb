<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CrystalViewer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CRviewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.btReport = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'CRviewer
        '
        Me.CRviewer.ActiveViewIndex = -1
        Me.CRviewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CRviewer.Cursor = System.Windows.Forms.Cursors.Default
        Me.CRviewer.DisplayBackgroundEdge = False
        Me.CRviewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CRviewer.EnableDrillDown = False
        Me.CRviewer.EnableRefresh = False
        Me.CRviewer.EnableToolTips = False
        Me.CRviewer.Location = New System.Drawing.Point(0, 0)
        Me.CRviewer.Name = "CRviewer"
        Me.CRviewer.ShowCloseButton = False
        Me.CRviewer.ShowCopyButton = False
        Me.CRviewer.ShowGroupTreeButton = False
        Me.CRviewer.ShowLogo = False
        Me.CRviewer.ShowParameterPanelButton = False
        Me.CRviewer.ShowRefreshButton = False
        Me.CRviewer.ShowTextSearchButton = False
        Me.CRviewer.Size = New System.Drawing.Size(702, 456)
        Me.CRviewer.TabIndex = 0
        Me.CRviewer.TabStop = False
        Me.CRviewer.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        '
        'btReport
        '
        Me.btReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btReport.AutoSize = True
        Me.btReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btReport.Location = New System.Drawing.Point(574, 12)
        Me.btReport.Name = "btReport"
        Me.btReport.Size = New System.Drawing.Size(116, 30)
        Me.btReport.TabIndex = 1
        Me.btReport.TabStop = False
        Me.btReport.Text = "View Payee List"
        Me.btReport.UseVisualStyleBackColor = True
        Me.btReport.Visible = False
        '
        'CrystalViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(702, 456)
        Me.Controls.Add(Me.btReport)
        Me.Controls.Add(Me.CRviewer)
        Me.MinimizeBox = False
        Me.Name = "CrystalViewer"
        Me.ShowIcon = False
        Me.Text = "Viewer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CRviewer As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents btReport As System.Windows.Forms.Button
End Class
