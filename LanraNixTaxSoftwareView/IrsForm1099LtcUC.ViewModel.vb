' Binds the 1099-LTC form's controls to an IrsForm1099LtcVM so one record can be loaded, edited,
' saved or deleted. SetNewViewModel loads payer and recipient data only and shows a gray date
' placeholder, while SetViewModel also loads stored tax data; both then fill the controls and
' enable the control. Save copies the controls into the view model through CopyViewToVm, validates
' it and writes it through UpdateTaxData. bChange is the shared dirty flag: every load path,
' Delete and a completed Save reset it, and Changes reports it.
Imports LanraNix.Utilities
Imports LanraNix.TaxSoftware.Enums.Enums
Imports LanraNix.TaxSoftware.ViewModel

Partial Public Class IrsForm1099LtcUC
    Inherits System.Windows.Forms.UserControl

    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents chkIsChronically As System.Windows.Forms.CheckBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label41 As System.Windows.Forms.Label
    Public WithEvents txtRecipientAddressLine1 As System.Windows.Forms.TextBox
    Public WithEvents txtRecipientAddressLine2 As System.Windows.Forms.TextBox
    Public WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents txtRecipientAddressCityStateZip As System.Windows.Forms.TextBox
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents lblTaxCount As System.Windows.Forms.Label
    Public WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Public WithEvents txtRecipientNameSuffix As System.Windows.Forms.TextBox
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents txtRecipientNameFirst As System.Windows.Forms.TextBox
    Public WithEvents txtRecipientNameLast As System.Windows.Forms.TextBox
    Public WithEvents txtRecipientNameMiddleInitial As System.Windows.Forms.TextBox
    Public WithEvents txtInsuredAddress1 As System.Windows.Forms.TextBox
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents txtInsuredAddress2 As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label

