' Connects a 1099-DIV entry control to an IrsForm1099divVM held in _VM. SetNewViewModel or
' SetViewModel loads payer and recipient data into the view model, clears the inputs, refills
' them, records payerId and enables the control. Save copies the inputs into the view model,
' validates them and writes them through UpdateTaxData. Delete removes the record and disables the
' control. Loading, saving and deleting each clear bChange, which Changes reports.
Imports System.Windows.Forms
Imports LanraNix.Utilities.View.WinForms

Partial Public Class IrsForm1099divUC
    Inherits System.Windows.Forms.UserControl

    Public WithEvents Label39 As Label
    Public WithEvents Label40 As Label
    Public WithEvents txtAmtSec1250Gain As TextBox
    Public WithEvents Label74 As System.Windows.Forms.Label
    Public WithEvents Label75 As System.Windows.Forms.Label
    Public WithEvents Label76 As System.Windows.Forms.Label
    Public WithEvents txtAmtCollectibles As TextBox
    Public WithEvents Label21 As Label
    Public WithEvents Label34 As Label
    Public WithEvents Label44 As Label
    Public WithEvents Label46 As Label
    Public WithEvents lblEfileMsg As Label
    Public WithEvents txtState2 As TextBox
    Public WithEvents txtState1 As TextBox
    Public WithEvents txtStateIDNo2 As TextBox
    Public WithEvents txtStateIDNo1 As TextBox
    Public WithEvents txtStateTaxWithheld2 As TextBox
    Public WithEvents txtStateTaxWithheld1 As TextBox

#Region " Private Member Variables "

    ''' <summary>
    ''' Cleared in the constructor, in Load, after each load, after a save that reaches
    ''' UpdateTaxData, and after Delete. Changes returns its value.
    ''' </summary>
    Public bChange As Boolean = False

    ''' <summary>
    ''' Created as a field initializer, so it runs when the control is constructed and before
    ''' InitializeComponent. It receives whatever _CurrentRecipientVM holds at that moment.
    ''' </summary>
    Public _VM As New ViewModel.IrsForm1099divVM(_CurrentRecipientVM)

#End Region

#Region " Public Properties "

    Public Property CurrentMdiHostVM As ViewModel.MdiHostVM
        Get
            Return _CurrMdiHostVM
        End Get
        Set(value As ViewModel.MdiHostVM)
            _CurrMdiHostVM = value
        End Set
    End Property

