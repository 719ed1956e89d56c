' A user control for editing one tax form record, backed by a single IrsForm1098VM held in _VM.
' SetNewViewModel (new record) or SetViewModel (existing record) loads data into _VM, redraws the
' controls, clears bChange and enables the control. Save copies the controls into _VM, checks that
' a recipient is chosen, validates with _1098Validator unless a corrected zero-balance case
' applies, and stores through UpdateTaxData. Delete removes the record through _VM, clears the
' controls and disables the control. bChange is the shared unsaved-edit flag that Changes reports.
Imports LanraNix.TaxSoftware.ViewModel

Partial Public Class IrsForm1098UC
    Inherits System.Windows.Forms.UserControl

    Public WithEvents txtPointPaid As System.Windows.Forms.TextBox
    Public WithEvents txtAccontNum As System.Windows.Forms.TextBox
    Public WithEvents txtOutStandingMor As System.Windows.Forms.TextBox
    Public WithEvents txtMortgageIns As System.Windows.Forms.TextBox
    Public WithEvents txtMortage As System.Windows.Forms.TextBox
    Public WithEvents txtRefundOverpaid As System.Windows.Forms.TextBox
    Public WithEvents txtPropertyAddress2 As System.Windows.Forms.TextBox
    Public WithEvents txtPropertyAddress1 As System.Windows.Forms.TextBox
    Public WithEvents txtPropetyDescription3 As System.Windows.Forms.TextBox
    Public WithEvents txtPropetyDescription2 As System.Windows.Forms.TextBox
    Public WithEvents txtPropetyDescription1 As System.Windows.Forms.TextBox
    Public WithEvents txtTaxpayerNo As System.Windows.Forms.TextBox
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents txtOther2 As System.Windows.Forms.TextBox
    Public WithEvents txtOther1 As System.Windows.Forms.TextBox
    Public WithEvents Label32 As System.Windows.Forms.Label
    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents txtMortgagedNum As System.Windows.Forms.TextBox
    Public WithEvents Label38 As System.Windows.Forms.Label
    Public WithEvents txtFilerName As System.Windows.Forms.TextBox
    Public WithEvents txtFilerAddressLine1 As System.Windows.Forms.TextBox
    Public WithEvents txtFilerAddressLine2 As System.Windows.Forms.TextBox
    Public WithEvents txtFilerAddressCityStateZip As System.Windows.Forms.TextBox
    Public WithEvents txtFilerPhone As System.Windows.Forms.TextBox
    Public WithEvents txtRecipientNameSuffix As System.Windows.Forms.TextBox
    Public WithEvents txtRecipientNameLast As System.Windows.Forms.TextBox
    Public WithEvents txtRecipientNameFirst As System.Windows.Forms.TextBox
    Public WithEvents txtRecipientNameMiddleInitial As System.Windows.Forms.TextBox
    Public WithEvents txtRecipientAddressLine1 As System.Windows.Forms.TextBox
    Public WithEvents txtRecipientAddressLine2 As System.Windows.Forms.TextBox
    Public WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents txtRecipientAddressCityStateZip As System.Windows.Forms.TextBox
    Public WithEvents Label45 As System.Windows.Forms.Label
    Public WithEvents lblTaxCount As System.Windows.Forms.Label
    Public WithEvents Label41 As System.Windows.Forms.Label
    Public WithEvents lblClientId As System.Windows.Forms.TextBox
    Public WithEvents txtPropertyAddress3 As System.Windows.Forms.TextBox
    Public WithEvents txtPropetyDescription4 As System.Windows.Forms.TextBox
    Public WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Public WithEvents lblEfileMsg As System.Windows.Forms.Label
    Public WithEvents dtpOrigination As System.Windows.Forms.TextBox

    Public bChange As Boolean = False
    ''' <summary>
    ''' Created once with the control from whatever _CurrentRecipientVM holds at that moment. The
    ''' load methods reuse this instance rather than replacing it.
    ''' </summary>
    Public _VM As New IrsForm1098VM(_CurrentRecipientVM)

    Public Property CurrentMdiHostVM() As MdiHostVM
        Get
            ' A plain wrapper over _CurrMdiHostVM with no extra logic.
            Return _CurrMdiHostVM
        End Get
        Set(ByVal value As MdiHostVM)
            _CurrMdiHostVM = value
        End Set
    End Property

    Public Sub New()
        ' Make the call to InitializeComponent first
        InitializeComponent()
        bChange = False
    End Sub

    ''' <summary>
    '''  Deletes the selected taxUpdateTaxData data and clears it from the view
    ''' </summary>
    Public Sub Delete()
        _VM.Delete()
        ResetTaxData()
        ResetPayerAndRecipientData()

        ' The control stays disabled until SetViewModel or SetNewViewModel enables it again.
        Me.Enabled = False
        bChange = False
    End Sub
    ''' <summary>
    ''' Reports unsaved edits. Loading, deleting or a save clears the flag.
    ''' </summary>
    Public Function Changes() As Boolean
        If bChange Then
            Return True

        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Null or empty input gives False. Otherwise the value is trimmed and its commas are removed,
    ''' and only a FormatNumber result of exactly "0" or "0.00" counts as zero. For example, "1,000"
    ''' becomes "1000" before formatting and does not match.
    ''' </summary>
    Public Function CheckAmtZero(ByVal Num As String) As Boolean
        If String.IsNullOrEmpty(Num) = True Then
            Return False
        End If

        If ValidationList.FormatNumber((Num.Trim.Replace(",", String.Empty)), True).ToString() = "0" Or
    ValidationList.FormatNumber((Num.Trim.Replace(",", String.Empty)), True).ToString() = "0.00" Then
            Return True
        End If
        Return False
    End Function

    Public Function Save() As Dictionary(Of String, String)

        ' Must run first so that the validator and UpdateTaxData see the current text. The
        ' recipient check below still reads the text boxes directly.
        Me.CopyViewToVm()

        ' Fails only when both the first name and the company name are empty. The method then
        ' returns Nothing, not an empty dictionary, and bChange stays set.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) = True And String.IsNullOrEmpty(txtCompanyName.Text) Then

            MsgBox("Please select a recipient first.", MsgBoxStyle.OkOnly)
            Return Nothing
        End If
        Dim Validator As New _1098Validator()

        ' SetNewViewModel puts this placeholder in the box, and CopyViewToVm has just copied it
        ' into Origination. It has to be blanked after that copy, or the placeholder would be
        ' validated and saved as a date.
        If dtpOrigination.Text = "MM/DD/YYYY" Then
            _VM.Origination = ""
        End If
        ' A corrected record whose outstanding mortgage is zero skips the validator entirely. It
        ' is saved as is, and whatever UpdateTaxData returns is passed back.
        If chkIsCorrected.Checked = True And CheckAmtZero(txtOutStandingMor.Text.Trim) Then
            'IRSFORM ZERO CASE
            Dim zeroDict As Dictionary(Of String, String) = _VM.UpdateTaxData()
            bChange = False
            Return zeroDict
        Else
            ' Any entry here means nothing is saved. The errors go back to the caller and bChange
            ' stays set.
            Dim errDict As Dictionary(Of String, String) = Validator.Valid(_VM)
            If errDict.Count > 0 Then
                Return errDict
            Else
                ' Always true at this point, because the non-empty case has already returned.
                If errDict.Count = 0 Then
                    ' bChange is cleared only after a save, so Changes keeps reporting edits
                    ' until then.
                    errDict = _VM.UpdateTaxData()
                    bChange = False
                End If
                Return errDict
            End If


        End If

    End Function

    ''' <summary>
    ''' Loads payer and recipient data but no tax data, which makes this the path for a new record.
    ''' The ByRef arguments are only read.
    ''' </summary>
    Public Sub SetNewViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer)
        Me._VM.RetrievePayerData(filer)
        Me._VM.RetrieveRecipientData(currentRecipient, filer)
        Me.ResetTaxData()
        Me.FillData()
        ' Shows the gray date placeholder that Save treats as an empty origination date.
        Me.dtpOrigination.Text = "MM/DD/YYYY"
        Me.dtpOrigination.ForeColor = Color.Gray
        bChange = False
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads the existing record identified by recipient, filer and trans, then fills the tax
    ''' fields as well as the party fields.
    ''' </summary>
    Public Sub SetViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer, ByRef trans As String)
        Me._VM.RetrievePayerData(filer)
        Me._VM.RetrieveTaxData(currentRecipient, filer, trans)
        Me.ResetTaxData()
        Me.FillData()
        Me.FillTaxData()
        bChange = False
        Me.Enabled = True
    End Sub
    ''' <summary>
    ''' Only the mortgage, refund, insurance and points amounts pass through
    ''' ValidationList.CheckAmtField. The outstanding balance, account number and all text fields
    ''' are copied raw. IsVoid takes the CheckState value rather than Checked.
    ''' </summary>
    Private Sub CopyViewToVm()
        Me._VM.IsCorrected = Me.chkIsCorrected.Checked
        Me._VM.Mortage = ValidationList.CheckAmtField(Me.txtMortage.Text)
        Me._VM.OutStandingMor = Me.txtOutStandingMor.Text
        Me._VM.IsVoid = Me.chkIsVoid.CheckState
        Me._VM.Origination = Me.dtpOrigination.Text
        Me._VM.RefundOverpaid = ValidationList.CheckAmtField(Me.txtRefundOverpaid.Text)
        Me._VM.AccountNumber = Me.txtAccontNum.Text
        Me._VM.MortgageIns = ValidationList.CheckAmtField(Me.txtMortgageIns.Text)
        Me._VM.PointPaid = ValidationList.CheckAmtField(Me.txtPointPaid.Text)
        Me._VM.HasSameAddress = Me.chkHasSameAddress.Checked
        Me._VM.PropertyAddress1 = Me.txtPropertyAddress1.Text
        Me._VM.PropertyAddress2 = Me.txtPropertyAddress2.Text
        Me._VM.PropertyAddress3 = Me.txtPropertyAddress3.Text
        Me._VM.PropetyDescription1 = Me.txtPropetyDescription1.Text
        Me._VM.PropetyDescription2 = Me.txtPropetyDescription2.Text
        Me._VM.PropetyDescription3 = Me.txtPropetyDescription3.Text
        Me._VM.PropetyDescription4 = Me.txtPropetyDescription4.Text
        Me._VM.MortgagedNum = Me.txtMortgagedNum.Text
        Me._VM.Other1 = Me.txtOther1.Text
        Me._VM.Other2 = Me.txtOther2.Text
    End Sub
End Class