#Region "Properties "
    Property CurrentMdiHostVM() As MdiHostVM
        Get
            Return _CurrMdiHostVM
        End Get
        Set(ByVal value As MdiHostVM)
            _CurrMdiHostVM = value
        End Set
    End Property
    ''' <summary>
    ''' Read only through Changes; the shown code only ever sets it to False.
    ''' </summary>
    Public bChange As Boolean = False ' Track changes
    Public Sub New()
        InitializeComponent()
        bChange = False

    End Sub
    ''' <summary>
    ''' Built by a field initializer, so one view model serves the control for its lifetime, and
    ''' each Retrieve call reloads it in place.
    ''' </summary>
    Public _VM As New ViewModel.IrsForm1099LtcVM(_CurrentRecipientVM)
#End Region
    ''' <summary>
    ''' A null or empty entry returns False, so a blank box never counts as zero. Otherwise commas
    ''' are stripped and the trimmed text is formatted, and only a result of exactly "0" or "0.00"
    ''' counts as zero.
    ''' </summary>
    Public Function CheckAmtZero(Num As String) As Boolean
        If String.IsNullOrEmpty(Num) Then
            Return False
        End If
        If ValidationList.FormatNumber(Num.Trim.Replace(",", String.Empty), True).ToString() = "0" Or ValidationList.FormatNumber(Num.Trim.Replace(",", String.Empty), True).ToString() = "0.00" Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' The stored record is deleted before the controls are cleared, and the control then stays
    ''' disabled until SetNewViewModel or SetViewModel re-enables it.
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
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns Nothing when no recipient is chosen, the validator's errors when there are any, and
    ''' otherwise the result of UpdateTaxData.
    ''' </summary>
    Public Function Save() As Dictionary(Of String, String)
        ' Runs before the recipient check, so the view model mirrors the controls even when the
        ' save is refused.
        CopyViewToVm()
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtCompanyName.Text) Then
            MsgBox("Please select a recipient first.")
            Return Nothing
        End If
        Dim validator = New ViewModel.Validation.FormValidation._1099LTCValidator
        ' Must follow CopyViewToVm, which has just copied the placeholder text into DateCertified;
        ' the placeholder is stored as an empty date.
        If DtpCertified.Text = "MM/DD/YYYY" Then
            _VM.DateCertified = ""
        End If
        ' A corrected form with zero gross and death benefit amounts is saved without running the
        ' validator.
        If chkIsCorrected.Checked = True Then
            ' For example, both boxes holding "0.00" skip validation, but a blank box makes
            ' CheckAmtZero return False, so the validator still runs.
            If (CheckAmtZero(txtAmtGrossBenefits.Text) = True AndAlso CheckAmtZero(txtAmtDeathBenefits.Text) = True) Then
                Dim zeroDict As Dictionary(Of String, String) = _VM.UpdateTaxData()
                bChange = False
                Return zeroDict
            End If
        End If
        Dim resultsIntList = validator.Valid(_VM)
        Dim results As Dictionary(Of String, String) = resultsIntList
        ' On validation errors nothing is written and bChange keeps its value.
        If results.Count > 0 Then

            Return results
        End If
        If results.Count = 0 Then
            results = _VM.UpdateTaxData()
            bChange = False
        End If
        Return results
    End Function
    Public Sub SetNewViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer)
        _VM.RetrievePayerData(filer)
        _VM.RetrieveRecipientData(currentRecipient, filer)
        ResetTaxData()
        FillData()
        ' Set after FillData so a new record always starts with the placeholder date shown in
        ' gray.
        DtpCertified.Text = "MM/DD/YYYY"
        DtpCertified.ForeColor = Color.Gray
        bChange = False
        Me.Enabled = True
    End Sub
    ''' <summary>
    ''' Keeps two pairs of boxes mutually exclusive: per diem with reimbursed, and chronically with
    ''' terminally ill. Checking chkIsTerminally while chkIsChronically is checked clears
    ''' chkIsChronically. Clearing a box does nothing here, because only a checked box is acted on.
    ''' </summary>
    Private Sub CheckBox3And5_Checked(sender As Object, e As System.EventArgs)
        Dim chkBox As CheckBox = sender
        If chkBox.Checked Then

            If chkBox.Name = "chkIsPerDiem" And chkIsReimbursed.Checked = True Then
                chkIsReimbursed.Checked = False
            End If
            If chkBox.Name = "chkIsReimbursed" And chkIsPerDiem.Checked = True Then
                chkIsPerDiem.Checked = False
            End If
            If chkBox.Name = "chkIsChronically" And chkIsTerminally.Checked = True Then
                chkIsTerminally.Checked = False
            End If
            If chkBox.Name = "chkIsTerminally" And chkIsChronically.Checked = True Then
                chkIsChronically.Checked = False
            End If

        End If
    End Sub
    Public Sub SetViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer, ByRef trans As String)
        _VM.RetrievePayerData(filer)
        ' Loads the saved tax data identified by trans. FillTaxData then writes it to the controls
        ' after FillData has filled the payer and recipient fields.
        _VM.RetrieveTaxData(currentRecipient, filer, trans)
        ResetTaxData()
        FillData()
        FillTaxData()
        bChange = False
        Me.Enabled = True
    End Sub

    Private Sub IrsFor1099INTUC_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Resets the counter and the dirty flag before the event handlers are attached.
        mintCount = 0
        bChange = False
        SetEventHandlers()

        lblFormYear.Text = _BaseVM.SoftwareTaxYear
    End Sub

    ''' <summary>
    ''' Check boxes pass their CheckState. All five check flags are set to True on every copy.
    ''' </summary>
    Private Sub CopyViewToVm()
        _VM.IsVoid = chkIsVoid.CheckState
        _VM.IsCorrected = chkIsCorrected.CheckState
        _VM.AccountNumber = txtAccountNumber.Text
        _VM.IsQualifiedContract = chkIsQualifiedContract.CheckState
        ' Amount text goes through ValidationList.CheckAmtField before it is stored.
        _VM.AmtGrossBenefits = ValidationList.CheckAmtField(txtAmtGrossBenefits.Text)
        _VM.AmtDeathBenefits = ValidationList.CheckAmtField(txtAmtDeathBenefits.Text)
        _VM.IsPerDiem = chkIsPerDiem.CheckState
        _VM.IsReimbursed = chkIsReimbursed.CheckState
        _VM.InsuredTaxId = txtInsuredTaxId.Text
        _VM.InsuredName1 = txtInsuredName1.Text
        _VM.InsuredName2 = txtInsuredName2.Text
        _VM.InsuredAddress1 = txtInsuredAddress1.Text
        _VM.InsuredAddress2 = txtInsuredAddress2.Text
        _VM.IsChronically = chkIsChronically.CheckState
        _VM.IsTerminally = chkIsTerminally.CheckState
        _VM.DateCertified = DtpCertified.Text
        _VM.checkIsChronically = True
        _VM.checkIsPerDiem = True
        _VM.checkIsQualifiedContract = True
        _VM.checkIsReimbursed = True
        _VM.checkIsTerminally = True
    End Sub
    Private Sub txtTaxId_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInsuredTaxId.Leave
        ' The tax ID is reformatted first, and only an 11-character result is checked for
        ' validity, so shorter input is left unchecked. An invalid number only raises the message;
        ' the text stays and focus still moves on.
        txtInsuredTaxId.Text = StringUtil.GetFormattedTaxId(txtInsuredTaxId.Text, True)

        If txtInsuredTaxId.Text.Length = 11 AndAlso Not ValidationTaxId.isValidTaxId(txtInsuredTaxId.Text, True) Then
            MsgBox("Please enter a valid SSN." & vbCrLf & "-SSN could not be:" & vbCrLf & "*First 3-digit:666. " & vbCrLf &
                    "*000-XX-XXXX,XXX-00-XXXX,XXX-XX-0000." & vbCrLf & "*First 3-digit 900-999." & vbCrLf & "*123-45-6789,219-09-9999,078-05-1120." &
                    vbCrLf & "*111-11-1111,222-22-2222,333-33-3333,etc", MsgBoxStyle.Exclamation, "Error")

        End If
    End Sub


End Class
