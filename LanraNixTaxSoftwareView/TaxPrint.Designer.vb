<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaxPrint
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdAlign As System.Windows.Forms.Button
    Friend WithEvents txtStateId As System.Windows.Forms.TextBox
    Friend WithEvents lblStateCorrect As System.Windows.Forms.Label
    Friend WithEvents lblStateIdCorrect As System.Windows.Forms.Label
    Friend WithEvents lblStateReported As System.Windows.Forms.Label
    Friend WithEvents lblStateIdReported As System.Windows.Forms.Label
    Friend WithEvents btCallView As System.Windows.Forms.Button
End Class
