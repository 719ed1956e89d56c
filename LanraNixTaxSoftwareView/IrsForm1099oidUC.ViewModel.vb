' A Windows Forms user control for one 1099-OID record that moves data between its text boxes and
' a single `IrsForm1099oidVM` instance. Loading calls `SetNewViewModel` for a new record or
' `SetViewModel` for a stored one. Each fills the view model's filer and tax tables first, then
' runs `FillData`, which reads row 0 of those tables into the view model and the text boxes.
' `Save` runs the other way: it copies the text boxes into the view model, validates, and
' persists. The `bChange` flag tracks unsaved edits and is cleared after every load, save, delete
' and reset.
Imports LanraNix.Utilities
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.ViewModel.Validation.FormValidation

Partial Public Class IrsForm1099oidUC
    Inherits System.Windows.Forms.UserControl

#Region "Variable Declare"
    '*******************************************************************
    ' Declare private variables
    '*******************************************************************
    Private _VM As New IrsForm1099oidVM(_CurrentRecipientVM)
    ''' <summary>
    ''' `Changes` reports this flag; the methods here only ever clear it, after the control's state
    ''' has been brought in line with stored data.
    ''' </summary>
    Public bChange As Boolean = False  'Form changes
#End Region

  Public Property CurrentMdiHostVM() As ViewModel.MdiHostVM
    Get
      Return _CurrMdiHostVM
    End Get
    Set(value As ViewModel.MdiHostVM)
      _CurrMdiHostVM = value
    End Set
  End Property

