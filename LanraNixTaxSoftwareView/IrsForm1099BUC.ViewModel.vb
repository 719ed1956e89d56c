' Edits one 1099-B record in a Windows Forms user control by copying its controls into an
' IrsForm1099BVM instance, validating that instance and saving or deleting through it. A caller
' loads the control with SetNewViewModel for a blank record (payer and recipient only, with the
' date placeholders shown) or SetViewModel for a stored transaction. Each of these refreshes the
' view model before resetting and filling the controls, then enables the control. The shared
' bChange flag tracks unsaved edits: loading, a save that reaches the update, and Delete each
' clear it, and Changes reports it.
Imports LanraNix.TaxSoftware.ViewModel
Partial Public Class IrsForm1099BUC
    Inherits System.Windows.Forms.UserControl

    Public WithEvents Label63 As System.Windows.Forms.Label
    Public WithEvents Label64 As System.Windows.Forms.Label
    Public WithEvents Label65 As System.Windows.Forms.Label
    Public WithEvents TextBox13 As System.Windows.Forms.TextBox
    Public WithEvents Label66 As System.Windows.Forms.Label
    Public WithEvents Label67 As System.Windows.Forms.Label
    Public WithEvents txtAmtBartering As System.Windows.Forms.TextBox
    Public WithEvents Label68 As System.Windows.Forms.Label
    Public WithEvents Label69 As System.Windows.Forms.Label
    Public WithEvents Label70 As System.Windows.Forms.Label
    Public WithEvents Label71 As System.Windows.Forms.Label
    Public WithEvents Label72 As System.Windows.Forms.Label
    Public WithEvents Label73 As System.Windows.Forms.Label
    Public WithEvents txtCUSIP As System.Windows.Forms.TextBox
    Public WithEvents Label75 As System.Windows.Forms.Label
    Public WithEvents Label76 As System.Windows.Forms.Label
    Public WithEvents Label74 As System.Windows.Forms.Label
    Public WithEvents Label77 As System.Windows.Forms.Label
    Public WithEvents Label78 As System.Windows.Forms.Label
    Public WithEvents Label79 As System.Windows.Forms.Label
    Public WithEvents Label81 As System.Windows.Forms.Label
    Public WithEvents Label80 As System.Windows.Forms.Label
    Public WithEvents txtFORM8949CodeDescription As System.Windows.Forms.TextBox
    Public WithEvents cbb8949 As System.Windows.Forms.ComboBox
    Public WithEvents lblEfileMsg As System.Windows.Forms.Label
    Public WithEvents txtDateSold As System.Windows.Forms.TextBox
    Public WithEvents txtDateAcquired As System.Windows.Forms.TextBox
    Public WithEvents txtStateIdNo2 As System.Windows.Forms.TextBox
    Public WithEvents txtStateIdNo1 As System.Windows.Forms.TextBox
    Public WithEvents txtState2 As System.Windows.Forms.TextBox
    Public WithEvents txtState1 As System.Windows.Forms.TextBox
    Public WithEvents txtStateTaxWithheld2 As System.Windows.Forms.TextBox
    Public WithEvents txtStateTaxWithheld1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Plain pass-through to _CurrMdiHostVM with no change notification.
    ''' </summary>
    Public Property CurrentMdiHostVM() As ViewModel.MdiHostVM
        Get
            Return Me._CurrMdiHostVM
        End Get
        Set(ByVal value As ViewModel.MdiHostVM)
            Me._CurrMdiHostVM = value
        End Set
    End Property
    ''' <summary>
    ''' LoadCbbData runs after InitializeComponent so that the combo box already exists when it is
    ''' filled.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        bChange = False
        LoadCbbData()
      
    End Sub
     ''' <summary>
     ''' The view model record is deleted before the visible fields are cleared. Disabling the
     ''' control blocks further edits until a Set...ViewModel call enables it again.
     ''' </summary>
     Sub Delete()

        Me._VM.Delete()
        Me.ResetTaxData()
        Me.ResetPayerAndRecipientData()
        Me.Enabled = False
        bChange = False
    End Sub
    Function Changes() As Boolean

        If bChange = True Then

            Return True

        Else
            Return False

        End If


    End Function

    ''' <summary>
    ''' Uppercases the text of whichever TextBox raised the event, so one handler can serve several
    ''' state boxes. It has no Handles clause, so it runs only where it is attached as a handler,
    ''' and the cast throws if the sender is not a TextBox.
    ''' </summary>
    Private Sub StateBox_Leave(sender As Object, e As EventArgs)
        Dim box As TextBox = CType(sender, TextBox)
        Dim content As String = box.Text
        box.Text = UCase(content)
    End Sub

    ''' <summary>
    ''' Null or empty text returns False, so a blank box never counts as zero. Otherwise the text is
    ''' trimmed and its commas are removed before formatting, so "1,000" is formatted as "1000".
    ''' Only a formatted result of "0" or "0.00" returns True.
    ''' </summary>
    Function CheckAmtZero(ByVal Num As String) As Boolean
        Dim empty As Boolean
        If (String.IsNullOrEmpty(Num)) Then
            empty = False
            Return empty
        End If
        If ValidationList.FormatNumber(Num.Trim.Replace(",", String.Empty), True).ToString = "0" Or ValidationList.FormatNumber(Num.Trim.Replace(",", String.Empty), True).ToString = "0.00" Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Validate and save the form data
    ''' </summary>
    ''' <returns>The validation messages, or the result of the update</returns>
    ''' <remarks></remarks>
    Public Function Save() As Dictionary(Of String, String)
        ' The controls are copied into the view model before any check, so even the
        ' unknown-recipient exit leaves the edited values in _VM.
        CopyViewToVm()
        ' A record needs a recipient first name or a company name. This path returns Nothing
        ' rather than an empty dictionary, so callers must allow for Nothing.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) And String.IsNullOrEmpty(txtCompanyName.Text) Then  'Unknown recipient
            MsgBox("Please select a recipient first.")
            Return Nothing
        End If
        Dim validator As New ViewModel._1099BValidator
        ' CopyViewToVm copied the grey placeholder text into the view model as a date, so that
        ' text is blanked here before validation.
        If txtDateAcquired.Text = "MM/DD/YYYY" Then
            _VM.DateAcquired = ""
        End If
        If txtDateSold.Text = "MM/DD/YYYY" Then
            _VM.DateSold = ""
        End If
        ' A corrected form whose proceeds, cost, wash sales and aggregate profit boxes all read
        ' zero skips the validator and is saved directly. Because CheckAmtZero rejects blanks, all
        ' four boxes must hold an explicit zero, such as "0.00", to take this path.
        If chkIsCorrected.Checked = True AndAlso CheckAmtZero(txtAmtProceeds.Text.Trim) AndAlso CheckAmtZero(txtAmtCost.Text.Trim) AndAlso CheckAmtZero(txtAmtWashSales.Text.Trim) AndAlso CheckAmtZero(txtAmtAggregateProfit.Text.Trim) Then
            Dim zeroDict As Dictionary(Of String, String) = Me._VM.UpdateTaxData()
            bChange = False
            Return zeroDict


        End If
        ' Any entry means validation failed. The messages are returned without saving, and bChange
        ' keeps its value.
        Dim errorMessages As Dictionary(Of String, String) = validator.Valid(Me._VM)
        If errorMessages.Count > 0 Then
            Return errorMessages
        End If
        If errorMessages.Count = 0 Then
            ' The flag is reset only when an update runs.
            errorMessages = Me._VM.UpdateTaxData()
            bChange = False
        End If
        Return errorMessages
    End Function
    ''' <summary>
    ''' Loads only the payer and the recipient for a new record. The date boxes then get the grey
    ''' MM/DD/YYYY placeholder that Save recognises and blanks.
    ''' </summary>
    Public Sub SetNewViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer)
        Me._VM.RetrievePayerData(filer)
        Me._VM.RetrieveRecipientData(currentRecipient, filer)
        Me.ResetTaxData()
        Me.FillData()
        txtDateSold.Text = "MM/DD/YYYY"
        txtDateSold.ForeColor = System.Drawing.Color.Gray
        txtDateAcquired.Text = "MM/DD/YYYY"
        txtDateAcquired.ForeColor = System.Drawing.Color.Gray
        payerId = filer
        bChange = False
        Me.Enabled = True
    End Sub


    ''' <summary>
    ''' Follows the same sequence as SetNewViewModel, but it retrieves the stored tax data for the
    ''' transaction key trans and shows it with FillTaxData. No date placeholders are set here.
    ''' </summary>
    Public Sub SetViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer, ByRef trans As String)

        Me._VM.RetrievePayerData(filer)
        Me._VM.RetrieveTaxData(currentRecipient, filer, trans)

        Me.ResetTaxData()
        Me.FillData()
        Me.FillTaxData()
        payerId = filer
        bChange = False
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Resets the counter and the change flag, wires the event handlers and shows the tax year from
    ''' _BaseVM.
    ''' </summary>
    Private Sub IrsFor1099BUC_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles MyBase.Load
        mintCount = 0
        bChange = False
        SetEventHandlers()

        lblFormYear.Text = _BaseVM.SoftwareTaxYear
    End Sub

    Private Sub CopyViewToVm()

        _VM.IsCorrected = chkIsCorrected.Checked
        ' An index below 1 (-1 for no selection, 0 for the first entry) stores an empty code, so
        ' the first list entry acts as "none". Any other entry stores its SelectedValue as text.
        If cbb8949.SelectedIndex < 1 Then
            _VM.FORM8949Code = String.Empty
        Else : _VM.FORM8949Code = cbb8949.SelectedValue.ToString()
        End If
        ' CBool of a CheckState maps Unchecked to False and both Checked and Indeterminate to
        ' True.
        _VM.IsVoid = CBool(chkIsVoid.CheckState)
        _VM.AccountNumber = txtAccountNumber.Text
        _VM.PropertyDescription = txtPropertyDescription.Text
        _VM.FORM8949CodeDescription = txtFORM8949CodeDescription.Text
        _VM.CUSIP = txtCUSIP.Text
        _VM.DateAcquired = txtDateAcquired.Text
        _VM.DateSold = txtDateSold.Text
        ' Proceeds, cost, wash sales and aggregate profit are copied as raw text, while the other
        ' amounts pass through ValidationList.CheckAmtField. Save's zero test reads these same
        ' four boxes.
        _VM.AmtProceeds = txtAmtProceeds.Text
        _VM.AmtCost = txtAmtCost.Text
        _VM.AmtMarketDiscount = ValidationList.CheckAmtField(txtAmtMarketDiscount.Text)
        _VM.AmtWashSales = txtAmtWashSales.Text
        _VM.AmtFederalTax = ValidationList.CheckAmtField(txtAmtFederalTax.Text)
        _VM.AmtCurrentClosedContract = ValidationList.CheckAmtField(txtAmtCurrentClosedContract.Text)
        _VM.AmtPriorOpenContract = ValidationList.CheckAmtField(txtAmtPriorOpenContract.Text)
        _VM.AmtCurrentOpenContract = ValidationList.CheckAmtField(txtAmtCurrentOpenContract.Text)
        _VM.AmtAggregateProfit = txtAmtAggregateProfit.Text
 
        _VM.AmtBartering = ValidationList.CheckAmtField(txtAmtBartering.Text)
        _VM.State1 = txtState1.Text
        _VM.State2 = txtState2.Text
        _VM.StateIdNo1 = txtStateIdNo1.Text
        _VM.StateIdNo2 = txtStateIdNo2.Text
        _VM.StateTaxWithheld1 = ValidationList.CheckAmtField(txtStateTaxWithheld1.Text)
        _VM.StateTaxWithheld2 = ValidationList.CheckAmtField(txtStateTaxWithheld2.Text)
        _VM.IsSecondTaxIdNoted = chkIsSecondTaxIdNoted.Checked
        _VM.IsIrsReported = chkIsIrsReported.Checked

        _VM.IsLongTerm = chkIsLongTerm.Checked
        _VM.IsOrdinary = chkIsOrdinary.Checked
        _VM.IsShortTerm = chkIsShortTerm.Checked
        _VM.IsNoncovered = chkIsNoncovered.Checked
        _VM.IsLossNotAllowed = chkIsLossNotAllowed.Checked
        _VM.IsGrossProceeds = chkIsGrossProceeds.Checked
        _VM.IsNetProceeds = chkIsNetProceeds.Checked
        _VM.IsCollectibles = chkIsCollectibles.Checked
        _VM.IsFATCA = chkIsFATCA.Checked

    End Sub

#Region "Variables"
    'New View Model Here
    Dim _VM As New ViewModel.IrsForm1099BVM(_CurrentRecipientVM)
    ''' <summary>
    ''' Unsaved-edit flag read by Changes. It is cleared on load, after an update in Save and after
    ''' Delete.
    ''' </summary>
    Dim bChange As Boolean = False

#End Region


End Class
