' Loads and saves the filer summary panel for form 1096. SetViewModel asks Vm to retrieve payer
' data for a filer. It then copies the first filer row into both the view model and the text
' boxes, blanks the tax amounts and rebuilds the list of form-type check boxes. Save goes the
' other way: it copies the contact and amount boxes back into Vm, validates them, and only then
' asks Vm to update tax data. Vm and the _formType list are state shared by these steps, so Save
' works on whatever SetViewModel last loaded.
Imports LanraNix.TaxSoftware.ViewModel

Partial Public Class IrsForm1096UC
    Inherits System.Windows.Forms.UserControl

	Public WithEvents Label44 As System.Windows.Forms.Label
	Public WithEvents Label45 As System.Windows.Forms.Label
	Public WithEvents Label46 As System.Windows.Forms.Label
	Public WithEvents Label47 As System.Windows.Forms.Label
	Public WithEvents Label48 As System.Windows.Forms.Label
	Public WithEvents Label49 As System.Windows.Forms.Label
	Public WithEvents Label50 As System.Windows.Forms.Label
	Public WithEvents Label51 As System.Windows.Forms.Label
	Public WithEvents Label52 As System.Windows.Forms.Label
	Public WithEvents Label27 As System.Windows.Forms.Label
	Public WithEvents lblInstruction As System.Windows.Forms.Label

    Public Property CurrentMdiHostVm As TaxSoftware.ViewModel.MdiHostVM
        Get
            Return _currMdiHostVm
        End Get
        Set(value As TaxSoftware.ViewModel.MdiHostVM)
            _currMdiHostVm = value
        End Set
    End Property
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        BChange = False

    End Sub

    Private BChange As Boolean = False
    Private _formType As List(Of CheckBox) = New List(Of CheckBox)
    ''' <summary>
    ''' Reports the change flag. The constructor and the Load handler both set it to False, so it
    ''' reads False right after the control appears.
    ''' </summary>
    Public Function Changes() As Boolean

        If BChange = True Then
            Changes = True
        Else
            Changes = False
        End If

    End Function

    Private Vm As New TaxSoftware.ViewModel.IrsForm1096VM(_currentRecipientVm)

    ''' <summary>
    ''' RetrievePayerData runs first, before FillData reads the filer table. ResetTaxData runs after
    ''' FillData, so the amount boxes end up blank whichever filer was shown before. The control is
    ''' enabled only after every step has run.
    ''' </summary>
    Public Sub SetViewModel(ByRef filer As Integer)
        Vm.RetrievePayerData(filer)

        FillData()
        ResetTaxData()
        LoadCheckBoxes()
        ResetCheckbox(Nothing)
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Clearing first stops repeated SetViewModel calls from adding the same 30 check boxes twice.
    ''' The order of the list is the order of the Add calls.
    ''' </summary>
    Private Sub LoadCheckBoxes()
        _formType.Clear()
        _formType.Add(IrsFormData1099Div)
        _formType.Add(IrsFormData1099R)
        _formType.Add(IrsFormData1099S)
        _formType.Add(IrsFormData1098T)
        _formType.Add(IrsFormData1098)
        _formType.Add(IrsFormData1099Int)
        _formType.Add(IrsFormData1099Misc)
        _formType.Add(IrsFormDataW2G)
        _formType.Add(IrsFormData1097BTC)
        _formType.Add(IrsFormData1098C)
        _formType.Add(IrsFormData1098E)
        _formType.Add(IrsFormData1098Q)
        _formType.Add(IrsFormData1099A)
        _formType.Add(IrsFormData1099B)
        _formType.Add(IrsFormData1099C)
        _formType.Add(IrsFormData1099CAP)
        _formType.Add(IrsFormData1099G)
        _formType.Add(IrsFormData1099K)
        _formType.Add(IrsFormData1099LTC)
        _formType.Add(IrsFormData1099OID)
        _formType.Add(IrsFormData1099PATR)
        _formType.Add(IrsFormData1099Q)
        _formType.Add(IrsFormData1099QA)
        _formType.Add(IrsFormData1099SA)
        _formType.Add(IrsFormData3921)
        _formType.Add(IrsFormData3922)
        _formType.Add(IrsFormData5498)
        _formType.Add(IrsFormData5498ESA)
        _formType.Add(IrsFormData5498QA)
        _formType.Add(IrsFormData5498SA)
    End Sub
    ''' <summary>
    ''' Only the first row of the filer table is used. When the table is empty, nothing inside the
    ''' If runs and the boxes keep the text they already held, though CurrRecipientVm is still
    ''' created if missing. Each nested filer, address and phone object is created on demand, so the
    ''' assignments never hit Nothing.
    ''' </summary>
    Private Sub FillData()
        If Vm.CurrRecipientVm Is Nothing Then Vm.CurrRecipientVm = New TaxSoftware.ViewModel.RecipientVM
        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            If Vm.CurrRecipientVm.ParentFilerVm Is Nothing Then Vm.CurrRecipientVm.ParentFilerVm = New TaxSoftware.ViewModel.FilerVm
            ' The stored tax ID is decrypted before it goes into the view model. The same
            ' decrypted value later fills either the SSN box or the taxpayer-number box.
            Vm.CurrRecipientVm.ParentFilerVm.TaxId = LanraNix.Utilities.DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0).Item("TaxId").ToString())
            Vm.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0).Item("EntityName1").ToString()
            txtFilerEntityName1.Text = _BaseIrsFormVM.DtFiler.Rows(0).Item("EntityName1").ToString()
            Vm.CurrRecipientVm.ParentFilerVm.ContactPerson = _BaseIrsFormVM.DtFiler.Rows(0).Item("CompContactName").ToString()
            txtPersonName.Text = Vm.CurrRecipientVm.ParentFilerVm.ContactPerson
            If Vm.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then Vm.CurrRecipientVm.ParentFilerVm.EntityAddress = New TaxSoftware.ViewModel.AddressInfo
            Vm.CurrRecipientVm.ParentFilerVm.Email = _BaseIrsFormVM.DtFiler.Rows(0).Item("CompContactEmail").ToString()
            txtEmailAddress.Text = Vm.CurrRecipientVm.ParentFilerVm.Email
            Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStreetLine1").ToString()
            txtFilerAddressLine1.Text = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStreetLine1").ToString()
            Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStreetLine2").ToString()
            txtFilerAddressLine2.Text = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStreetLine2").ToString()
            Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressCity").ToString()
            Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStateOrProvince").ToString()
            Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressPostalCode").ToString()
            ' The two branches differ only after the state. With city Austin, state TX and postal
            ' code 78701, the line reads "Austin, TX, C, 78701", where C is the text GetCountry
            ' returns. With no state it reads "Austin,  C, 78701": a comma, two spaces, then the
            ' country.
            If String.IsNullOrEmpty(Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressCityStateZip.Text = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressCity").ToString() & ", " &
                    _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStateOrProvince").ToString() & " " & Vm.GetCountry(_BaseIrsFormVM.DtFiler.Rows(0).Item("AddressCountryCode").ToString()) & ", " & _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressPostalCode").ToString()

            Else
                txtFilerAddressCityStateZip.Text = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressCity").ToString() & ", " & _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStateOrProvince").ToString() & ", " & Vm.GetCountry(_BaseIrsFormVM.DtFiler.Rows(0).Item("AddressCountryCode").ToString()) & ", " & _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressPostalCode").ToString()
            End If

            If Vm.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then Vm.CurrRecipientVm.ParentFilerVm.Phone = New TaxSoftware.ViewModel.PhoneNumberVM

            ' The flag is compared as text, so only a value whose ToString is exactly "True"
            ' counts as an SSN. Anything else, including DBNull, fills the taxpayer number box.
            ' Only one of the two boxes gets the tax ID. The other is cleared.
            If _BaseIrsFormVM.DtFiler.Rows(0).Item("IsTaxIdSSN").ToString() = "True" Then
                txtSSN.Text = Vm.CurrRecipientVm.ParentFilerVm.TaxId
                txtTaxpayerNo.Text = String.Empty
            Else
                txtTaxpayerNo.Text = Vm.CurrRecipientVm.ParentFilerVm.TaxId
                txtSSN.Text = String.Empty
            End If


            ' One phone value fills both the filer phone box and the contact phone box. Later
            ' edits to the contact box do not change the filer box.
            Vm.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0).Item("Phone").ToString()
            txtFilerPhone.Text = _BaseIrsFormVM.DtFiler.Rows(0).Item("Phone").ToString()
            txtPhone.Text = _BaseIrsFormVM.DtFiler.Rows(0).Item("Phone").ToString()
            ' Two different ids come from the row: filerId goes to the filer view model and id
            ' goes to the recipient view model.
            Vm.CurrRecipientVm.ParentFilerVm.Id = _BaseIrsFormVM.DtFiler.Rows(0).Item("filerId").ToString()
            Vm.CurrRecipientVm.Id = _BaseIrsFormVM.DtFiler.Rows(0).Item("id").ToString()
            txtFoxNum.Text = _BaseIrsFormVM.DtFiler.Rows(0).Item("Fax").ToString()
        End If
    End Sub
    ''' <summary>
    ''' Copies only the six contact and amount boxes into Vm. The filer name and address boxes are
    ''' not read back here.
    ''' </summary>
    Private Sub CopyViewToVm()
        Vm.ContactName = txtPersonName.Text
        Vm.ContactNum = txtPhone.Text
        Vm.ContactEmail = txtEmailAddress.Text
        Vm.ContactFaxNum = txtFoxNum.Text
        Vm.TotalAmout = txtTotalAmout.Text
        Vm.Federal = txtFederal.Text
    End Sub

    ''' <summary>
    ''' Validation runs on the values just copied in. If it reports any error, those errors are
    ''' returned and UpdateTaxData is never called. Otherwise the dictionary UpdateTaxData returns
    ''' is handed back, with GetFormType passed in as its argument.
    ''' </summary>
    Public Function Save() As Dictionary(Of String, String)

        CopyViewToVm()

        Dim dictErrors = New _1096Validator().ValidForm(Vm)

        If dictErrors.Count > 0 Then
            Return dictErrors
        End If
        dictErrors = Vm.UpdateTaxData(GetFormType)
        Return dictErrors
    End Function

    ''' <summary>
    ''' Colours are applied first. Then mintCount and the change flag are reset each time the
    ''' control loads, and the year label shows the software tax year from _BaseVM.
    ''' </summary>
    Private Sub frm1096_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        LanraNix.Utilities.View.WinForms.Style.ChangeFormColors(Me)

        LanraNix.Utilities.View.WinForms.Style.ChangeControlColors(Me)

        mintCount = 0

        BChange = False

        SetEventHandlers()

        lblFormYear.Text = _BaseVM.SoftwareTaxYear
    End Sub
    ''' <summary>
    ''' Both amount boxes share the one AmtBox_Leave handler, which runs whenever focus leaves
    ''' either box.
    ''' </summary>
    Private Sub SetEventHandlers()
        AddHandler txtTotalAmout.Leave, AddressOf AmtBox_Leave
        AddHandler txtFederal.Leave, AddressOf AmtBox_Leave
    End Sub


    ''' <summary>
    ''' Because this runs after FillData, the total-forms, federal and total-amount boxes and the
    ''' FATCA check box are cleared on every SetViewModel call. The two amount boxes are also set to
    ''' read-only here.
    ''' </summary>
    Private Sub ResetTaxData()
        txtTotalAmout.ReadOnly = True
        txtFederal.ReadOnly = True

        txtTotalForm.Text = String.Empty
        txtFederal.Text = String.Empty
        txtTotalAmout.Text = String.Empty
        chkIsFatcaFilingRequirement.CheckState = CheckState.Unchecked
    End Sub

End Class
