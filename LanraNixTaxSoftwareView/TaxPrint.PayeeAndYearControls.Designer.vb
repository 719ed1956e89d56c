Partial Friend Class TaxPrint
    Inherits System.Windows.Forms.Form

    Public WithEvents lbl2ndForm As Label
    Public WithEvents Label9 As Label
    Public WithEvents Label4 As Label
    Public WithEvents lblLine As Label
    Public WithEvents fraAlign As GroupBox
    Public WithEvents txtRecipId As TextBox
    Public WithEvents txtID As TextBox
    Public WithEvents lstPayees As ListBox
    Public WithEvents cboSort As ComboBox
    Public WithEvents cboPayer As ComboBox
    Public WithEvents opt1094C As RadioButton
    Public WithEvents opt1094B As RadioButton
    Public WithEvents opt1095C As RadioButton
    Public WithEvents opt1095B As RadioButton
    Public WithEvents opt98 As RadioButton
    Public WithEvents opt3921 As RadioButton
    Public WithEvents opt3922 As RadioButton
    Public WithEvents opt5498ESA As RadioButton
    Public WithEvents optW2G As RadioButton
    Public WithEvents opt5498 As RadioButton
    Public WithEvents opt98T As RadioButton
    Public WithEvents opt98E As RadioButton
    Public WithEvents opt5498MSA As RadioButton
    Public WithEvents Frame8 As GroupBox
    Public WithEvents txtLink As TextBox
    Public WithEvents lstSSN As ListBox
    Public WithEvents cboState3C As ComboBox
    Public WithEvents cboYear As ComboBox
    Public WithEvents Label11 As Label
    Public WithEvents lblYear As Label
    Public WithEvents fraYear As GroupBox
    Public WithEvents cboYearW2C As ComboBox
    Public WithEvents Label13 As Label
    Public WithEvents fraYearW2C As GroupBox
    Public WithEvents chkSecondForm As CheckBox
    Public WithEvents lblTopList As Label
    Public WithEvents lblBottomList As Label
    Public WithEvents lbMoveRecipient As Label
    Public WithEvents Label14 As Label
    Public WithEvents lblAnalysis As Label
    Public WithEvents lblCount As Label
    Public WithEvents lblMessage As Label
    Public WithEvents lbSort As Label
    Public WithEvents lbPayer As Label
End Class