#End Region

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        bChange = False
    End Sub

    ''' <summary>
    ''' The view model deletes first, then the inputs are cleared. Disabling the control blocks
    ''' editing until SetNewViewModel or SetViewModel enables it again.
    ''' </summary>
    Public Sub Delete()
        _VM.Delete()
        ResetTaxData()
        ResetPayerAndRecipientData()
        Me.Enabled = False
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
    ''' A null or empty string returns False, so a blank box does not count as zero. Otherwise the
    ''' text is trimmed and its commas removed, for example "1,000" becomes "1000". It is zero only
    ''' when FormatNumber's text is exactly "0" or "0.00".
    ''' </summary>
    Public Function CheckAmtZero(ByVal Num As String) As Boolean


        If String.IsNullOrEmpty(Num) Then
            Return False
        Else

            If ViewModel.ValidationList.FormatNumber(Num.Trim.Replace(",", String.Empty), True).ToString = "0" Or ViewModel.ValidationList.FormatNumber(Num.Trim.Replace(",", String.Empty), True).ToString = "0.00" Then
                Return True
            Else
                Return False
            End If

        End If

    End Function

    ''' <summary>
    ''' Returns the validation result where the string is the ID of the component
    ''' and the value is the validation message.
    ''' </summary>
    ''' <remarks></remarks>
    Public Function Save() As Dictionary(Of String, String)

        ' Stays Nothing, and the method returns Nothing, when no recipient is chosen. Otherwise
        ' the result is either the validator's errors or what UpdateTaxData returns.
        Dim validationerrors As Dictionary(Of String, String) = Nothing
        CopyViewToVm()

        ' A recipient is treated as missing only when both the first-name box and the company-name
        ' box are empty.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtCompanyName.Text) Then
            MsgBox("Please select a recipient first.")

        Else


            Dim dValidator As New ViewModel.Validation.FormValidation._1099DivValidator()

            ' A corrected form whose twelve amount boxes all read as zero skips the validator, so
            ' a zeroed 1099 can still be saved. A single blank box makes CheckAmtZero return False
            ' and sends the form through validation.
            If chkIsCorrected.Checked Then

                ' Let the user void or correct the zeroed 1099
                If CheckAmtZero(txtAmtTotalDividends.Text.Trim) AndAlso
                    CheckAmtZero(txtAmtQualifiedDividends.Text.Trim) AndAlso
                    CheckAmtZero(txtAmtTotalCapital.Text.Trim) AndAlso
                    CheckAmtZero(txtAmtSec1250Gain.Text.Trim) AndAlso
                    CheckAmtZero(txtAmtSec1202Gain.Text.Trim) AndAlso
                    CheckAmtZero(txtAmtCollectibles.Text.Trim) AndAlso
                    CheckAmtZero(txtAmtNonDividend.Text.Trim) AndAlso
                    CheckAmtZero(txtAmtFederalTax.Text.Trim) AndAlso
                    CheckAmtZero(txtAmtExpenses.Text.Trim) AndAlso
                    CheckAmtZero(txtAmtForeignTax.Text.Trim) AndAlso
                    CheckAmtZero(txtAmtCashLiquidation.Text.Trim) AndAlso
                    CheckAmtZero(txtAmtNonCashLiquidation.Text.Trim) Then

                    ' Let the user void the 1099
                    validationerrors = _VM.UpdateTaxData()
                    bChange = False
                    Return validationerrors
                Else

                    ' Any validation error returns before UpdateTaxData, so nothing is written and
                    ' bChange stays as it was.
                    validationerrors = dValidator.Valid(_VM)

                    If validationerrors.Count > 0 Then
                        Return validationerrors
                    Else
                        If validationerrors.Count = 0 Then

                            validationerrors = _VM.UpdateTaxData()
                            bChange = False
                        End If
                        Return validationerrors

                    End If


                End If


            Else
                validationerrors = dValidator.Valid(_VM)

                If validationerrors.Count > 0 Then
                    Return validationerrors
                Else
                    If validationerrors.Count = 0 Then

                        validationerrors = _VM.UpdateTaxData()
                        bChange = False
                    End If
                    Return validationerrors

                End If
            End If


        End If

        ' Reached only from the no-recipient branch, after the message box.
        Return Nothing

    End Function

    ''' <summary>
    ''' Used for a new entry. It loads the payer and recipient but no tax data, so FillTaxData is
    ''' not called and the amount boxes stay as ResetTaxData left them.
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
    ''' Used for an existing entry. The trans value selects the stored tax data. ResetTaxData runs
    ''' before FillData and FillTaxData, so values from the previous record do not remain in boxes
    ''' that the new data leaves empty.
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
    ''' Applies the colours, resets the flash counter, wires the handlers through SetEventHandlers
    ''' and shows the software's tax year.
    ''' </summary>
    Private Sub IrsFor1099DIVUC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Style.ChangeFormColors(Me)
        Style.ChangeControlColors(Me)

        modTitleFlash.mintCount = 0
        bChange = False
        SetEventHandlers()
        lblFormYear.Text = ViewModel._BaseVM.SoftwareTaxYear

    End Sub

    ''' <summary>
    ''' Most amounts are passed as raw text. Exempt interest, bond interest and the two state
    ''' withholding amounts first go through CheckAmtField.
    ''' </summary>
    Private Sub CopyViewToVm()

        ' IsVoid and IsCorrected receive the CheckState value, not a Boolean.
        _VM.IsVoid = chkIsVoid.CheckState
        _VM.IsCorrected = chkIsCorrected.CheckState
        _VM.AccountNumber = txtAccountNumber.Text
        _VM.TotalDividends = txtAmtTotalDividends.Text
        _VM.QualifiedDividends = txtAmtQualifiedDividends.Text
        _VM.TotalCapital = txtAmtTotalCapital.Text
        _VM.Sec1250Gain = txtAmtSec1250Gain.Text
        _VM.Sec1202Gain = txtAmtSec1202Gain.Text
        _VM.Collectibles = txtAmtCollectibles.Text
        _VM.ForeignTax = txtAmtForeignTax.Text
        _VM.NonDividend = txtAmtNonDividend.Text
        _VM.FederalTax = txtAmtFederalTax.Text
        _VM.Expenses = txtAmtExpenses.Text
        _VM.ForeignTax = txtAmtForeignTax.Text
        _VM.CountryPossession = txtCountryPossession.Text
        _VM.CashLiquidation = txtAmtCashLiquidation.Text
        _VM.NonCashLiquidation = txtAmtNonCashLiquidation.Text
        _VM.ExemptInterest = ViewModel.ValidationList.CheckAmtField(txtAmtExemptInterest.Text)
        _VM.BondInterest = ViewModel.ValidationList.CheckAmtField(txtAmtBondInterest.Text)
        _VM.State1 = txtState1.Text
        _VM.State2 = txtState2.Text
        _VM.StateIDNo1 = txtStateIDNo1.Text
        _VM.StateIDNo2 = txtStateIDNo2.Text
        _VM.StateTaxWithheld1 = ViewModel.ValidationList.CheckAmtField(txtStateTaxWithheld1.Text)
        _VM.StateTaxWithheld2 = ViewModel.ValidationList.CheckAmtField(txtStateTaxWithheld2.Text)
        ' The FATCA and second-notice flags are stored as the text of a Boolean, "True" or
        ' "False".
        _VM.IsFatcaFilingRequirement = CStr(chkIsFatcaFilingRequirement.Checked)
        _VM.IsSecondTaxIdNotice = CStr(chkIsSecondTaxIdNotice.Checked)
    End Sub

End Class
