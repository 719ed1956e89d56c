<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TutorialOnScreen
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
        Me.tabTutorial = New System.Windows.Forms.TabControl()
        Me.TabACAguide = New System.Windows.Forms.TabControl()
        Me.SuspendLayout()
        Me.tabTutorial.Location = New System.Drawing.Point(0, 0)
        Me.tabTutorial.Size = New System.Drawing.Size(360, 220)
        Me.tabTutorial.Name = "tabTutorial"
        Me.tabTutorial.TabPages.Add(NewPage("Welcome", "Welcome. These pages walk you through the program one step at a time. Keep this window open beside the program while you work."))
        Me.tabTutorial.TabPages.Add(NewPage("Payers", "Step 1: Payers && Recipients > Manage Payers && Recipients. Add each payer (company) and its recipients with their tax ids and addresses."))
        Me.tabTutorial.TabPages.Add(NewPage("Recipients", "Step 2: Check the recipient list of each payer. A recipient's data is used on every form made for it."))
        Me.tabTutorial.TabPages.Add(NewPage("Tax Forms", "Step 3: Tax Forms > choose the form. Select the payer on the left, pick a recipient, fill in the boxes and click Save."))
        Me.tabTutorial.TabPages.Add(NewPage("Print", "Step 4: Print Forms > Print Tax Forms. Choose the payer and the form, select the recipients and print on plain paper or pre-printed forms."))
        Me.TabACAguide.Location = New System.Drawing.Point(0, 0)
        Me.TabACAguide.Size = New System.Drawing.Size(360, 220)
        Me.TabACAguide.Name = "TabACAguide"
        Me.TabACAguide.TabPages.Add(NewPage("Welcome", "Welcome. These pages walk you through the ACA forms one step at a time."))
        Me.TabACAguide.TabPages.Add(NewPage("Companies", "Step 1: Companies && Employees > Manage Companies && Employees. Add the company and its employees."))
        Me.TabACAguide.TabPages.Add(NewPage("Employees", "Step 2: Check each employee's SSN, name and address."))
        Me.TabACAguide.TabPages.Add(NewPage("ACA Forms", "Step 3: Tax Forms > 1095-C or 1095-B. Select the company, pick an employee, enter the coverage and click Save; then prepare the 1094 transmittal."))
        Me.TabACAguide.TabPages.Add(NewPage("Print", "Step 4: Print Forms > Print Tax Forms. Choose the company and the form and print."))
        Me.TabACAguide.Visible = False
        Me.ClientSize = New System.Drawing.Size(360, 220)
        Me.Controls.Add(Me.tabTutorial)
        Me.Controls.Add(Me.TabACAguide)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.Text = "On-Screen Instructions"
        Me.Name = "TutorialOnScreen"
        Me.ResumeLayout(False)

    End Sub

    Private Shared Function NewPage(ByVal title As String, ByVal text As String) As System.Windows.Forms.TabPage
        Dim page As New System.Windows.Forms.TabPage(title)
        page.Controls.Add(New System.Windows.Forms.Label With {.Text = text, .Dock = System.Windows.Forms.DockStyle.Fill, .Padding = New System.Windows.Forms.Padding(8)})
        Return page
    End Function

    Public WithEvents tabTutorial As System.Windows.Forms.TabControl
    Public WithEvents TabACAguide As System.Windows.Forms.TabControl
End Class