#Region "Public Procedures"
    Public Sub New()
      InitializeComponent()
      bChange = False
    End Sub

    ' ********************************************************************
    '  Function Name: CheckAmtZero
    ' ********************************************************************

    Public Function CheckAmtZero(Num As String) As Boolean

      ' A blank amount is not treated as zero, so an empty box keeps a corrected form from taking
      ' the all-zero path in `Save`.
      If String.IsNullOrEmpty(Num) Then
        Return False
      Else
        ' Whitespace and thousands separators are stripped before formatting, so "1,000" is judged
        ' as "1000"; the result is true only when the formatted text is exactly "0" or "0.00".
        Return ValidationList.FormatNumber(Num.Trim().Replace(",", String.Empty), True).ToString() = "0" Or
                  ValidationList.FormatNumber(Num.Trim().Replace(",", String.Empty), True).ToString() = "0.00"
      End If

    End Function

    '*******************************************************************
    ' Delete the entire record
    '*******************************************************************
    Public Sub Delete()
      ' The stored record is deleted first; the boxes are then cleared and the control is
      ' disabled, so nothing can be edited until a loader enables it again.
      _VM.Delete()
      ResetTaxData()
      ResetPayerAndRecipientData()
      Enabled = False
      bChange = False
    End Sub

    '*******************************************************************
    ' Check if there are changes made by the user
    '*******************************************************************
    Public Function Changes() As Boolean

      ' Returns the unsaved-edits flag unchanged.
      If bChange Then
        Return True
      Else
        Return False
      End If

    End Function

    '*******************************************************************
    ' Save all the changes made by the user
    '*******************************************************************
    Public Function Save() As Dictionary(Of String, String)
      ' This runs before anything else so that both the validator and `UpdateTaxData` see the
      ' current contents of the boxes.
      CopyViewToVm()

      ' Both recipient name boxes are filled only by `FillData`, so empty ones mean no recipient
      ' was loaded; the caller gets Nothing here rather than a dictionary and must handle that
      ' case.
      If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtCompanyName.Text) Then
        MsgBox("Please select a recipient first.")
        Return Nothing
      End If

      Dim validator = New _1099OIDValidator
      ' A corrected form whose original issue, periodic interest and US Treasury amounts are all
      ' zero skips validation. For example, with Corrected checked and the boxes holding "0",
      ' "0.00" and "0", it is saved directly; if any of the three boxes is blank, this path is not
      ' taken.
      If (chkIsCorrected.Checked AndAlso CheckAmtZero(txtAmtOriginalIssue.Text) AndAlso CheckAmtZero(txtAmtPeriodicInterest.Text) AndAlso CheckAmtZero(txtAmtUsTreasury.Text)) Then
        Dim zeroDict As Dictionary(Of String, String) = _VM.UpdateTaxData()
        bChange = False
        Return zeroDict
      Else
        ' When validation returns errors, they go back to the caller without saving, and `bChange`
        ' keeps its value so `Changes` still reports the unsaved edits.
        Dim errors = validator.Valid(_VM)
        If errors.Count > 0 Then
          Return errors
        Else
          If errors.Count = 0 Then
            ' On success the caller gets the dictionary returned by `UpdateTaxData` in place of
            ' the empty error set.
            errors = _VM.UpdateTaxData()
            ' The change flag is cleared only after a save.
            bChange = False
          End If
          Return errors
        End If
      End If
    End Function

    '*******************************************************************
    ' set new view model
    '*******************************************************************
    Public Sub SetNewViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer)
      ' Payer data is fetched before recipient data, and both are fetched before `FillData` reads
      ' the resulting tables; no tax amounts are loaded because this starts a new record.
      _VM.RetrievePayerData(filer)
      _VM.RetrieveRecipientData(currentRecipient, filer)
      ' `FillData` puts a state into the first state box only when `txtState1` is empty, so what
      ' this reset leaves there decides whether that autofill runs.
      ResetTaxData()
      FillData()
      ' The ByRef arguments are only read, never assigned, so the caller's variables stay as they
      ' were.
      payerId = filer
      bChange = False
      Enabled = True

    End Sub

    '*******************************************************************
    ' Set ViewModel to Load Existing record
    '*******************************************************************
    Public Sub SetViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer, ByRef trans As String)
      _VM.RetrievePayerData(filer)
      ' Loads the stored record identified by recipient, filer and `trans`; these tables then feed
      ' both `FillData` and `FillTaxData`.
      _VM.RetrieveTaxData(currentRecipient, filer, trans)
      ResetTaxData()
      FillData()
      ' Amounts are filled after `FillData`, which sets only payer, recipient, state and account
      ' fields.
      FillTaxData()
      payerId = filer
      bChange = False
      Enabled = True
    End Sub

    '*******************************************************************
    ' Handles Form Load event
    '*******************************************************************

    Private Sub IrsFor1099OIDUC_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles Me.Load
      mintCount = 0
      bChange = False
      SetEventHandlers()
      ' The form-year label shows the software tax year rather than a value from the record.
      lblFormYear.Text = CStr(_BaseVM.SoftwareTaxYear)

    End Sub


    '*******************************************************************
    ' Copy Data from View to ViewModel
    '*******************************************************************
    Private Sub CopyViewToVm()

      ' `CheckState` is assigned for Void and Corrected, while FATCA and the second TIN notice
      ' below take the `Checked` Boolean.
      _VM.IsVoid = chkIsVoid.CheckState
      _VM.IsCorrected = chkIsCorrected.CheckState
      _VM.AccountNumber = txtAccountNumber.Text.Trim
      ' Every amount box passes through `CheckAmtField` before it reaches the view model.
      _VM.AmtOriginalIssue = ValidationList.CheckAmtField(txtAmtOriginalIssue.Text)
      _VM.AmtPeriodicInterest = ValidationList.CheckAmtField(txtAmtPeriodicInterest.Text)
      _VM.AmtPenalty = ValidationList.CheckAmtField(txtAmtPenalty.Text)
      _VM.AmtFederalTax = ValidationList.CheckAmtField(txtAmtFederalTax.Text)
      _VM.AmtMaketDiscount = ValidationList.CheckAmtField(txtAmtMaketDiscount.Text)
      _VM.AmtAcquisition = ValidationList.CheckAmtField(txtAmtAcquisition.Text)
      _VM.Description1 = txtDescription1.Text.Trim
      _VM.Description2 = txtDescription2.Text.Trim
      _VM.AmtUsTreasury = ValidationList.CheckAmtField(txtAmtUsTreasury.Text)
      _VM.AmtExpenses = ValidationList.CheckAmtField(txtAmtExpenses.Text)
      _VM.AmtBondPremium = ValidationList.CheckAmtField(txtAmtBondPremium.Text)
      _VM.AmtExemptOID = ValidationList.CheckAmtField(txtAmtExemptOID.Text)
      ' State codes are copied without trimming, unlike the other text fields.
      _VM.State1 = txtState1.Text
      _VM.State2 = txtState2.Text
      _VM.StateIDNo1 = txtStateIDNo1.Text.Trim
      _VM.StateIDNo2 = txtStateIDNo2.Text.Trim
      _VM.StateTaxWithheld1 = ValidationList.CheckAmtField(txtStateTaxWithheld1.Text)
      _VM.StateTaxWithheld2 = ValidationList.CheckAmtField(txtStateTaxWithheld2.Text)
      _VM.IsFATCA = chkIsFATCA.Checked
      _VM.IsSecondTaxIdNoticed = chkIsSecondTaxIdNoticed.Checked
    End Sub
    '*******************************************************************
    '       Fill Data to DataTable
    '*******************************************************************
    Private Sub FillData()
      ' Nested objects are created on demand so that the assignments below do not hit Nothing.
      If _VM.CurrRecipientVm Is Nothing Then _VM.CurrRecipientVm = New RecipientVM
      ' Only row 0 of the filer table is used; with no rows, the payer boxes keep whatever they
      ' held before.
      If _VM.DtFiler.Rows.Count > 0 Then
        If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then _VM.CurrRecipientVm.ParentFilerVm = New FilerVm
        ' The tax ID is stored encrypted and is decrypted before it is shown.
        _VM.CurrRecipientVm.ParentFilerVm.TaxId = DataEncryption.Decrypt(_VM.DtFiler.Rows(0)("TaxId").ToString())
        _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _VM.DtFiler.Rows(0)("EntityName1").ToString
        _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _VM.DtFiler.Rows(0)("EntityName2").ToString

        txtTaxpayerNo.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
        ' The two name parts are joined with a space, so an empty second name leaves a trailing
        ' space.
        txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 + " " + _VM.CurrRecipientVm.ParentFilerVm.EntityName2

        If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New ViewModel.AddressInfo
        _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _VM.DtFiler.Rows(0)("AddressStreetLine1").ToString()
        txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1
        _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _VM.DtFiler.Rows(0)("AddressStreetLine2").ToString()
        txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2
        _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _VM.DtFiler.Rows(0)("AddressCity").ToString()
        _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _VM.DtFiler.Rows(0)("AddressStateOrProvince").ToString()
        _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _VM.DtFiler.Rows(0)("AddressCountryCode").ToString()
        _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _VM.DtFiler.Rows(0)("AddressPostalCode").ToString()
        ' With no state, the city line reads city, ", ", an empty state, a space, the country, ",
        ' ", postal code. For example, "Paris" and "75001" give "Paris,  <country>, 75001", with
        ' two spaces; with a state the separator after it is ", ".
        If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
          txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince + " " + _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
        Else
          txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince + ", " + _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
        End If

        If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then _VM.CurrRecipientVm.ParentFilerVm.Phone = New ViewModel.PhoneNumberVM
        _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _VM.DtFiler.Rows(0)("Phone").ToString()


        txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number
        _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _VM.DtFiler.Rows(0)("CompKindOfPayer").ToString()
        _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _VM.DtFiler.Rows(0)("CompKindOfEmployer").ToString()

        ' `CInt` throws if the `filerId` column does not hold an integer.
        _VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_VM.DtFiler.Rows(0)("filerId").ToString())
      End If

      If _VM.DtTax.Rows.Count > 0 Then
        ' `ParentCompany` and `EntityName2` both take the `EntityName2` column, and
        ' `txtCompanyName` shows it; `Save` checks that box.
        _VM.CurrRecipientVm.ParentCompany = _VM.DtTax.Rows(0)("EntityName2").ToString
        _VM.CurrRecipientVm.EntityName2 = _VM.DtTax.Rows(0)("EntityName2").ToString

        txtCompanyName.Text = _VM.CurrRecipientVm.ParentCompany
        _VM.CurrRecipientVm.TaxId = DataEncryption.Decrypt(_VM.DtTax.Rows(0)("TaxId").ToString())
        txtFederalNum.Text = _VM.CurrRecipientVm.TaxId

        _VM.CurrRecipientVm.PersonNameFirst = _VM.DtTax.Rows(0)("PersNameFirst").ToString()
        txtRecipientNameFirst.Text = _VM.CurrRecipientVm.PersonNameFirst.ToString()

        _VM.CurrRecipientVm.PersonNameMiddle = _VM.DtTax.Rows(0)("PersNameMiddle").ToString()
        txtRecipientNameMiddleInitial.Text = _VM.CurrRecipientVm.PersonNameMiddle.ToString()

        _VM.CurrRecipientVm.PersonNameLast = _VM.DtTax.Rows(0)("PersNameLast").ToString()
        txtRecipientNameLast.Text = _VM.CurrRecipientVm.PersonNameLast.ToString()

        _VM.CurrRecipientVm.PersonNameSuffix = _VM.DtTax.Rows(0)("PersNameSuffix").ToString()
        txtRecipientNameSuffix.Text = _VM.CurrRecipientVm.PersonNameSuffix.ToString()

        If _VM.CurrRecipientVm.EntityAddress Is Nothing Then _VM.CurrRecipientVm.EntityAddress = New ViewModel.AddressInfo

        _VM.CurrRecipientVm.EntityAddress.AddressLine1 = _VM.DtTax.Rows(0)("AddressStreetLine1").ToString()
        txtRecipientAddressLine1.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine1.ToString()
        _VM.CurrRecipientVm.EntityAddress.AddressLine2 = _VM.DtTax.Rows(0)("AddressStreetLine2").ToString()
        txtRecipientAddressLine2.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine2.ToString()
        _VM.CurrRecipientVm.EntityAddress.City = _VM.DtTax.Rows(0)("AddressCity").ToString()
        _VM.CurrRecipientVm.EntityAddress.CountryCode = _VM.DtTax.Rows(0)("AddressCountryCode").ToString()
        _VM.CurrRecipientVm.EntityAddress.StateOrProvince = _VM.DtTax.Rows(0)("AddressStateOrProvince").ToString()
        _VM.CurrRecipientVm.EntityAddress.PostalCode = _VM.DtTax.Rows(0)("AddressPostalCode").ToString()
        If String.IsNullOrEmpty(_VM.CurrRecipientVm.EntityAddress.StateOrProvince) Then
          txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString() + ", " + _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString() + " " + _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString()) + ", " + _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString()
        Else
          txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString() + ", " + _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString() + ", " + _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString()) + ", " + _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString()
        End If
        _VM.RecipientId = CInt(_VM.DtTax.Rows(0)("RecipientId").ToString())
        _VM.CurrRecipientVm.Id = CInt(_VM.DtTax.Rows(0)("Id").ToString())
        ' Unlike the address, the recipient phone object is not created here before use.
        _VM.CurrRecipientVm.Phone.Number = _VM.DtTax.Rows(0)("Phone").ToString()
        If _VM.DtFiler.Rows.Count > 0 Then
        ' The state lookup needs the filer ID, which is why it sits inside a check that a filer
        ' row exists.
        Dim dataTable As DataTable = (New StateCodeVM).GetStateByStateCode(_VM.DtTax.Rows(0)("AddressStateOrProvince").ToString().Trim(), CInt(_VM.DtFiler.Rows(0)("filerId").ToString()))
        ' The first state is filled only if the box is empty, the lookup found a row, and the
        ' country code is "US" after upper-casing and trimming. For example, state " ca " with
        ' country "us" sets `txtState1` to "CA" and `txtStateIDNo1` to the first row's `StateID`.
        If txtState1.Text = "" AndAlso dataTable.Rows.Count > 0 AndAlso _VM.DtTax.Rows(0)("AddressCountryCode").ToString().ToUpper().Trim = "US" Then
          txtState1.Text = _VM.DtTax.Rows(0)("AddressStateOrProvince").ToString().ToUpper().Trim
          txtStateIDNo1.Text = dataTable.Rows(0)("StateID").ToString().Trim
        End If
        End If

        ' The account number box is filled from the record's `ControlId` column.
        txtAccountNumber.Text = _VM.DtTax.Rows(0)("ControlId").ToString()
      End If

    End Sub
    Public Function GetNumEmpty(DBDataNum As String) As String
      ' Blank or whitespace-only input returns an empty string rather than "0.00".
      If String.IsNullOrEmpty(DBDataNum.Trim()) Then
        Return ""
      Else
        DBDataNum = Replace(DBDataNum, ",", String.Empty)
        Dim dout As New Decimal
        ' The implicit String-to-Decimal conversion throws for non-numeric text; "1234.5" becomes
        ' "1,234.50" after formatting with grouping and two decimals.
        dout = DBDataNum
        Return dout.ToString("#,###,###,##0.00")
      End If
    End Function
    Public Sub ResetWithoutRecipient()
      ' The control is disabled first, then cleared, leaving it in the same state as after
      ' `Delete`, but without removing any stored record.
      Me.Enabled = False
      ResetPayerAndRecipientData()
      ResetTaxData()
      bChange = False
    End Sub
#End Region

    End Class
