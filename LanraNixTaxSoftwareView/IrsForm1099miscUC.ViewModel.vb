' This code is the logic half of a Windows Forms user control that edits one payer/recipient tax
' record through an IrsForm1099miscVM. SetNewViewModel or SetViewModel loads data into the view
' model, clears the tax boxes and refills the controls. Save copies the controls back with
' CopyViewToVm, then either stores the record directly or runs _1099MISCValidator first. The
' public bChange flag marks unsaved edits and is cleared after loading, deleting, saving and the
' missing-recipient message.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.ViewModel.Validation.FormValidation

Partial Public Class IrsForm1099miscUC
    Inherits System.Windows.Forms.UserControl

    Public WithEvents Label32 As System.Windows.Forms.Label
    Public WithEvents Label57 As System.Windows.Forms.Label
    Public WithEvents Label24_17 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label24_7 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents Label24_8 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label24_10 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label51 As System.Windows.Forms.Label
    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents Label49 As System.Windows.Forms.Label
    Public WithEvents Label24_14 As System.Windows.Forms.Label
    Public WithEvents Label24_13 As System.Windows.Forms.Label
    Public WithEvents Label50 As System.Windows.Forms.Label
    Public WithEvents Label53 As System.Windows.Forms.Label

    ''' <summary>
    ''' Backing field for CurrentMdiHostVM, which only stores and returns it.
    ''' </summary>
    Private _CurrMdiHostVM As MdiHostVM
    Dim _CurrentRecipientVM As RecipientVM
    ''' <summary>
    ''' Read through Changes; this code only ever sets it to False.
    ''' </summary>
    Public bChange As Boolean = False
    ''' <summary>
    ''' Filer id from the most recent SetNewViewModel or SetViewModel call.
    ''' </summary>
    Dim payerId As Integer
    ''' <summary>
    ''' Field initializers run in declaration order and _CurrentRecipientVM has no initializer, so
    ''' the view model is built with Nothing for it; recipient data arrives later through the Set
    ''' methods.
    ''' </summary>
    Public _VM As IrsForm1099miscVM = New IrsForm1099miscVM(_CurrentRecipientVM)

    Public Property CurrentMdiHostVM() As MdiHostVM
        Get
            Return _CurrMdiHostVM
        End Get
        Set(value As MdiHostVM)
            _CurrMdiHostVM = value
        End Set
    End Property

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        bChange = False
        ' Add any initialization after the InitializeComponent() call.


    End Sub
    ''' <summary>
    ''' Casts sender to TextBox, so it must only be attached to TextBox Leave events; for example,
    ''' "ny" becomes "NY".
    ''' </summary>
    Private Sub StateBox_Leave(sender As Object, e As EventArgs)
        Dim t As TextBox = sender
        Dim stateText As String = t.Text
        t.Text = UCase(stateText)
    End Sub
    ''' <summary>
    ''' The view model deletes first, then the tax boxes and payer/recipient boxes are cleared. The
    ''' control stays disabled until a later Set call enables it again.
    ''' </summary>
    Public Sub Delete()
        _VM.Delete()
        ResetTaxData()
        ResetPayerAndRecipientData()
        MyBase.Enabled = False
        bChange = False
    End Sub
    Public Function Changes() As Boolean
        If bChange = True Then
            Return True
        Else
            Return False
        End If
    End Function
     ''' <summary>
     ''' Whitespace and commas are removed before formatting, so " 1,000 " is tested as "1000" and
     ''' gives False. The result is True only when the formatted text is exactly "0" or "0.00". Null
     ''' or empty input leaves the function's default False.
     ''' </summary>
     Public Function CheckAmtZero(ByVal Num As String) As Boolean
        Dim bCheckZero As Boolean
        If String.IsNullOrEmpty(Num) Then
            bCheckZero = False
        Else
            bCheckZero = ValidationList.FormatNumber(Num.Trim().Replace(",", String.Empty), True).ToString = "0" Or ValidationList.FormatNumber(Num.Trim().Replace(",", String.Empty), True).ToString = "0.00"
            If bCheckZero = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function


    ''' <summary>
    ''' Returns Nothing when no recipient is shown. Otherwise it returns validator errors or the
    ''' dictionary from UpdateTaxData.
    ''' </summary>
    Public Function Save() As Dictionary(Of String, String)
        ' copy all property from view to viewModel, then call viewmodel save
        CopyViewToVm()
        
        'Check whether the recipient is selected by the user. Otherwise, displays a message indicating to select the recipient.
        If String.IsNullOrEmpty(Me.txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(Me.txtCompanyName.Text()) Then
            ' A recipient counts as missing only when both the first-name box and the company-name
            ' box are empty.
            MsgBox("Please select a recipient first.")
            bChange = False
            Return Nothing
        Else
            Dim _1099MISCValidator As New _1099MISCValidator()
            ' A corrected form whose listed amount boxes are all zero skips the validator and is
            ' saved directly. Federal and state withholding and state income are not part of this
            ' test.
            If chkIsCorrected.Checked = True AndAlso CheckAmtZero(txtRents.Text) AndAlso
                       CheckAmtZero(txtRoyalties.Text.Trim()) AndAlso
                       CheckAmtZero(txtOtherIncome.Text.Trim()) AndAlso
                       CheckAmtZero(txtFishingBoatProceeds.Text.Trim()) AndAlso
                       CheckAmtZero(txtPmtMedicalAndHealthCare.Text.Trim()) AndAlso
                       CheckAmtZero(txtNonEmployeeCompensation.Text.Trim()) AndAlso
                       CheckAmtZero(txtPmtSubstituteInLieuOfDivOrInt.Text.Trim()) AndAlso
                       CheckAmtZero(txtCropInsuranceProceeds.Text.Trim()) AndAlso
                       CheckAmtZero(txtPmtExcessGoldenParachute.Text.Trim()) AndAlso
                       CheckAmtZero(txtPmtGrossProceedsToAttorney.Text.Trim()) AndAlso
                       CheckAmtZero(txtSection409ADeferrals.Text.Trim()) AndAlso
                       CheckAmtZero(txtSection409AIncome.Text.Trim()) Then
                Dim returnMessage As Dictionary(Of String, String) = _VM.UpdateTaxData()
                bChange = False
                Return returnMessage
            Else
                ' Validation happens here
                Dim returnMessage As Dictionary(Of String, String) = _1099MISCValidator.Valid(_VM)
                ' When there are errors, nothing is saved and bChange keeps its current value.
                If returnMessage.Count > 0 Then
                    Return returnMessage
                ElseIf returnMessage.Count = 0 Then
                    ' save the data
                    returnMessage = _VM.UpdateTaxData()
                    bChange = False
                End If

                Return returnMessage
            End If
        End If
    End Function

    ''' <summary>
    ''' Used for a new entry: only payer and recipient data are loaded, and the tax boxes stay
    ''' cleared. Both ByRef arguments are only read.
    ''' </summary>
    Public Sub SetNewViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer)
        _VM.RetrievePayerData(filer)
        _VM.RetrieveRecipientData(currentRecipient, filer)
        ResetTaxData()
        FillData()
        payerId = filer
        bChange = False
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Used for an existing entry: tax data is fetched by recipient, filer and trans. ResetTaxData
    ''' runs before the fill calls so no values from the previous record remain.
    ''' </summary>
    Public Sub SetViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer, ByRef trans As String)
        _VM.RetrievePayerData(filer)
        _VM.RetrieveTaxData(currentRecipient, filer, trans)
        ResetTaxData()
        FillData()
        FillTaxData()
        payerId = filer
        bChange = False
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Most amounts go through ValidationList.CheckAmtField, but OtherIncome, Rents and Royalties
    ''' are copied as raw text. Save's zero test and the validator see these values as stored here.
    ''' </summary>
    Private Sub CopyViewToVm()
        _VM.HasPayerMadeDirectSalesGt5000 = chkHasPayerMadeDirectSalesGt5000.CheckState
        _VM.IsCorrected = chkIsCorrected.CheckState
        _VM.IsFatcaFilingRequirement = chkIsFatcaFilingRequirement.CheckState
        _VM.IsSecondTaxIdNotice = chkIsSecondTaxIdNotice.CheckState
        _VM.TransId = lblClientId.Text
        ' An empty id label leaves the RecipientId already held by the view model unchanged.
        If Not String.IsNullOrEmpty(lbId.Text) Then _VM.RecipientId = lbId.Text
        _VM.AccountNumber = txtAccountNumber.Text
        _VM.CropInsuranceProceeds = ValidationList.CheckAmtField(txtCropInsuranceProceeds.Text)
        _VM.FederalTaxWithheld = ValidationList.CheckAmtField(txtFederalTaxWithheld.Text)
        _VM.FishingBoatProceeds = ValidationList.CheckAmtField(txtFishingBoatProceeds.Text)
        _VM.NonEmployeeCompensation = ValidationList.CheckAmtField(txtNonEmployeeCompensation.Text)
        _VM.OtherIncome = txtOtherIncome.Text
        _VM.PmtExcessGoldenParachute = ValidationList.CheckAmtField(txtPmtExcessGoldenParachute.Text)
        _VM.PmtGrossProceedsToAttorney = ValidationList.CheckAmtField(txtPmtGrossProceedsToAttorney.Text)
        _VM.PmtMedicalAndHealthCare = ValidationList.CheckAmtField(txtPmtMedicalAndHealthCare.Text)
        _VM.PmtSubstituteInLieuOfDivOrInt = ValidationList.CheckAmtField(txtPmtSubstituteInLieuOfDivOrInt.Text)
        _VM.Rents = txtRents.Text
        _VM.Royalties = txtRoyalties.Text
        _VM.Section409ADeferrals = ValidationList.CheckAmtField(txtSection409ADeferrals.Text)
        _VM.Section409AIncome = ValidationList.CheckAmtField(txtSection409AIncome.Text)
        _VM.StateCode1 = txtStateCode1.Text
        _VM.StateCode2 = txtStateCode2.Text
        _VM.StateId1 = txtStateId1.Text
        _VM.StateId2 = txtStateId2.Text
        _VM.StateIncome1 = ValidationList.CheckAmtField(txtStateIncome1.Text)
        _VM.StateIncome2 = ValidationList.CheckAmtField(txtStateIncome2.Text)
        _VM.StateTaxWithheld1 = ValidationList.CheckAmtField(txtStateTaxWithheld1.Text)
        _VM.StateTaxWithheld2 = ValidationList.CheckAmtField(txtStateTaxWithheld2.Text)
    End Sub
End Class
