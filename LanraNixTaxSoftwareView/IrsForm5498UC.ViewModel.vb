' Moves IRS Form 5498 data between this control's text boxes and check boxes and one IrsForm5498VM
' instance. SetNewViewModel and SetViewModel load data into the view model and then fill the
' fields. Save pushes the fields back with CopyViewToVm, then either saves directly or validates
' first. The shared bChange flag is cleared after each load, save and delete, and Changes reports
' it to callers.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.ViewModel.Validation.FormValidation
Imports LanraNix.Utilities.View.WinForms


Partial Public Class IrsForm5498UC
    Inherits System.Windows.Forms.UserControl

    Public WithEvents txtAmtSIMPLE As TextBox
    Public WithEvents Label63 As Label
    Public WithEvents Label64 As Label
    Public WithEvents Label65 As Label
    Public WithEvents txtAmtSEP As TextBox
    Public WithEvents Label74 As Label
    Public WithEvents Label73 As Label
    Public WithEvents Label72 As Label
    Public WithEvents Label71 As Label
    Public WithEvents Label70 As Label
    Public WithEvents insAsset As Label
    Public WithEvents insRepayments As Label
    Public WithEvents txtYearPostponed As TextBox
    Public WithEvents Label37 As Label

    Public Property CurrentMdiHostVM() As MdiHostVM
        Get
            Return _CurrMdiHostVM
        End Get
        Set(ByVal value As MdiHostVM)
            _CurrMdiHostVM = value
        End Set
    End Property

    'functions to capture changes and confirm data is saved
    Public bChange As Boolean = False
    ''' <summary>
    ''' Created once per control instance, using whatever _CurrentRecipientVM holds when field
    ''' initializers run. Every later load, save and delete reuses this same object.
    ''' </summary>
    Public _VM As IrsForm5498VM = New IrsForm5498VM(_CurrentRecipientVM)

    Public Sub New()
        MyBase.New()
        'This call is required by the designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        bChange = False
    End Sub

    ''' <summary>
    ''' Returns False for null or empty text, so a blank field never counts as zero. Otherwise the
    ''' text is trimmed and its commas are removed, so "1,000" becomes "1000". The result counts as
    ''' zero when FormatNumber renders it as "0" or "0.00".
    ''' </summary>
    Public Function CheckAmtZero(ByVal Num As String) As Boolean
        If String.IsNullOrEmpty(Num) Then
            Return False
        End If
        Dim StrNum = Num.Trim().Replace(",", String.Empty)
        Dim decnum As Boolean = ValidationList.FormatNumber(StrNum, True).ToString = "0"
        StrNum = Num.Trim().Replace(",", String.Empty)
        If decnum Or ValidationList.FormatNumber(StrNum, True).ToString = "0.00" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes through the view model, clears every field, and disables the control until the next
    ''' SetNewViewModel or SetViewModel call. bChange is cleared so Changes reports no pending
    ''' edits.
    ''' </summary>
    Public Sub Delete()

        _VM.Delete()
        ResetTaxData()
        ResetPayerAndRecipientData()
        Enabled = False
        bChange = False

    End Sub

    Public Function Changes() As Boolean
        If bChange Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns Nothing when no recipient is selected, the validator's errors when there are any,
    ''' and otherwise the dictionary from UpdateTaxData. CopyViewToVm runs before the recipient
    ''' check, so the view model holds the field values even when Save stops early.
    ''' </summary>
    Public Function Save() As Dictionary(Of String, String)


        CopyViewToVm()
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) Then
            MsgBox("Please select a recipient first.")
            Return Nothing
        End If
        'Validation of amounts         
        Dim form5498Validator = New _5498Validator

        'RMD Date DMY Check
        If dptDateRMD.Text = "MM/DD/YYYY" Then
            ' CopyViewToVm has just copied the gray placeholder text into DateRMD. Blanking it
            ' here keeps that text out of validation and storage.
            _VM.DateRMD = ""
        End If

        ' A corrected return with every amount at zero skips the validator and saves directly. Any
        ' blank amount field blocks this path, because CheckAmtZero returns False for empty text.
        ' This path also clears bChange once the data is saved.
        If (chkIsCorrected.Checked = True _
                    AndAlso CheckAmtZero(txtAmtIraContributions.Text) = True _
                    AndAlso CheckAmtZero(txtAmtRollover.Text) = True _
                    AndAlso CheckAmtZero(txtAmtRothIraConversion.Text) = True _
                    AndAlso CheckAmtZero(txtAmtRecharacterized.Text) = True _
                    AndAlso CheckAmtZero(txtAmtFairMarket.Text) = True _
                    AndAlso CheckAmtZero(txtAmtLifeInsurance.Text) = True _
                    AndAlso CheckAmtZero(txtAmtSEP.Text) = True _
                    AndAlso CheckAmtZero(txtAmtSIMPLE.Text) = True _
                    AndAlso CheckAmtZero(txtAmtRothIRA.Text) = True _
                    AndAlso CheckAmtZero(txtAmtRMD.Text) = True _
                    AndAlso CheckAmtZero(txtAmtPostponed.Text) = True _
                    AndAlso CheckAmtZero(txtAmtRepayments.Text) = True _
                    AndAlso CheckAmtZero(txtAmtAssetFairMarket.Text) = True) Then
            Dim zeroResult As Dictionary(Of String, String) = _VM.UpdateTaxData()
            bChange = False
            Return zeroResult
        End If
        ' Only the normal path reaches here, and bChange stays True while errors are returned, so
        ' the edits still count as unsaved.
        Dim valErrors As Dictionary(Of String, String) = form5498Validator.Valid(_VM)
        If (valErrors.Count > 0) Then
            Return valErrors
        Else
            If valErrors.Count = 0 Then
                valErrors = _VM.UpdateTaxData()
                bChange = False
            End If
            Return valErrors
        End If
    End Function

    ''' <summary>
    ''' Payer and recipient data are retrieved before ResetTaxData and FillData, so the fields show
    ''' the newly selected people with empty tax amounts.
    ''' </summary>
    Public Sub SetNewViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer)

        _VM.RetrievePayerData(filer)
        _VM.RetrieveRecipientData(currentRecipient, filer)

        ResetTaxData()
        FillData()

        'Reset Cred Date field
        dptDateRMD.Text = "MM/DD/YYYY"
        ' Gray placeholder text marks the RMD date as not yet entered. Save treats this exact text
        ' as an empty date.
        dptDateRMD.ForeColor = Color.Gray

        bChange = False
        ' Re-enables the control, which Delete disables.
        Me.Enabled = True

    End Sub

    ''' <summary>
    ''' Unlike SetNewViewModel, this loads stored tax data for the recipient, filer and trans, and
    ''' FillTaxData then shows those amounts after FillData.
    ''' </summary>
    Public Sub SetViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer, ByRef trans As String)

        _VM.RetrievePayerData(filer)
        _VM.RetrieveTaxData(currentRecipient, filer, trans)

        ResetTaxData()
        FillData()
        FillTaxData()

        bChange = False
        Me.Enabled = True

    End Sub

    Private Sub IrsFor5498UC_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        'Flashing OTC Penalty Label
        mintCount = 0
        'function to capture changes and confirm data is saved 
        bChange = False

        'Set Event Handlers
        SetEventHandlers()
        ' Shows the software's tax year from the shared base view model.
        lblFormYear.Text = _BaseVM.SoftwareTaxYear

    End Sub

    ''' <summary>
    ''' Each amount passes through ValidationList.CheckAmtField, while codes, the year and the RMD
    ''' date are copied as raw text. Void and corrected take the tri-state CheckState, and the other
    ''' boxes take Checked.
    ''' </summary>
    Private Sub CopyViewToVm()

        _VM.IsVoid = chkIsVoid.CheckState
        _VM.IsCorrected = chkIsCorrected.CheckState
        _VM.AccountNumber = txtAccountNumber.Text
        _VM.AmtIraContributions = ValidationList.CheckAmtField(txtAmtIraContributions.Text)
        _VM.AmtRollover = ValidationList.CheckAmtField(txtAmtRollover.Text)
        _VM.AmtRothIraConversion = ValidationList.CheckAmtField(txtAmtRothIraConversion.Text)
        _VM.AmtRecharacterized = ValidationList.CheckAmtField(txtAmtRecharacterized.Text)
        _VM.AmtFairMarket = ValidationList.CheckAmtField(txtAmtFairMarket.Text)
        _VM.AmtLifeInsurance = ValidationList.CheckAmtField(txtAmtLifeInsurance.Text)
        _VM.IsIRA = chkIsIRA.Checked
        _VM.IsSEP = chkIsSEP.Checked
        _VM.IsSIMPLE = chkIsSIMPLE.Checked
        _VM.IsRothIRA = chkIsRothIRA.Checked
        _VM.AmtSEP = ValidationList.CheckAmtField(txtAmtSEP.Text)
        _VM.AmtSIMPLE = ValidationList.CheckAmtField(txtAmtSIMPLE.Text)
        _VM.AmtRothIRA = ValidationList.CheckAmtField(txtAmtRothIRA.Text)
        _VM.IsRMD = chkIsRMD.Checked
        _VM.DateRMD = (dptDateRMD.Text)
        _VM.AmtRMD = ValidationList.CheckAmtField(txtAmtRMD.Text)
        _VM.AmtPostponed = ValidationList.CheckAmtField(txtAmtPostponed.Text)
        _VM.YearPostponed = (txtYearPostponed.Text)
        _VM.CodePostponed = (txtCodePostponed.Text)
        _VM.AmtRepayments = ValidationList.CheckAmtField(txtAmtRepayments.Text)
        _VM.CodeRepayments = (txtCodeRepayments.Text)
        _VM.AmtAssetFairMarket = ValidationList.CheckAmtField(txtAmtAssetFairMarket.Text)
        _VM.CodeAsset = txtCodeAsset.Text

    End Sub


End Class
