' A Windows Forms control for entering one 1099-R record, backed by an IrsForm1099RVM. A Set call
' first pulls payer and recipient or tax data into the view model, then fills the boxes from it.
' Save copies every box back into the view model, checks it, and writes it through UpdateTaxData.
' The bChange flag tracks unsaved edits and is cleared by construction, load, a Set call, Delete
' and a successful save. Callers ask Changes before leaving the form.
#Region "Imports directives"

Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.Utilities.View.WinForms

#End Region

Partial Public Class IrsForm1099RUC
    Inherits System.Windows.Forms.UserControl

#Region "Controls"
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Public WithEvents Label46 As System.Windows.Forms.Label
    Public WithEvents Label47 As System.Windows.Forms.Label
    Public WithEvents Label53 As System.Windows.Forms.Label
    Public WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Public WithEvents Label55 As System.Windows.Forms.Label
    Public WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Public WithEvents Label58 As System.Windows.Forms.Label
    Public WithEvents Label59 As System.Windows.Forms.Label
    Public WithEvents Label60 As System.Windows.Forms.Label
    Public WithEvents Label61 As System.Windows.Forms.Label
    Public WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents chkIsFATCA As System.Windows.Forms.CheckBox
    Public WithEvents lblEfileMsg As System.Windows.Forms.Label
    Public WithEvents txtStateTaxWithheld2 As System.Windows.Forms.TextBox
    Public WithEvents txtStateTaxWithheld1 As System.Windows.Forms.TextBox
    Public WithEvents txtState2 As System.Windows.Forms.TextBox
    Public WithEvents txtState1 As System.Windows.Forms.TextBox
    Public WithEvents txtStateIdNo2 As System.Windows.Forms.TextBox
    Public WithEvents txtStateIdNo1 As System.Windows.Forms.TextBox
    Public WithEvents txtStateDistribution2 As System.Windows.Forms.TextBox
    Public WithEvents txtStateDistribution1 As System.Windows.Forms.TextBox
    Public WithEvents txtLocalTaxWithheld2 As System.Windows.Forms.TextBox
    Public WithEvents txtLocalTaxWithheld1 As System.Windows.Forms.TextBox
    Public WithEvents txtLocal2 As System.Windows.Forms.TextBox
    Public WithEvents txtLocal1 As System.Windows.Forms.TextBox
    Public WithEvents txtLocalDistribution2 As System.Windows.Forms.TextBox
    Public WithEvents txtLocalDistribution1 As System.Windows.Forms.TextBox
    Public WithEvents Label63 As System.Windows.Forms.Label
#End Region

#Region "Public Properties"
    Private _CurrMdiHostVM As MdiHostVM
    Private _CurrentRecipientVM As RecipientVM
    Public Property CurrentMdiHostVM() As MdiHostVM
        Get
            Return _CurrMdiHostVM
        End Get
        Set(ByVal value As MdiHostVM)
            _CurrMdiHostVM = value
        End Set
    End Property
#End Region

#Region "Class Level Declarations"
    ''' <summary>
    ''' Cleared on construction, load, loading a record, delete and a save.
    ''' </summary>
    Public bChange As Boolean = False
    ''' <summary>
    ''' Set to the filer id on each SetNewViewModel or SetViewModel call.
    ''' </summary>
    Private payerId As Integer
    Dim ReadyFillNum As Int32
    Dim FillNum As Int32
    ''' <summary>
    ''' _CurrentRecipientVM is still Nothing when this initializer runs, so the view model gets its
    ''' data only from the Retrieve calls in the Set methods.
    ''' </summary>
    Public _VM As IrsForm1099RVM = New IrsForm1099RVM(_CurrentRecipientVM)
#End Region

