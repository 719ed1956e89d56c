<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EFIleOnScreen
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabACA = New System.Windows.Forms.TabControl()
        Me.SuspendLayout()
        Me.TabControl1.Location = New System.Drawing.Point(2, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(340, 560)
        AddSteps(Me.TabControl1, "1. Choose Single or Multiple Payers.", "2. Choose the form type, then the payer.", "3. Select the recipients to e-file and click E-File.", "4. Check the status under E-File > Check Status of E-filed Forms.")
        Me.tabACA.Location = New System.Drawing.Point(350, 2)
        Me.tabACA.Name = "tabACA"
        Me.tabACA.Size = New System.Drawing.Size(340, 560)
        AddSteps(Me.tabACA, "1. Choose Single or Multiple Companies.", "2. Choose Form 1095-B or 1095-C, then the company.", "3. Select the employees to e-file and click E-File.", "4. Complete the 1094-C on the e-file site when asked.")
        Me.ClientSize = New System.Drawing.Size(384, 560)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.tabACA)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "EFIleOnScreen"
        Me.Text = "E-file On-Screen Instructions"
        Me.ResumeLayout(False)
    End Sub

    Private Shared Sub AddSteps(ByVal tabs As System.Windows.Forms.TabControl, ParamArray steps() As String)
        For i = 0 To steps.Length - 1
            Dim page As New System.Windows.Forms.TabPage("Step " & (i + 1))
            page.Controls.Add(New System.Windows.Forms.Label With {.Text = steps(i), .Dock = System.Windows.Forms.DockStyle.Fill, .Padding = New System.Windows.Forms.Padding(8)})
            tabs.TabPages.Add(page)
        Next
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabACA As System.Windows.Forms.TabControl
End Class
