' A data-entry user control for one interest-income tax record, with payer, recipient, account,
' amount and state fields, backed by the view model _VM. SetNewViewModel or SetViewModel loads
' data into _VM and fills the screen. Save first calls CopyViewToVm to push the screen values into
' _VM, then validates them and stores them through _VM. Delete removes the record and disables the
' control. The flag bChange is cleared after each load, save and delete.
Imports System.Windows.Forms
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.ViewModel.Validation

Partial Public Class IrsForm1099intUC
    Inherits System.Windows.Forms.UserControl

#Region "Declarations"
    Friend WithEvents chkIsFatcaFilingRequirement As System.Windows.Forms.CheckBox
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents chkIsSecondTaxIdNotice As System.Windows.Forms.CheckBox
    Public WithEvents Label29 As Label
    Public WithEvents txtAccountNumber As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Public WithEvents lblEfileMsg As System.Windows.Forms.Label
    Public WithEvents txtState2 As System.Windows.Forms.TextBox
    Public WithEvents txtState1 As System.Windows.Forms.TextBox
    Public WithEvents txtStateIDNo2 As System.Windows.Forms.TextBox
    Public WithEvents txtStateIDNo1 As System.Windows.Forms.TextBox
    Public WithEvents txtStateTaxWithheld2 As System.Windows.Forms.TextBox
    Public WithEvents txtStateTaxWithheld1 As System.Windows.Forms.TextBox

    Private _CurrMdiHostVM As LanraNix.TaxSoftware.ViewModel.MdiHostVM

    Public Property CurrentMdiHostVM As MdiHostVM
        Get
            Return _CurrMdiHostVM
        End Get
        Set(ByVal value As MdiHostVM)
            _CurrMdiHostVM = value
        End Set
    End Property

    Private _CurrentRecipientVM As RecipientVM

    ''' <summary>
    ''' Dirty flag reported by Changes. It is reset to False after every load, save or delete, and
    ''' when Save returns early for a missing recipient.
    ''' </summary>
    Public bChange As Boolean = False
    Private payerId As Integer

    ''' <summary>
    ''' Field initializers run in declaration order, and _CurrentRecipientVM has not been assigned
    ''' at this point, so Nothing is passed to the constructor.
    ''' </summary>
    Public _VM As New IrsForm1099intVM(_CurrentRecipientVM)
#End Region

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        bChange = False
    End Sub

    ''' <summary>
    ''' Returns False for a null or empty string, so a blank box does not count as zero. Otherwise
    ''' the text is trimmed and its commas are removed (for example "1,000" becomes "1000"). It is
    ''' then passed through FormatNumber, and the method returns True only when the formatted text
    ''' is "0" or "0.00".
    ''' </summary>
    Public Function CheckAmtZero(ByVal Num As String) As Boolean
        If String.IsNullOrEmpty(Num) Then
            Return False
        Else
            If LanraNix.TaxSoftware.ViewModel.ValidationList.FormatNumber(Num.Trim.Replace(",", String.Empty), True).ToString = "0" Or LanraNix.TaxSoftware.ViewModel.ValidationList.FormatNumber(Num.Trim.Replace(",", String.Empty), True).ToString = "0.00" Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' The view model deletes the record before the screen fields are cleared. The control stays
    ''' disabled until SetNewViewModel or SetViewModel enables it again.
    ''' </summary>
    Public Sub Delete()
        _VM.Delete()
        Me.ResetTaxData()
        Me.ResetPayerAndRecipientData()
        Me.Enabled = False
        Me.bChange = False
    End Sub

    Public Function Changes() As Boolean
        If bChange = True Then
            Return True
        End If
        Return False
    End Function

    Public Function Save() As Dictionary(Of String, String)

        ' This must run first so that the recipient check, the validator and UpdateTaxData all see
        ' the current screen values rather than the ones last loaded.
        CopyViewToVm()
        Dim errors As Dictionary(Of String, String)

        ' With no recipient first name and no company name, nothing is validated or saved. Nothing
        ' is returned, so callers must tell this apart from an error dictionary.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso
            String.IsNullOrEmpty(txtCompanyName.Text) Then
            MsgBox("Please select a recipient first.")
            bChange = False
            Return Nothing
        End If
        Dim validator As New FormValidation._1099INTValidator

        ' A corrected form is saved without validation when the interest, savings-and-treasury,
        ' tax-exempt, market-discount and tax-exempt bond-premium boxes all hold zero. Blank boxes
        ' fail CheckAmtZero, so they do not meet this condition.
        If (chkIsCorrected.Checked) AndAlso (CheckAmtZero(txtInterestIncome.Text)) AndAlso
            CheckAmtZero(txtUSSavingsAndTreas.Text) AndAlso (CheckAmtZero(txtTaxExempt.Text)) AndAlso
            CheckAmtZero(txtMarketDiscount.Text) AndAlso (CheckAmtZero(txtBondPremiumOnTaxExempt.Text)) Then
            errors = _VM.UpdateTaxData
            bChange = False
            Return errors
        Else
            ' When the validator returns errors, they go back to the caller unsaved and bChange is
            ' left unchanged, so the edits still count as pending.
            errors = validator.Valid(_VM)
            If errors.Count > 0 Then
                Return errors
            Else
                If errors.Count = 0 Then
                    errors = _VM.UpdateTaxData
                    bChange = False
                End If
                Return errors
            End If
        End If

    End Function

