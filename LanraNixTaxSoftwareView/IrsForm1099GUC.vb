' Edits one 1099-G record on a WinForms user control, using an IrsForm1099GVM as the go-between
' for payer, recipient and tax data. SetNewViewModel or SetViewModel loads data into the view
' model, refills the controls and enables the control. Save copies the controls back into the view
' model, then validates and updates. Delete clears the record and disables the control. Each of
' these paths and the Load handler reset bChange to False, and Changes reports that flag.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities.View.WinForms
Imports LanraNix.TaxSoftware.Enums

Partial Public Class IrsForm1099GUC
    Inherits System.Windows.Forms.UserControl
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label24_0 As System.Windows.Forms.Label
    Friend WithEvents chkIsCorrected As System.Windows.Forms.CheckBox
    Friend WithEvents chkIsVoid As System.Windows.Forms.CheckBox
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents txtBox2TaxYear As System.Windows.Forms.TextBox
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents txtAmtFederalTax As System.Windows.Forms.TextBox
    Public WithEvents chkIsTradeIncome As System.Windows.Forms.CheckBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Public WithEvents txtAmtMarketGain As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Public WithEvents Label73 As System.Windows.Forms.Label
    Public WithEvents Label72 As System.Windows.Forms.Label
    Public WithEvents Label70 As System.Windows.Forms.Label
    Public WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Public WithEvents Label66 As System.Windows.Forms.Label
    Public WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Public WithEvents Label67 As System.Windows.Forms.Label
    Public WithEvents Label68 As System.Windows.Forms.Label
    Public WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Public WithEvents txtState2 As System.Windows.Forms.TextBox
    Public WithEvents txtState1 As System.Windows.Forms.TextBox
    Public WithEvents txtStateIDNo2 As System.Windows.Forms.TextBox
    Public WithEvents txtStateIDNo1 As System.Windows.Forms.TextBox
    Public WithEvents txtStateTaxWithheld2 As System.Windows.Forms.TextBox
    Public WithEvents txtStateTaxWithheld1 As System.Windows.Forms.TextBox
    Public WithEvents Label12 As System.Windows.Forms.Label

    Private _CurrMdiHostVM As MdiHostVM
    Private _CurrentRecipientVM As RecipientVM
    '<---Prior Year Change--->
    Public bChange As Boolean = False
    Dim payerId As Integer
    Dim ReadyFillNum As Int32
    Dim FillNum As Int32
    ''' <summary>
    ''' Created once with the control and reused for every record loaded later. Its constructor
    ''' receives _CurrentRecipientVM, which has no value assigned at this point.
    ''' </summary>
    Public _VM As IrsForm1099GVM = New IrsForm1099GVM(_CurrentRecipientVM)

    Public Property CurrentMdiHostVM As ViewModel.MdiHostVM
        Get
            Return _CurrMdiHostVM
        End Get
        Set(ByVal value As ViewModel.MdiHostVM)
            _CurrMdiHostVM = value
        End Set
    End Property

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        '<---Prior Year Change--->
        bChange = False
    End Sub


    Public Sub Delete()
        _VM.Delete()
        ResetTaxData()
        ResetPayerAndRecipientData()
        ' The control stays disabled until SetNewViewModel or SetViewModel enables it again.
        Me.Enabled = False

        '<---Prior Year Change--->
        bChange = False
    End Sub
    ''' <summary>
    ''' Returns bChange as it stands. This file only ever sets the flag to False, so any True must
    ''' come from elsewhere.
    ''' </summary>
    Public Function Changes() As Boolean
        If bChange = True Then
            Changes = True
        Else
            Changes = False
        End If
    End Function
    ''' <summary>
    ''' A null or empty string gives False, so a blank box never counts as zero. Commas are removed
    ''' after trimming, so " 1,000 " is formatted as "1000".
    ''' </summary>
    Public Function CheckAmtZero(Num As String) As Boolean
        If String.IsNullOrEmpty(Num) Then
            Return False
        End If
        ' True only when the formatted text is exactly "0" or "0.00". Any other rendering of zero
        ' gives False.
        If ValidationList.FormatNumber(Num.Trim().Replace(",", String.Empty), True).ToString() = "0" Or ValidationList.FormatNumber(Num.Trim().Replace(",", String.Empty), True).ToString() = "0.00" Then
            Return True
        Else
            Return False

        End If
    End Function
    ''' <summary>
    ''' Has three outcomes. It returns Nothing when no recipient is set. It returns the validator's
    ''' error dictionary when validation fails. Otherwise it returns whatever UpdateTaxData gives
    ''' back. Callers must handle a Nothing result.
    ''' </summary>
    Public Function Save() As Dictionary(Of String, String)
        ' Runs before the recipient check and the validator, because the validator reads the view
        ' model rather than the controls.
        CopyViewToVm()
        ' A record counts as having a recipient if either the first-name box or the company-name
        ' box has text.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtCompanyName.Text) Then
            MsgBox("Please select a recipient first.")
            '<---Prior Year Change--->
            bChange = False
            Return Nothing
        End If
        Dim vl As New _1099GValidator
        ' For a corrected form whose seven amount boxes all read as zero, validation is skipped
        ' and the update runs directly. Any blank box makes CheckAmtZero return False, so that
        ' case goes to normal validation. Box 2 tax year and the state fields are not checked
        ' here.
        If (chkIsCorrected.Checked = True AndAlso CheckAmtZero(txtAmtUnemployment.Text.Trim()) AndAlso CheckAmtZero(txtAmtStateRefunds.Text.Trim()) _
            AndAlso CheckAmtZero(txtAmtFederalTax.Text.Trim()) AndAlso CheckAmtZero(txtAmtRTAA.Text.Trim()) AndAlso CheckAmtZero(txtAmtGrants.Text.Trim()) AndAlso CheckAmtZero(txtAmtAgriculture.Text.Trim()) _
            AndAlso CheckAmtZero(txtAmtMarketGain.Text.Trim())) Then
            'do nothing just execute update
            Dim zeroDict As Dictionary(Of String, String) = _VM.UpdateTaxData()
            '<---Prior Year Change--->
            bChange = False
            Return zeroDict
        End If
        Dim errDict As Dictionary(Of String, String) = vl.Valid(_VM)
        ' When validation fails, nothing is saved and bChange is left untouched.
        If errDict.Count > 0 Then
            Return errDict
        End If
        ' Always true when reached, because a non-empty dictionary has already returned.
        If errDict.Count = 0 Then
            errDict = _VM.UpdateTaxData()
            '<---Prior Year Change--->
            bChange = False
        End If
        Return errDict
    End Function

    ''' <summary>
    ''' Loads payer and recipient data for a new record. Unlike SetViewModel, it neither retrieves
    ''' nor fills any stored tax data. The ByRef arguments are only read.
    ''' </summary>
    Public Sub SetNewViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer)
        _VM.RetrievePayerData(filer)
        _VM.RetrieveRecipientData(currentRecipient, filer)
        ResetTaxData()
        FillData()
        ' Keeps the filer id from the most recent load.
        payerId = filer

        '<---Prior Year Change--->
        bChange = False
        Me.Enabled = True
    End Sub
    ''' <summary>
    ''' Loads an existing record, identified by recipient, filer and trans. Unlike SetNewViewModel,
    ''' it also retrieves and fills tax data.
    ''' </summary>
    Public Sub SetViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer, ByRef trans As String)
        _VM.RetrievePayerData(filer)
        _VM.RetrieveTaxData(currentRecipient, filer, trans)
        ResetTaxData()
        FillData()
        FillTaxData()
        payerId = filer
        '<---Prior Year Change--->
        bChange = False
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Applies the shared form and control colours, then wires event handlers. The form-year label
    ''' shows the software tax year taken from _BaseVM.
    ''' </summary>
    Private Sub IrsFor1099GUC_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles MyBase.Load

        LanraNix.Utilities.View.WinForms.Style.ChangeFormColors(Me)
        LanraNix.Utilities.View.WinForms.Style.ChangeControlColors(Me)

        mintCount = 0
        '<---Prior Year Change--->
        bChange = False

        SetEventHandlers()
        lblFormYear.Text = _BaseVM.SoftwareTaxYear
    End Sub

    ''' <summary>
    ''' Copies every editable control into the view model. Amounts, including Box 2 tax year, go
    ''' through ValidationList.CheckAmtField, while the state codes and state ID numbers are copied
    ''' as raw text.
    ''' </summary>
    Private Sub CopyViewToVm()
        ' CBool on CheckState gives False only for Unchecked (0). Checked (1) and Indeterminate
        ' (2) both give True.
        _VM.IsVoid = CBool(chkIsVoid.CheckState)
        _VM.IsCorrected = CBool(chkIsCorrected.CheckState)
        _VM.AccountNumber = txtAccountNumber.Text
        _VM.AmtUnemployment = ValidationList.CheckAmtField(txtAmtUnemployment.Text)
        _VM.AmtStateRefunds = ValidationList.CheckAmtField(txtAmtStateRefunds.Text)
        _VM.Box2TaxYear = ValidationList.CheckAmtField(txtBox2TaxYear.Text)
        _VM.AmtFederalTax = ValidationList.CheckAmtField(txtAmtFederalTax.Text)
        _VM.AmtRTAA = ValidationList.CheckAmtField(txtAmtRTAA.Text)
        _VM.AmtGrants = ValidationList.CheckAmtField(txtAmtGrants.Text)
        _VM.AmtAgriculture = ValidationList.CheckAmtField(txtAmtAgriculture.Text)
        _VM.AmtMarketGain = ValidationList.CheckAmtField(txtAmtMarketGain.Text)
        _VM.State1 = txtState1.Text
        _VM.State2 = txtState2.Text
        _VM.StateIDNo1 = txtStateIDNo1.Text
        _VM.StateIDNo2 = txtStateIDNo2.Text
        _VM.StateTaxWithheld1 = ValidationList.CheckAmtField(txtStateTaxWithheld1.Text)
        _VM.StateTaxWithheld2 = ValidationList.CheckAmtField(txtStateTaxWithheld2.Text)
        ' Uses Checked here, unlike the CheckState conversions above.
        _VM.IsTradeIncome = chkIsTradeIncome.Checked
    End Sub

End Class
