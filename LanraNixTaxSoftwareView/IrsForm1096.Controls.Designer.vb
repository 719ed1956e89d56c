Partial Class IrsForm1096
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents txt5498QA As System.Windows.Forms.TextBox
    Friend WithEvents txt1099QA As System.Windows.Forms.TextBox
    Friend WithEvents txt1099H As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txt1099K As System.Windows.Forms.TextBox
    Friend WithEvents txt1097BTC As System.Windows.Forms.TextBox
    Friend WithEvents txt3921 As System.Windows.Forms.TextBox
    Friend WithEvents txt3922 As System.Windows.Forms.TextBox
    Friend WithEvents txt1098C As System.Windows.Forms.TextBox
    Friend WithEvents txt5498ESA As System.Windows.Forms.TextBox
    Friend WithEvents txt1098Q As System.Windows.Forms.TextBox
    Friend WithEvents txt1099CAP As System.Windows.Forms.TextBox
    Friend WithEvents txt1099Q As System.Windows.Forms.TextBox
    Friend WithEvents txt5498MSA As System.Windows.Forms.TextBox
    Friend WithEvents txt5498 As System.Windows.Forms.TextBox
    Friend WithEvents txt1099S As System.Windows.Forms.TextBox
    Friend WithEvents txt1099R As System.Windows.Forms.TextBox
    Friend WithEvents txtPATR As System.Windows.Forms.TextBox
    Friend WithEvents txt1099OID As System.Windows.Forms.TextBox
    Friend WithEvents txt1099MSA As System.Windows.Forms.TextBox
    Friend WithEvents txtLTC As System.Windows.Forms.TextBox
    Friend WithEvents txtINT As System.Windows.Forms.TextBox
    Friend WithEvents txt1099G As System.Windows.Forms.TextBox
    Friend WithEvents txtDIV As System.Windows.Forms.TextBox
    Friend WithEvents txt1099C As System.Windows.Forms.TextBox
    Friend WithEvents txt1099B As System.Windows.Forms.TextBox
    Friend WithEvents txt1099A As System.Windows.Forms.TextBox
    Friend WithEvents txt1098T As System.Windows.Forms.TextBox
    Friend WithEvents txt1098E As System.Windows.Forms.TextBox
    Friend WithEvents txt1098 As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblRecordUpdated As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblFormYear As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
