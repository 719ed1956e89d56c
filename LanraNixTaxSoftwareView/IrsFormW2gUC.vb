' Windows Forms user control for entering W-2G gambling-winnings data, backed by an IrsFormW2GVM.
' SetNewViewModel loads payer and recipient data, resets and refills the fields and re-enables the
' control. Save copies the fields into the view model, checks that a recipient is present,
' validates and then persists. Delete clears the data and disables the control until
' SetNewViewModel runs again. The public bChange flag, read through changes(), marks unsaved edits
' and is cleared after each load, delete and successful save.
Imports System.Windows.Forms
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

Partial Public Class IrsFormW2gUC
    Inherits System.Windows.Forms.UserControl

    Public WithEvents Label3 As Label
    Public WithEvents Label2 As Label
    Public WithEvents Label4 As Label
    Public WithEvents Label8 As Label
    Public WithEvents Label19 As Label
    Public WithEvents Label36 As Label
    Friend WithEvents Panel6 As Panel
    Public WithEvents dptDateWon As TextBox
    Public WithEvents Label6 As Label
    Public WithEvents Label12 As Label
    Public WithEvents cboWagerType As ComboBox
    Friend WithEvents Panel7 As Panel
    Public WithEvents txtAmtFederalTax As TextBox
    Public WithEvents Label13 As Label
    Public WithEvents Label16 As Label
    Public WithEvents Label24 As Label
    Friend WithEvents Panel9 As Panel
    Public WithEvents txtRaceName As TextBox
    Public WithEvents Label26 As Label
    Public WithEvents Label27 As Label
    Friend WithEvents Panel14 As Panel
    Public WithEvents txtTransactionName As TextBox
    Public WithEvents Label28 As Label
    Public WithEvents Label29 As Label
    Friend WithEvents Panel10 As Panel
    Public WithEvents txtCashierNumber As TextBox
    Public WithEvents Label14 As Label
    Public WithEvents Label30 As Label
    Friend WithEvents Panel15 As Panel
    Public WithEvents txtAmtWagerWinnings As TextBox
    Public WithEvents Label31 As Label
    Public WithEvents Label35 As Label
    Public WithEvents txtFirstId As TextBox
    Public WithEvents txtStateTaxWithheld As TextBox
    Public WithEvents Label48 As Label
    Public WithEvents Label23 As Label
    Public WithEvents txtSecondId As TextBox
    Public WithEvents Label49 As Label
    Friend WithEvents Panel16 As Panel
    Public WithEvents Label43 As Label
    Public WithEvents Label11 As Label
    Friend WithEvents Panel17 As Panel
    Public WithEvents txtStateWinnings As TextBox
    Public WithEvents Label44 As Label
    Public WithEvents Label47 As Label
    Friend WithEvents Panel21 As Panel
    Public WithEvents txtLocalWinnings As TextBox
    Public WithEvents Label50 As Label
    Public WithEvents Label52 As Label
    Public WithEvents Label53 As Label
    Friend WithEvents Panel22 As Panel
    Public WithEvents Label55 As Label
    Public WithEvents Label56 As Label
    Public WithEvents txtLocalName As TextBox
    Public WithEvents txtStateId As TextBox
    Public WithEvents txtStateName As TextBox
    Public WithEvents Label24_8 As Label
    Public WithEvents Label10 As Label

    Private _CurrMdiHostVM As ViewModel.MdiHostVM
    Private _CurrentRecipientVM As RecipientVM

    ''' <summary>
    ''' Unsaved-edit flag; a host can read it directly or through changes().
    ''' </summary>
    Public bChange As Boolean = False
    ''' <summary>
    ''' Filer id from the last SetNewViewModel call.
    ''' </summary>
    Dim payerId As Integer
    Public Property CurrentMdiHostVM() As ViewModel.MdiHostVM
        Get
            Return _CurrMdiHostVM
        End Get
        Set(ByVal value As ViewModel.MdiHostVM)
            _CurrMdiHostVM = value
        End Set
    End Property

    Public _VM As New IrsFormW2GVM(_CurrentRecipientVM)


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        bChange = False
        ' Add any initialization after the InitializeComponent() call.
        LoadDate()


    End Sub

    ''' <summary>
    ''' Returns True when the amount, trimmed and with commas removed, formats to exactly "0" or
    ''' "0.00". Null or empty input returns False rather than counting as zero.
    ''' </summary>
    Public Function CheckAmtZero(Num As String) As Boolean
        If (String.IsNullOrEmpty(Num)) Then
            Return False
        End If

        Dim s As String = Num.Trim().Replace(",", String.Empty)
        Dim isCheck As Boolean = ValidationList.FormatNumber(s, True).ToString() = "0"
        s = Num.Trim().Replace(",", String.Empty)
        If isCheck Or ValidationList.FormatNumber(s, True).ToString() = "0.00" Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Sub LoadDate()

        ' Each list item exposes Key and Value: the combo shows Value, and SelectedValue returns
        ' Key.
        cboWagerType.DataSource = EnumUtil.GetListEnumDescriptions(Of W2GBox3CodesEnum)()
        cboWagerType.DisplayMember = "Value"
        cboWagerType.ValueMember = "Key"


    End Sub
    ''' <summary>
    ''' Parses with the current culture. Under en-US, "1234.5" with "N2" gives "1,234.50". Text that
    ''' does not parse comes back unchanged.
    ''' </summary>
    Public Function FormatStringToFormattedNumberString(ByVal NumberToFormat As String, ByVal StringFormat As String) As String
        Dim valueToFormat As Decimal
        If Decimal.TryParse(NumberToFormat, valueToFormat) Then
            Return valueToFormat.ToString(StringFormat)
        Else
            Return NumberToFormat
        End If

    End Function
    ''' <summary>
    ''' Always returns Nothing. The control stays disabled until SetNewViewModel enables it again.
    ''' </summary>
    Public Function Delete() As String
        _VM.Delete()
        Call Me.ResetTaxData()
        Call ResetPayerAndRecipientData()
        Me.Enabled = False
        bChange = False
        Return Nothing
    End Function

    Public Function changes() As Boolean
        If bChange = True Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns Nothing when no recipient is loaded, a dictionary of validation errors when
    ''' validation fails, and otherwise the result of UpdateTaxData. Callers must handle the Nothing
    ''' case.
    ''' </summary>
    Public Function Save() As Dictionary(Of String, String)
        Call CopyViewToVm()
        ' The recipient is treated as missing only when both the first-name and city/state/zip
        ' fields are empty.
        If (String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtRecipientAddressCityStateZip.Text)) Then
            MsgBox("Please select a recipient first.")
            Return Nothing
        End If

        Dim validator As New W2GValidator
        ' The gray "MM/DD/YYYY" text is a placeholder, so it is saved as an empty date. This runs
        ' after CopyViewToVm so it overrides the copied placeholder.
        If (dptDateWon.Text = "MM/DD/YYYY") Then
            _VM.DateWon = ""
        End If
        ' A corrected form whose reportable winnings are zero skips the validator, so a zeroed-out
        ' correction can be saved.
        If chkIsCorrected.Checked = True AndAlso CheckAmtZero(txtAmtReportWinnings.Text) Then
            Dim zeroResult As Dictionary(Of String, String) = _VM.UpdateTaxData()
            bChange = False
            Return zeroResult
        End If
        Dim errors As Dictionary(Of String, String) = validator.Valid(_VM)
        If errors.Count > 0 Then
            ' bChange stays set here, so a failed save still counts as having unsaved edits.
            Return errors
        End If

        If (errors.Count = 0) Then
            'Save data
            errors = _VM.UpdateTaxData()
            bChange = False
        End If
        Return errors

    End Function

    ''' <summary>
    ''' The arguments are taken ByRef but are never reassigned here.
    ''' </summary>
    Public Sub SetNewViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer)
        ' Payer data is retrieved before recipient data, and both come before FillData so the
        ' fields are filled from fresh data.
        _VM.RetrievePayerData(filer)
        _VM.RetrieveRecipientData(currentRecipient, filer)
        ResetTaxData()
        FillData()
        ' The date placeholder is set after FillData, so every newly loaded form starts with a
        ' blank gray date.
        dptDateWon.Text = "MM/DD/YYYY"
        dptDateWon.ForeColor = Color.Gray

        payerId = filer
        bChange = False
        Me.Enabled = True
    End Sub


End Class