#Region "Public Methods"
    Public Sub New()
        ' This call is required by the designer.
        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()
        bChange = False
    End Sub
    ''' <summary>
    ''' Returns True only when the formatted amount reads "0" or "0.00". Null or empty text gives
    ''' False, so a blank Box 1 does not count as zero. Commas are stripped first, so "1,250.00" is
    ''' formatted as "1250.00".
    ''' </summary>
    Public Function CheckAmtZero(ByVal Num As String) As Boolean
        If String.IsNullOrEmpty(Num) Then
            Return False
        End If

        If ValidationList.FormatNumber(Num.Trim.Replace(",", String.Empty), True).ToString = "0" Or ValidationList.FormatNumber(Num.Trim.Replace(",", String.Empty), True).ToString = "0.00" Then
            Return True
        Else
            Return False
        End If


    End Function
    ''' <summary>
    ''' The record is deleted in the view model before the boxes are cleared. The control is then
    ''' disabled, so nothing can be edited until the next Set call enables it.
    ''' </summary>
    Public Sub Delete()
        _VM.Delete()
        ResetTaxData()
        ResetPayerAndRecipientData()
        Me.Enabled = False
        bChange = False
    End Sub

    ''' <summary>
    ''' True when there are edits not yet saved since the last load, delete or save.
    ''' </summary>
    Public Function Changes() As Boolean
        If bChange Then
            Return True
        End If
        Return False
    End Function
    Public Function Save() As Dictionary(Of String, String)

        ' Runs before the recipient check, so the view model holds the current box values even
        ' when Save returns early.
        CopyViewToVm()



        ' With no recipient name, Save returns Nothing instead of a dictionary, so callers must
        ' handle Nothing apart from an empty result.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtCompanyName.Text) Then
            MsgBox("Please select a recipient first.")
            Return Nothing

        End If


        Dim dic As Dictionary(Of String, String)
        Dim validateobj As _1099RValidator = New ViewModel._1099RValidator()


        ' A corrected form whose Box 1 is zero, for example "0.00", skips the validator and is
        ' saved as it stands.
        If chkIsCorrected.Checked = True AndAlso CheckAmtZero(txtAmtGrossDistribution.Text) Then
            dic = _VM.UpdateTaxData()
            bChange = False
        Else
            ' A non-empty dictionary from the validator means the save failed. It goes back to the
            ' caller unsaved, with bChange left set.
            dic = validateobj.Valid(_VM)
            If CheckAmtZero(txtAmtGrossDistribution.Text) Then
                ' This notice appears only for a zero Box 1, and it shows before the error check,
                ' so it can appear alongside validation errors.
                MsgBox("You are not required to file this Form if Box 1 amount is less than $10.00.", MsgBoxStyle.Information, "1099-R")
            End If
            If dic.Count > 0 Then
                Return dic
            End If

            ' The change flag is cleared only after a save. An error return leaves edits marked
            ' unsaved.
            If dic.Count = 0 Then
                dic = _VM.UpdateTaxData()
                bChange = False
            End If

        End If
        ' On success this is the dictionary returned by UpdateTaxData.
        Return dic
    End Function

    ''' <summary>
    ''' Starts a new record: only payer and recipient data are loaded, and FillTaxData is not
    ''' called, so the tax boxes keep whatever ResetTaxData left.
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
    ''' Loads stored tax data for the recipient, filer and trans string. ResetTaxData runs before
    ''' both fill calls, so the filled values are the ones left in the boxes.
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
#End Region

#Region "Private Methods"
    ''' <summary>
    ''' Load runs after the constructor, and bChange is cleared again before SetEventHandlers
    ''' attaches the handlers.
    ''' </summary>
    Private Sub IrsFor1099RUC_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Style.ChangeFormColors(Me)
        Style.ChangeControlColors(Me)
        modTitleFlash.mintCount = 0
        bChange = False
        SetEventHandlers()
        lblFormYear.Text = _BaseVM.SoftwareTaxYear


    End Sub
    Private Sub CopyViewToVm()
        ' CheckState converts to 0 for unchecked, 1 for checked and 2 for indeterminate.
        _VM.IsCorrected = CUInt(chkIsCorrected.CheckState)
        ' Amount boxes pass through ValidationList.CheckAmtField. Codes, ids, percentages and the
        ' first Roth year are copied as raw text.
        _VM.AmtGrossDistribution = ValidationList.CheckAmtField(txtAmtGrossDistribution.Text)
        _VM.AmtTaxable = ValidationList.CheckAmtField(txtAmtTaxable.Text)
        _VM.AmtCapitalGain = ValidationList.CheckAmtField(txtAmtCapitalGain.Text)
        _VM.AmtFederalTax = ValidationList.CheckAmtField(txtAmtFederalTax.Text)
        _VM.AmtInsurance = ValidationList.CheckAmtField(txtAmtInsurance.Text)
        _VM.AmtSecurities = ValidationList.CheckAmtField(txtAmtSecurities.Text)
        ' Upper-cased so that "7d" is stored as "7D".
        _VM.DistributionCode = UCase(txtDistributionCode.Text)
        _VM.AmtOther = ValidationList.CheckAmtField(txtAmtOther.Text)
        _VM.PercentOther = txtPercentOther.Text
        _VM.YourPercentage = txtYourPercentage.Text
        _VM.AmtToIRR = ValidationList.CheckAmtField(txtAmtToIRR.Text)
        _VM.AmtTotalContribution = ValidationList.CheckAmtField(txtAmtTotalContribution.Text)
        _VM.FirstYearOfRoth = txtFirstYearOfRoth.Text
        _VM.StateTaxWithheld1 = ValidationList.CheckAmtField(txtStateTaxWithheld1.Text)
        _VM.StateTaxWithheld2 = ValidationList.CheckAmtField(txtStateTaxWithheld2.Text)
        _VM.StateIdNo1 = txtStateIdNo1.Text
        _VM.StateIdNo2 = txtStateIdNo2.Text
        _VM.StateDistribution1 = ValidationList.CheckAmtField(txtStateDistribution1.Text)
        _VM.StateDistribution2 = ValidationList.CheckAmtField(txtStateDistribution2.Text)
        _VM.LocalTaxWithheld1 = ValidationList.CheckAmtField(txtLocalTaxWithheld1.Text)
        _VM.LocalTaxWithheld2 = ValidationList.CheckAmtField(txtLocalTaxWithheld2.Text)
        _VM.LocalDistribution1 = ValidationList.CheckAmtField(txtLocalDistribution1.Text)
        _VM.LocalDistribution2 = ValidationList.CheckAmtField(txtLocalDistribution2.Text)
        _VM.Local1 = txtLocal1.Text
        _VM.Local2 = txtLocal2.Text
        _VM.State1 = txtState1.Text
        _VM.State2 = txtState2.Text
        _VM.AccountNumber = txtAccountNumber.Text
        ' These flags are stored as the strings "True" or "False", while IsIRASEPSIMPLE and IsVoid
        ' receive Booleans.
        _VM.IsNotDetermined = CStr(chkIsNotDetermined.Checked)
        _VM.IsTotalDistribution = CStr(chkIsTotalDistribution.Checked)
        _VM.IsIRASEPSIMPLE = chkIsIRASEPSIMPLE.Checked
        _VM.IsFATCA = CStr(chkIsFATCA.Checked)
        _VM.IsVoid = chkIsVoid.Checked
    End Sub

#End Region

End Class
