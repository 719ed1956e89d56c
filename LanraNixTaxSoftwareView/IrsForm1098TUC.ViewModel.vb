' Binds the text boxes and check boxes of a 1098-T entry control to one IrsForm1098TVM instance.
' SetNewViewModel loads payer and recipient data into that view model, clears the tax fields,
' calls FillData and enables the control. Save copies the controls into the view model, validates
' and then persists through UpdateTaxData. Delete clears both the view model and the form and
' disables the control. bChange is a dirty flag that is reset after a load, a successful save and
' a delete, and changes reports it.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.Utilities.Text

Partial Public Class IrsForm1098TUC
    Inherits System.Windows.Forms.UserControl

    Public WithEvents txtQualifiledReceived As TextBox
    Public WithEvents txtAdjustCsholarships As TextBox
    Public WithEvents txtInsrefund As TextBox
    Public WithEvents chkIsSsnRecipient As CheckBox
    Public WithEvents txtAmountsBilled As TextBox
    Public WithEvents txtAccountNumber As TextBox
    Public WithEvents txtScholarships As TextBox
    Public WithEvents chkMethod As CheckBox
    Public WithEvents txtAdjustmentsYear As TextBox
    Public WithEvents chkBegininJanuary As CheckBox
    Public WithEvents chkGraduate As CheckBox
    Public WithEvents chkHalfTime As CheckBox
    Public WithEvents Label12 As Label
    Public WithEvents Label13 As Label
    Public WithEvents txtFilerName As TextBox
    Public WithEvents txtFilerAddressLine1 As TextBox
    Public WithEvents txtFilerAddressLine2 As TextBox
    Public WithEvents txtFilerAddressCityStateZip As TextBox
    Public WithEvents txtFilerPhone As TextBox
    Public WithEvents txtRecipientNameSuffix As TextBox
    Public WithEvents Label40 As Label
    Public WithEvents txtRecipientNameFirst As TextBox
    Public WithEvents txtRecipientNameMiddleInitial As TextBox
    Public WithEvents txtRecipientNameLast As TextBox
    Public WithEvents lblSSNMessage As Label
    Public WithEvents txtRecipientAddressCityStateZip As TextBox
    Public WithEvents Label42 As Label
    Public WithEvents txtRecipientAddressLine1 As TextBox
    Public WithEvents Label41 As Label
    Public WithEvents txtRecipientAddressLine2 As TextBox
    Public WithEvents Label3 As Label
    Public WithEvents lblEfileMsg As System.Windows.Forms.Label

    Public Property CurrentMdiHostVM() As MdiHostVM
        Get
            Return _CurrMdiHostVM
        End Get
        Set(ByVal value As MdiHostVM)
            _CurrMdiHostVM = value
        End Set
    End Property

    Public bChange As Boolean = False
    ''' <summary>
    ''' The same instance is reused for every recipient, because SetNewViewModel reloads data into
    ''' it rather than building a new one.
    ''' </summary>
    Public _VM As IrsForm1098TVM = New IrsForm1098TVM(_CurrentRecipientVM)

    Public Function FormatStringToFormattedNumberString(ByVal NumberToFormat As String, ByVal StringFormat As String) As String
        '  Format string as number
        Dim TempDec As Decimal
        ' TryParse uses the current culture, so with en-US settings "1234.5" and format "N2" gives
        ' "1,234.50". Text that does not parse, such as "abc", is returned unchanged.
        If Decimal.TryParse(NumberToFormat, TempDec) Then
            Return TempDec.ToString(StringFormat)
        Else
            Return NumberToFormat
        End If
    End Function
    Public Sub New()

        InitializeComponent()
        bChange = False


    End Sub
    'v_18.4
    Public Function Delete() As String
        ' Data is deleted first, then both groups of fields are cleared. The control is disabled
        ' so nothing can be edited until SetNewViewModel enables it again.
        _VM.Delete()
        ResetTaxData()
        ResetPayerAndRecipientData()
        Me.Enabled = False
        bChange = False
    End Function
    Public Function changes() As Boolean
        If bChange = True Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function CheckAmtZero(ByVal Num As String) As Boolean
        If String.IsNullOrEmpty(Num) Then
            Return False
        End If

        ' Commas are stripped before formatting, so "1,000" is passed as "1000". The check is true
        ' only if the formatted result reads exactly "0" or "0.00". A null or empty input was
        ' already answered False above.
        If ValidationList.FormatNumber(Num.Trim.Replace(",", String.Empty), True).ToString() = "0" Or
        ValidationList.FormatNumber(Num.Trim.Replace(",", String.Empty), True).ToString() = "0.00" Then
            Return True
        Else
            Return False
        End If
    End Function

    'save vw to vm
    Public Function Save() As Dictionary(Of String, String)
        ' The view model is filled before the recipient check, so it holds the form values even
        ' when the save is refused.
        CopyViewToVm()
        ' The save is blocked only when both the first name and the city/state/zip are empty.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtRecipientAddressCityStateZip.Text) Then
            MsgBox("Please select a recipient first.")
            Return Nothing
        End If
        Dim objValidator As _1098TValidator = New _1098TValidator()
        Dim errors As Dictionary(Of String, String)

        If chkIsCorrected.Checked = True Then
            ' A corrected form whose six amounts all read as zero is saved without the validator.
            ' An amount left empty makes CheckAmtZero false, which sends the form through
            ' validation instead.
            If CheckAmtZero(txtQualifiledReceived.Text.Trim) AndAlso CheckAmtZero(txtAmountsBilled.Text.Trim) AndAlso CheckAmtZero(txtAdjustmentsYear.Text.Trim) AndAlso CheckAmtZero(txtScholarships.Text.Trim) AndAlso CheckAmtZero(txtAdjustCsholarships.Text.Trim) AndAlso CheckAmtZero(txtInsrefund.Text.Trim) Then
                errors = _VM.UpdateTaxData()
                bChange = False
                Return errors
            Else
                ' When validation finds errors, they are returned and nothing is saved. Otherwise
                ' the result of UpdateTaxData takes their place.
                errors = objValidator.Valid(_VM)
                If errors.Count > 0 Then
                    Return errors
                Else
                    If errors.Count = 0 Then
                        errors = _VM.UpdateTaxData()
                        bChange = False
                    End If
                    Return errors
                End If
            End If
        Else
            errors = objValidator.Valid(_VM)
            If errors.Count > 0 Then
                Return errors
            Else
                If errors.Count = 0 Then
                    errors = _VM.UpdateTaxData()
                    bChange = False
                End If
                Return errors
            End If
        End If

    End Function

    'set the current model
    Public Sub SetNewViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer)
        ' Payer data is loaded before recipient data, and the recipient lookup also takes the
        ' filer id. ResetTaxData runs before FillData so the tax fields are cleared before
        ' FillData runs.
        _VM.RetrievePayerData(filer)
        _VM.RetrieveRecipientData(currentRecipient, filer)
        ResetTaxData()
        FillData()
        bChange = False
        Me.Enabled = True
    End Sub

    'copy vw to vm
    Private Sub CopyViewToVm()
        _VM.IsCorrected = chkIsCorrected.Checked
        _VM.AccountNumber = txtAccountNumber.Text
        ' Amounts are copied as raw text, commas included.
        _VM.AmtQualifiledReceived = txtQualifiledReceived.Text
        _VM.AmtAmountsBilled = txtAmountsBilled.Text
        _VM.AmtAdjustmentsYear = txtAdjustmentsYear.Text
        _VM.AmtScholarships = txtScholarships.Text
        _VM.AmtInsrefund = txtInsrefund.Text
        _VM.AmtAdjustCsholarships = txtAdjustCsholarships.Text
        ' These flags are stored as the strings "True" or "False", while IsCorrected is given the
        ' Boolean directly.
        _VM.IsVoid = CStr(chkIsVoid.Checked)
        _VM.IsMethod = CStr(chkMethod.Checked)
        _VM.IsGraduate = CStr(chkGraduate.Checked)
        _VM.IsBegininJanuary = CStr(chkBegininJanuary.Checked)
        _VM.IsHalfTime = CStr(chkHalfTime.Checked)
        _VM.isSolicitedTIN = CStr(chkIsSsnRecipient.Checked)

    End Sub

End Class