#Region "Setup a New Recipient"


    ''' <summary>
    ''' Loads only the payer and recipient, so FillTaxData is not called. ResetTaxData clears
    ''' amounts left over from the previous record before FillData shows the new names.
    ''' </summary>
    Public Sub SetNewViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer)

        _VM.RetrievePayerData(filer)
        _VM.RetrieveRecipientData(currentRecipient, filer)

        Me.ResetTaxData()
        Me.FillData()

        payerId = filer

        Me.bChange = False
        Me.Enabled = True
    End Sub

#End Region

    ''' <summary>
    ''' Loads an existing record identified by recipient, filer and trans. Each Retrieve call must
    ''' finish before the Fill calls read from _VM, and the reset must come before the fills.
    ''' </summary>
    Public Sub SetViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer, ByRef trans As String)
        _VM.RetrievePayerData(filer)
        _VM.RetrieveTaxData(currentRecipient, filer, trans)

        Me.ResetTaxData()
        Me.FillData()
        Me.FillTaxData()

        payerId = filer

        Me.bChange = False
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Clears mintCount and the dirty flag, wires the field handlers through SetEventHandlers, and
    ''' shows the tax year from _BaseVM.
    ''' </summary>
    Private Sub IrsFor1099INTUC_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        mintCount = 0

        Me.bChange = False

        SetEventHandlers()
        lblFormYear.Text = _BaseVM.SoftwareTaxYear
    End Sub

    ''' <summary>
    ''' Amount boxes pass through CheckAmtField before storage, while text boxes are copied as
    ''' typed. CBool of a CheckState maps Unchecked to False, and maps both Checked and
    ''' Indeterminate to True.
    ''' </summary>
    Private Sub CopyViewToVm()
        _VM.IsVoid = CBool(chkIsVoid.CheckState)
        _VM.IsCorrected = CBool(chkIsCorrected.CheckState)
        _VM.AccountNumber = txtAccountNumber.Text
        _VM.PayerRTN = txtPayerRTN.Text
        _VM.InterestIncome = LanraNix.TaxSoftware.ViewModel.ValidationList.CheckAmtField(txtInterestIncome.Text)
        _VM.EarlyWithdrawal = LanraNix.TaxSoftware.ViewModel.ValidationList.CheckAmtField(txtEarlyWithdrawal.Text)
        _VM.USSavingsAndTreas = LanraNix.TaxSoftware.ViewModel.ValidationList.CheckAmtField(txtUSSavingsAndTreas.Text)
        _VM.FederalIncome = LanraNix.TaxSoftware.ViewModel.ValidationList.CheckAmtField(txtFederalIncome.Text)
        _VM.Investment = LanraNix.TaxSoftware.ViewModel.ValidationList.CheckAmtField(txtInvestment.Text)
        _VM.ForeignTax = LanraNix.TaxSoftware.ViewModel.ValidationList.CheckAmtField(txtForeignTax.Text)
        _VM.ForeignOrUSpossession = txtForeignOrUSpossession.Text
        _VM.TaxExempt = LanraNix.TaxSoftware.ViewModel.ValidationList.CheckAmtField(txtTaxExempt.Text)
        _VM.SpecifiedPrivate = LanraNix.TaxSoftware.ViewModel.ValidationList.CheckAmtField(txtSpecifiedPrivate.Text)
        _VM.MarketDiscount = LanraNix.TaxSoftware.ViewModel.ValidationList.CheckAmtField(txtMarketDiscount.Text)
        _VM.BondPremium = LanraNix.TaxSoftware.ViewModel.ValidationList.CheckAmtField(txtBondPremium.Text)
        _VM.BondPremiumOnTreasury = LanraNix.TaxSoftware.ViewModel.ValidationList.CheckAmtField(txtBondPremiumOnTreasury.Text)
        _VM.BondPremiumOnTaxExempt = LanraNix.TaxSoftware.ViewModel.ValidationList.CheckAmtField(txtBondPremiumOnTaxExempt.Text)
        _VM.TaxExemptAndCUSIPNo = txtTaxExemptAndCUSIPNo.Text
        _VM.State1 = txtState1.Text
        _VM.State2 = txtState2.Text
        _VM.StateIDNo1 = txtStateIDNo1.Text
        _VM.StateIDNo2 = txtStateIDNo2.Text
        _VM.StateTaxWithheld1 = LanraNix.TaxSoftware.ViewModel.ValidationList.CheckAmtField(txtStateTaxWithheld1.Text)
        _VM.StateTaxWithheld2 = LanraNix.TaxSoftware.ViewModel.ValidationList.CheckAmtField(txtStateTaxWithheld2.Text)
        ' These two flags are stored as strings, so CStr of the Boolean gives "True" or "False".
        _VM.IsFatcaFilingRequirement = CStr(chkIsFatcaFilingRequirement.Checked)
        _VM.IsSecondTaxIdNotice = CStr(chkIsSecondTaxIdNotice.Checked)
    End Sub

End Class
