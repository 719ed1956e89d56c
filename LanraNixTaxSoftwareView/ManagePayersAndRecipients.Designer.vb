<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ManagePayersAndRecipients
    Inherits System.Windows.Forms.Form

    Friend WithEvents lstPayers As ListBox
    Friend WithEvents lstRecipients As ListBox
    Friend WithEvents btnNewPayer As Button
    Friend WithEvents btnEditPayer As Button
    Friend WithEvents btnDeletePayer As Button
    Friend WithEvents btnNewRecipient As Button
    Friend WithEvents btnEditRecipient As Button
    Friend WithEvents btnDeleteRecipient As Button
    Friend WithEvents btnClose As Button

    Private Sub InitializeComponent()
        lstPayers = New ListBox With {.Location = New Point(12, 30), .Size = New Size(330, 350), .Name = "lstPayers"}
        lstRecipients = New ListBox With {.Location = New Point(360, 30), .Size = New Size(400, 350), .Name = "lstRecipients"}
        btnNewPayer = New Button With {.Text = "New Payer", .Location = New Point(12, 390), .Size = New Size(100, 26)}
        btnEditPayer = New Button With {.Text = "Edit Payer", .Location = New Point(127, 390), .Size = New Size(100, 26)}
        btnDeletePayer = New Button With {.Text = "Delete Payer", .Location = New Point(242, 390), .Size = New Size(100, 26)}
        btnNewRecipient = New Button With {.Text = "New Recipient", .Location = New Point(360, 390), .Size = New Size(110, 26)}
        btnEditRecipient = New Button With {.Text = "Edit Recipient", .Location = New Point(480, 390), .Size = New Size(110, 26)}
        btnDeleteRecipient = New Button With {.Text = "Delete Recipient", .Location = New Point(600, 390), .Size = New Size(110, 26)}
        btnClose = New Button With {.Text = "Close", .Location = New Point(685, 430), .Size = New Size(75, 26)}
        SuspendLayout()
        Controls.AddRange(New Control() {
            New Label With {.Text = "Payers", .Location = New Point(12, 10), .AutoSize = True},
            New Label With {.Text = "Recipients of the chosen payer", .Location = New Point(360, 10), .AutoSize = True},
            lstPayers, lstRecipients, btnNewPayer, btnEditPayer, btnDeletePayer, btnNewRecipient, btnEditRecipient, btnDeleteRecipient, btnClose})
        ClientSize = New Size(775, 470)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        Name = "ManagePayersAndRecipients"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Payers & Recipients"
        ResumeLayout(False)
    End Sub
End Class
