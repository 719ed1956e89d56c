' Hosts an editing form whose text boxes and check boxes are mapped into an IrsForm1099PATRVM held
' in _VM, with bChange tracking whether edits are pending. SetNewViewModel and SetViewModel load
' payer and recipient or stored tax data into the VM, clear the boxes and refill them from it.
' Save first copies the boxes into the VM, then validates with _1099PATRValidator and persists
' through UpdateTaxData only when no errors come back. Delete removes the VM record, clears the
' boxes and disables the control until one of the two loaders re-enables it.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.ViewModel.Validation.FormValidation

Partial Public Class IrsForm1099PATRUC
    Inherits System.Windows.Forms.UserControl

    Public WithEvents Label20 As Label
    Public WithEvents txtAmtRedemption As TextBox
    Public WithEvents Label25 As Label
    Public WithEvents Label32 As Label
    Public WithEvents Label28 As Label
    Public WithEvents Label31 As Label
    Public WithEvents Label34 As Label
    Public WithEvents txtAmtDomestic As TextBox
    Public WithEvents Label24_8 As Label
    Public WithEvents Label35 As Label
    Public WithEvents Label39 As Label
    Public WithEvents txtAmtFederalTax As TextBox
    Public WithEvents Label21 As Label
    Public WithEvents Label17 As Label
    Public WithEvents txtAmtInvestment As TextBox
    Public WithEvents Label18 As Label
    Public WithEvents txtAmtWorkCredit As TextBox
    Public WithEvents Label5 As Label
    Public WithEvents Label13 As Label
    Public WithEvents Label16 As Label
    Public WithEvents Label24 As Label
    Public WithEvents Label29 As Label
    Public WithEvents txtAmtAdjustment As TextBox
    Public WithEvents Label40 As Label
    Public WithEvents Label45 As Label
    Public WithEvents Label44 As Label
    Public WithEvents txtAmtOtherCredits As TextBox
    Public WithEvents Label42 As Label
    Public WithEvents Label46 As Label
    ''' <summary>
    ''' Free text for the other credits, kept apart from txtAmtOtherCredits and trimmed before it
    ''' goes to the VM.
    ''' </summary>
    Public WithEvents txtOtherCredits As TextBox

    Public Property CurrentMdiHostVM() As MdiHostVM
        Get
            Return _CurrMdiHostVM
        End Get
        Set(ByVal value As MdiHostVM)
            _CurrMdiHostVM = value
        End Set
    End Property


    ''' <summary>
    ''' Returns False for null or empty text, so a blank box never counts as zero. Otherwise it
    ''' trims the text, strips commas and compares the FormatNumber result with "0" and "0.00"; text
    ''' that formats to "0.00" returns True.
    ''' </summary>
    Public Function CheckAmtZero(ByVal Num As String) As Boolean
        If String.IsNullOrEmpty(Num) Then Return False
        If (ValidationList.FormatNumber(Num.Trim().Replace(",", String.Empty), True).ToString = "0") Or (ValidationList.FormatNumber(Num.Trim().Replace(",", String.Empty), True).ToString = "0.00") Then
            Return True
        Else
            Return False
        End If
    End Function


    Public Sub New()
        bChange = False

        ' _VM is built before InitializeComponent, so it exists before any designer-created
        ' control is set up.
        _VM = New IrsForm1099PATRVM(_CurrentRecipientVM)
        ' C1W: This call is required by the designer.
        InitializeComponent()
        ' C1W: Add any initialization after the InitializeComponent() call.
        bChange = False

    End Sub

    Public Sub Delete()
        _VM.Delete()
        ResetTaxData()
        ResetPayerAndRecipientData()
        ' Stays disabled until SetNewViewModel or SetViewModel sets Enabled back to True.
        Enabled = False
        bChange = False
    End Sub

    Public Function Changes() As Boolean
        If bChange Then Return True
        Return False
    End Function

    Public Function Save() As Dictionary(Of String, String)
        ' Runs first so the validator and UpdateTaxData see the current box values.
        CopyViewToVm()
        ' Returns Nothing rather than a dictionary, so callers must handle Nothing as well as an
        ' error list.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtCompanyName.Text) Then 'Intentional, do not convert
            MsgBox("Please select a recipient first.")
            Return Nothing
        End If
        Dim _1099PATRValidation As New _1099PATRValidator
        ' A corrected form whose four amount boxes all hold zero values is saved without
        ' validation. An empty box fails CheckAmtZero, so this shortcut is skipped.
        If chkIsCorrected.Checked Then
            If CheckAmtZero(txtAmtPatronage.Text) AndAlso CheckAmtZero(txtAmtNonPatronage.Text) AndAlso CheckAmtZero(txtAmtPerUnit.Text) AndAlso CheckAmtZero(txtAmtRedemption.Text) Then
                Dim zeroDict As Dictionary(Of String, String) = _VM.UpdateTaxData()
                bChange = False
                Return zeroDict
            End If
        End If
        Dim returnDictionary As Dictionary(Of String, String) = _1099PATRValidation.Valid(_VM)
        ' A non-empty dictionary holds validation errors. It is returned without saving and
        ' bChange stays set.
        If returnDictionary.Count > 0 Then
            Return returnDictionary
        Else
            If returnDictionary.Count = 0 Then
                returnDictionary = _VM.UpdateTaxData()
                bChange = False
            End If
            Return returnDictionary
        End If
    End Function

    ''' <summary>
    ''' Loads payer and recipient data but no tax data, so FillTaxData is not called here.
    ''' </summary>
    Public Sub SetNewViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer)
        _VM.RetrievePayerData(filer)
        _VM.RetrieveRecipientData(currentRecipient, filer)
        ' Clearing the tax boxes before filling keeps values from the previous record from
        ' lingering.
        ResetTaxData()
        FillData()
        bChange = False
        Enabled = True
    End Sub

    Public Sub SetViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer, ByRef trans As String)
        _VM.RetrievePayerData(filer)
        _VM.RetrieveTaxData(currentRecipient, filer, trans)

        ResetTaxData()
        FillData()
        FillTaxData()
        bChange = False
        Enabled = True
    End Sub

    Private Sub IrsFor1099PATRUC_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        mintCount = 0
        bChange = False
        SetEventHandlers()
        ' Shows the software tax year from _BaseVM.
        lblFormYear.Text = CStr(_BaseVM.SoftwareTaxYear)
    End Sub

    Private Sub CopyViewToVm()
        ' CUInt of CheckState gives 0 for Unchecked, 1 for Checked and 2 for Indeterminate.
        _VM.IsVoid = CUInt(chkIsVoid.CheckState)
        _VM.IsCorrected = CUInt(chkIsCorrected.CheckState)
        _VM.AccountNumber = txtAccountNumber.Text
        _VM.IsSecondTaxIdNotice = chkIsSecondTaxIdNotice.Checked
        ' Each amount passes through ValidationList.CheckAmtField rather than being copied as raw
        ' text.
        _VM.AmtPatronage = ValidationList.CheckAmtField(txtAmtPatronage.Text)
        _VM.AmtNonPatronage = ValidationList.CheckAmtField(txtAmtNonPatronage.Text)
        _VM.AmtPerUnit = ValidationList.CheckAmtField(txtAmtPerUnit.Text)
        _VM.AmtFederalTax = ValidationList.CheckAmtField(txtAmtFederalTax.Text)
        _VM.AmtRedemption = ValidationList.CheckAmtField(txtAmtRedemption.Text)
        _VM.AmtDomestic = ValidationList.CheckAmtField(txtAmtDomestic.Text)
        _VM.AmtInvestment = ValidationList.CheckAmtField(txtAmtInvestment.Text)
        _VM.AmtWorkCredit = ValidationList.CheckAmtField(txtAmtWorkCredit.Text)
        _VM.AmtAdjustment = ValidationList.CheckAmtField(txtAmtAdjustment.Text)
        _VM.AmtOtherCredits = ValidationList.CheckAmtField(txtAmtOtherCredits.Text)
        _VM.OtherCredits = txtOtherCredits.Text.Trim()
    End Sub
End Class
