<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FteCalculator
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
        Me.dgvHours = New System.Windows.Forms.DataGridView()
        Me.colEmployee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colHours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblResult = New System.Windows.Forms.Label()
        Me.cmdCalculate = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'dgvHours
        '
        Me.dgvHours.Location = New System.Drawing.Point(12, 12)
        Me.dgvHours.Size = New System.Drawing.Size(396, 240)
        Me.dgvHours.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colEmployee, Me.colHours})
        Me.dgvHours.Name = "dgvHours"
        '
        'colEmployee
        '
        Me.colEmployee.HeaderText = "Employee"
        Me.colEmployee.Width = 200
        Me.colEmployee.Name = "colEmployee"
        '
        'colHours
        '
        Me.colHours.HeaderText = "Hours in the month"
        Me.colHours.Width = 140
        Me.colHours.Name = "colHours"
        '
        'lblResult
        '
        Me.lblResult.Location = New System.Drawing.Point(12, 258)
        Me.lblResult.Size = New System.Drawing.Size(396, 54)
        Me.lblResult.Text = "Enter each employee's hours of service in the month, then click Calculate."
        Me.lblResult.Name = "lblResult"
        '
        'cmdCalculate
        '
        Me.cmdCalculate.Location = New System.Drawing.Point(222, 320)
        Me.cmdCalculate.Size = New System.Drawing.Size(90, 26)
        Me.cmdCalculate.Text = "Calculate"
        Me.cmdCalculate.Name = "cmdCalculate"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(318, 320)
        Me.cmdClose.Size = New System.Drawing.Size(90, 26)
        Me.cmdClose.Text = "Close"
        Me.cmdClose.Name = "cmdClose"
        '
        'FteCalculator
        '
        Me.ClientSize = New System.Drawing.Size(420, 360)
        Me.Controls.Add(Me.dgvHours)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.cmdCalculate)
        Me.Controls.Add(Me.cmdClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FTE Calculator"
        Me.Name = "FteCalculator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvHours As System.Windows.Forms.DataGridView
    Friend WithEvents colEmployee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHours As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents cmdCalculate As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
