' Windows Forms dialog that edits either a payer/company (filer) or a recipient by copying one
' view model into the controls and back. The constructor reduces the caller's entity kind to Filer
' or Recipient and stores a tag in GetFormType. It then picks or creates the view model, binds the
' country and kind lists, lays out the filer or recipient panels and calls CopyVmToView. Saving
' goes through SaveData, which checks the tax id, copies the controls into the model with
' CopyViewToVm, warns about recipients that already have forms, and then either updates the model
' or runs the w2c validator. GetFormType and the host's software version decide which country
' procedures and ACA state limits apply, while key handlers shape phone, postal code and tax id
' input as it is typed.
Imports System.ComponentModel
Imports LanraNix.TaxSoftware.Enums
Imports System.ServiceModel
Imports LanraNix.TaxSoftware.EfileService
Imports System.Configuration.ConfigurationManager
Imports LanraNix.TaxSoftware.UpdateCheck
Imports System.Windows.Forms
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

Friend Class Filer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Last KeyCode seen by txtPhone_KeyDown for the phone and postal code boxes. 8 is the
    ''' Backspace key code, and both the phone TextChanged handler and the postal KeyPress handler
    ''' test for it so they add no separators while the user is deleting.
    ''' </summary>
    Private changeCode As Integer
    Private ClearChange As Integer
    ''' <summary>
    ''' Host view model, read for the software version, the software title, the state list, the help
    ''' files and topics, and passed to every new FilerVm or RecipientVM.
    ''' </summary>
    Private ReadOnly _currMdiHostVm As MdiHostVM
    ''' <summary>
    ''' Filer passed in by the caller; it is the parent of every new RecipientVM and the source of
    ''' the id used by btStateId_Click.
    ''' </summary>
    Private ReadOnly _currFilerVm As FilerVm
    ''' <summary>
    ''' The model being edited: a FilerVm when _entityType is Filer, otherwise a RecipientVM. Save
    ''' and New replaces it with a fresh model whose id is 0.
    ''' </summary>
    Private _vm As BaseBusinessEntityVm
    ''' <summary>
    ''' ReadOnly, so only the constructor sets it; it stays unchanged when Save and New later swaps
    ''' in a fresh model.
    ''' </summary>
    Private ReadOnly _isNewEntity As Boolean = False
    ''' <summary>
    ''' Holds only Filer or Recipient, because the constructor maps each of the six F-prefixed
    ''' values to one of these two before storing it.
    ''' </summary>
    Private ReadOnly _entityType As EntityTypeEnum
    ''' <summary>
    ''' Scratch recipient, created only to look up an existing recipient by encrypted tax id in
    ''' txtTaxId_Leave.
    ''' </summary>
    Private _CurrentRecipientVM As RecipientVM
    Public VM As LanraNix.TaxSoftware.ViewModel.StateCodeVM = New LanraNix.TaxSoftware.ViewModel.StateCodeVM()
    Public fileruc As FilerUC

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' currentMdiHostVm must not be Nothing, since the body reads its version and title.
    ''' currentFilerVm or currentRecipientVm may be Nothing, and that is what marks the form as new.
    ''' </summary>
    Public Sub New(currentMdiHostVm As MdiHostVM, currentFilerVm As FilerVm, currentRecipientVm As RecipientVM, entityType As EntityTypeEnum)
        InitializeComponent()
        _currMdiHostVm = currentMdiHostVm
        _currFilerVm = currentFilerVm


        ' Each F-prefixed kind disables Delete and Save and New, then collapses to Filer or
        ' Recipient. The tag left in GetFormType later picks the ACA country procedures, the w2
        ' SSN warning and the w2c validator. FFiler leaves the tag empty, so it behaves like a
        ' plain filer apart from the disabled buttons.
        If entityType = EntityTypeEnum.FFiler Then
            btnDelete.Enabled = False
            btnSaveAndSetNew.Enabled = False
            entityType = EntityTypeEnum.Filer
        ElseIf entityType = EntityTypeEnum.FACAFiler Then
            btnDelete.Enabled = False
            btnSaveAndSetNew.Enabled = False
            entityType = EntityTypeEnum.Filer
            GetFormType = "ACACompany"
        ElseIf entityType = EntityTypeEnum.FACARecipient Then
            btnDelete.Enabled = False
            btnSaveAndSetNew.Enabled = False
            entityType = EntityTypeEnum.Recipient
            GetFormType = "ACARecipient"
        ElseIf entityType = EntityTypeEnum.FRecipient Then
            btnDelete.Enabled = False
            btnSaveAndSetNew.Enabled = False
            entityType = EntityTypeEnum.Recipient
            GetFormType = "save"
        ElseIf entityType = EntityTypeEnum.FW2Recipient Then
            btnDelete.Enabled = False
            btnSaveAndSetNew.Enabled = False
            entityType = EntityTypeEnum.Recipient
            GetFormType = "w2"
        ElseIf entityType = EntityTypeEnum.FW2CRecipient Then
            btnDelete.Enabled = False
            btnSaveAndSetNew.Enabled = False
            entityType = EntityTypeEnum.Recipient
            GetFormType = "w2c"
        End If

        _entityType = entityType
        ' A form is new when the model matching its kind is missing. For example, Recipient with
        ' currentRecipientVm Nothing is new even when currentFilerVm is set. A missing filer model
        ' does not matter for a recipient.
        _isNewEntity = ((entityType = EntityTypeEnum.Filer AndAlso currentFilerVm Is Nothing) Or (entityType = EntityTypeEnum.Recipient AndAlso currentRecipientVm Is Nothing))


        If _isNewEntity Then
            btnDelete.Enabled = False
            ' New models start with id 0. A new recipient is tied to currentFilerVm, so that filer
            ' is its parent when saved.
            _vm = If(entityType = EntityTypeEnum.Filer, New FilerVm(_currMdiHostVm, 0),
                New RecipientVM(_currMdiHostVm, currentFilerVm, 0))
        Else
            _vm = If(entityType = EntityTypeEnum.Filer, currentFilerVm, currentRecipientVm)
        End If
        System.Threading.Thread.Sleep(50)

        ' Setup combobox data source
        Dim ds As DataSet
        ds = DBUtils.ExecuteDataset(ConnectionStrings("TaxSoftwareConnection").ToString, CommandType.StoredProcedure, "GetCountryCode")
        ' The ACA edition, or either ACA tag, loads the ACA country list; every other case loads
        ' the general list. Whichever procedure runs, its first table must have Name and Code
        ' columns, which become the display and value members.
        If _currMdiHostVm.SoftwareVersion = ApplicationPermissionEnum.ACA_TaxPro_Edition Or GetFormType = "ACACompany" Or GetFormType = "ACARecipient" Then
            ds = DBUtils.ExecuteDataset(ConnectionStrings("TaxSoftwareConnection").ToString, CommandType.StoredProcedure, "GetACACountryCode")
        Else
            ds = DBUtils.ExecuteDataset(ConnectionStrings("TaxSoftwareConnection").ToString, CommandType.StoredProcedure, "GetCountryCode")
        End If

        ' The list is bound only when rows come back. With no rows cboCountry has no data source,
        ' and CopyVmToView then leaves the country unselected.
        If Not ds.Tables(0) Is Nothing Then
            If ds.Tables(0).Rows.Count > 0 Then
                cboCountry.DisplayMember = "Name"
                cboCountry.ValueMember = "Code"
                cboCountry.DataSource = ds.Tables(0)
            End If
        End If
        ' The state combo gets its members now but its data source only later, when
        ' SetListOfStateOrProvince filters the host's states by the selected country.
        cboStateOrProvince.DisplayMember = "Name"
        cboStateOrProvince.ValueMember = "Code"

        ' Enum description lists are key/value pairs: the Key (the enum value) is stored and the
        ' Value (the description text) is shown.
        cboKindOfPayer.DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfPayerEnum)()
        cboKindOfPayer.DisplayMember = "Value"
        cboKindOfPayer.ValueMember = "Key"

        cboKindOfEmployer.DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfEmployerEnum)()
        cboKindOfEmployer.DisplayMember = "Value"
        cboKindOfEmployer.ValueMember = "Key"



        System.Threading.Thread.Sleep(100)
        ' The caption reads, for example, "New Payer/Company" or "Edit Recipient". frmCompany_Load
        ' looks for "New" and btStateId_Click looks for "Edit" in this text, so changing the
        ' wording changes what those buttons do.
        Text = String.Format("{0} {1}", If(_isNewEntity, "New", "Edit"), If(entityType = EntityTypeEnum.Filer, "Payer/Company", "Recipient"))

        ' When the host title matches the ACA title string, the caption says Company only for the
        ' ACACompany tag and Employee for every other kind.
        If _currMdiHostVm.TaxSoftware = "2017 ACA Software by LanraNix" Then
            Text = String.Format("{0} {1}", If(_isNewEntity, "New", "Edit"), If(GetFormType = "ACACompany", "Company", "Employee"))
        End If

        lbTaxId.Text = String.Format("{0} Tax Id:", If(entityType = EntityTypeEnum.Filer, "Payer/Company", "Recipient"))
        If _currMdiHostVm.TaxSoftware = "2017 ACA Software by LanraNix" Then
            lbTaxId.Text = String.Format("{0}", If(GetFormType = "ACACompany", "Company Tax Id:", "Employee TIN:"))
        End If
        ' Under the ACA title, and for the ACARecipient tag in any edition, recipients may only
        ' use SSN: the EIN option is hidden and SSN is checked.
        If _currMdiHostVm.TaxSoftware = "2017 ACA Software by LanraNix" AndAlso entityType = EntityTypeEnum.Recipient Then
            optEIN.Visible = False
            optSSN.Checked = True
        End If
        If GetFormType = "ACARecipient" Then
            optEIN.Visible = False
            optSSN.Checked = True
        End If

        ' Every kind other than Filer counts as a recipient. Panel1 of each splitter holds the
        ' filer controls and Panel2 the recipient controls, and exactly one of the two is shown.
        Dim isRecipientType = (entityType <> EntityTypeEnum.Filer)

        splitFilerVsRecipientName.Panel1Collapsed = isRecipientType
        splitFilerVsRecipientName.Panel2Collapsed = Not isRecipientType


        splitFilerVsRecipientContactInfo.Panel1Collapsed = isRecipientType
        splitFilerVsRecipientContactInfo.Panel2Collapsed = Not isRecipientType

        ' Runs last, so the country and kind data sources and the panel layout are ready before
        ' any value is selected in them.
        CopyVmToView()

    End Sub

    ''' <summary>
    ''' Phone key filter: digits, Backspace and '.' pass, and any other key is swallowed by setting
    ''' Handled. The brackets, space and hyphen are added by txtPhone_TextChanged rather than typed.
    ''' </summary>
    Private Sub IrsFormFilerPhone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPhone.KeyPress

        If Not (Char.IsNumber(e.KeyChar)) Then
            Dim bAllowDot As Boolean = False
            If e.KeyChar = ChrW(Keys.Back) Then
                bAllowDot = True
            End If
            If bAllowDot = False AndAlso (e.KeyChar <> ChrW(46)) Then
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Filter for the tax id and fax boxes. It matches the phone filter but also lets letters
    ''' through.
    ''' </summary>
    Private Sub IrsFormFiler_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTaxId.KeyPress, txtContactNumber.KeyPress

        If Not (Char.IsNumber(e.KeyChar)) Then
            Dim bAllowDot As Boolean = False
            If e.KeyChar = ChrW(Keys.Back) Then
                bAllowDot = True
            End If
            If bAllowDot = False AndAlso (e.KeyChar <> ChrW(46)) AndAlso (Not Char.IsLetter(e.KeyChar)) Then
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Public way to refresh the controls from the current model after it has changed outside the
    ''' form.
    ''' </summary>
    Public Sub GetData()

        CopyVmToView()

    End Sub

    ''' <summary>
    ''' Rebuilds the state list for the selected country and tries to keep the previous state
    ''' choice. Called when the country changes, when the country box loses focus, and by
    ''' CopyVmToView.
    ''' </summary>
    Private Sub SetListOfStateOrProvince()

        ' Remembers the current state before SelectedItem is cleared. When nothing is selected,
        ' the typed text is used instead, so a free-text value also survives.
        Dim statestr As String = If(cboStateOrProvince.SelectedValue Is Nothing, cboStateOrProvince.Text, cboStateOrProvince.SelectedValue.ToString)
        cboStateOrProvince.SelectedItem = Nothing

        ' With no countries, or none selected, the state combo keeps its old data source and
        ' visibility.
        If cboCountry.Items.Count = 0 Then
            Return
        End If
        If cboCountry.SelectedIndex < 0 Then
            Return
        End If

        ' Filters the host's state list by the selected country code. A country with no entries
        ' gives an empty list, which clears and shows the free-text province box and hides the
        ' combo.
        Dim listStateOrProvince = _currMdiHostVm.ListOfStatesOrProvinces.Where(Function(s) s.CountryCode = cboCountry.SelectedValue).ToList
        cboStateOrProvince.DataSource = listStateOrProvince
        If listStateOrProvince.Count = 0 Then
            tbProvince.Text = ""
            tbProvince.Visible = True
            cboStateOrProvince.Visible = False
            Exit Sub
        End If

        ' Reselects the remembered code so that re-running this for the same country keeps the
        ' chosen state. Either way, the combo is shown and the province box hidden.
        If statestr <> String.Empty Then
            System.Threading.Thread.Sleep(50)
            cboStateOrProvince.SelectedValue = statestr
            cboStateOrProvince.Visible = True
            tbProvince.Visible = False
        Else
            cboStateOrProvince.Visible = True
            tbProvince.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Shows a stored state. An empty list puts the raw text into the province box. Otherwise the
    ''' combo is selected by the upper-cased code, so "ny" selects "NY". It must run after
    ''' SetListOfStateOrProvince so that Items matches the current country.
    ''' </summary>
    Private Sub SetStateOrProvince(Optional ByVal selectedStateOrProvince As String = "")
        If cboStateOrProvince.Items.Count = 0 Then
            tbProvince.Text = selectedStateOrProvince
            cboStateOrProvince.Visible = False
            tbProvince.Visible = True
        Else
            cboStateOrProvince.SelectedValue = selectedStateOrProvince.ToUpper()
            cboStateOrProvince.Visible = True
            tbProvince.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Fills the controls from _vm for the current kind. The filer and recipient branches differ in
    ''' the name fields, the contact fields and which country-name procedure they use.
    ''' </summary>
    Private Sub CopyVmToView()
        If _entityType = EntityTypeEnum.Filer Then
            Dim filerVm = TryCast(_vm, FilerVm)
            txtTaxId.Text = _vm.TaxIdFormatted
            ' SSN and EIN are set as opposites. Each change fires optTax_CheckedChanged, which
            ' reformats txtTaxId and enables, or disables and clears, the payer and employer kind
            ' combos.
            optEIN.Checked = ((Not _vm.IsTaxIdSsn))
            optSSN.Checked = ((_vm.IsTaxIdSsn))

            txtOfficeLocationCode.Text = _vm.OfficeLocationCode
            ' An empty office location code is shown as 0001, and CopyViewToVm writes that value
            ' back on save.
            If txtOfficeLocationCode.Text = "" Then txtOfficeLocationCode.Text = "0001"
            txtAddressLine1.Text = _vm.EntityAddress.AddressLine1
            txtAddressLine2.Text = _vm.EntityAddress.AddressLine2

            ' With no country list bound, the stored country code is not shown.
            If cboCountry.DataSource Is Nothing Then

            Else
                ' The ACA edition or an ACA tag looks up the stored code through the ACA
                ' country-name procedure. A returned row selects that row's Code; no row clears
                ' the selection and puts the raw stored code into the combo text.
                If _currMdiHostVm.SoftwareVersion = ApplicationPermissionEnum.ACA_TaxPro_Edition Or
                        GetFormType = "ACACompany" Or
                        GetFormType = "ACARecipient" Then
                    Dim Parameter(1) As SqlClient.SqlParameter
                    Parameter(1) = New SqlClient.SqlParameter("@CountryCode", _vm.EntityAddress.CountryCode)
                    Dim ds As DataSet = DBUtils.ExecuteDataset(
                    ConnectionStrings _
                    ("TaxSoftwareConnection").ToString,
                    CommandType.StoredProcedure, "GetACACountryName",
                                    Parameter)
                    If Not ds.Tables(0) Is Nothing Then
                        If ds.Tables(0).Rows.Count > 0 Then
                            cboCountry.SelectedValue = ds.Tables(0).Rows(0).Item("Code").ToString
                        Else
                            cboCountry.SelectedValue = String.Empty
                            cboCountry.Text = _vm.EntityAddress.CountryCode
                        End If
                    End If
                Else
                    Dim Parameter(1) As SqlClient.SqlParameter
                    Parameter(1) = New SqlClient.SqlParameter("@CountryCode", _vm.EntityAddress.CountryCode)
                    Dim ds As DataSet = DBUtils.ExecuteDataset(
                    ConnectionStrings _
                    ("TaxSoftwareConnection").ToString,
                    CommandType.StoredProcedure, "GetCountryName",
                                    Parameter)
                    If Not ds.Tables(0) Is Nothing Then
                        If ds.Tables(0).Rows.Count > 0 Then
                            cboCountry.SelectedValue = ds.Tables(0).Rows(0).Item("Code").ToString
                        Else
                            cboCountry.SelectedValue = String.Empty
                            cboCountry.Text = _vm.EntityAddress.CountryCode
                        End If
                    End If
                End If



            End If
            txtCity.Text = _vm.EntityAddress.City

            txtPostalCode.Text = _vm.EntityAddress.PostalCode

            txtPhone.Text = _vm.Phone.Number

            txtFilerName1.Text = _vm.EntityName1
            txtFilerName2.Text = _vm.EntityName2



            ' SSN payers cannot choose a payer or employer kind, so both combos are disabled here.
            ' optTax_CheckedChanged also clears their text under the same condition.
            If _vm.IsTaxIdSsn Then
                cboKindOfPayer.Enabled = False
                cboKindOfEmployer.Enabled = False
            Else
                cboKindOfPayer.Enabled = True
                cboKindOfEmployer.Enabled = True
            End If

            ' The state list has to be rebuilt for the country just selected before the stored
            ' state can be applied to it.
            SetListOfStateOrProvince()
            SetStateOrProvince(_vm.EntityAddress.StateOrProvince)

            ' Filer-only fields. The recipient email and account controls are hidden for filers.
            If Not filerVm Is Nothing Then
                txtContactName.Text = filerVm.ContactPerson
                txtContactEmail.Text = filerVm.ContactEmail
                txtContactNumber.Text = filerVm.Fax
                cboKindOfPayer.Text = filerVm.KindOfPayer
                cboKindOfEmployer.Text = filerVm.KindOfEmployer

                lbRecipientEmail.Visible = False
                txtEmail.Visible = False
                lbAccount.Visible = False
                txtAccount.Visible = False
            End If

            ' A stored value longer than two characters goes straight into the combo text, so it
            ' stays visible even when it matches no state code.
            If Len(_vm.EntityAddress.StateOrProvince) > 2 Then
                cboStateOrProvince.Text = _vm.EntityAddress.StateOrProvince
            End If

        ElseIf _entityType = EntityTypeEnum.Recipient Then
            ' This branch treats _vm as a RecipientVM. The tax id kind comes from the model only
            ' when a formatted tax id exists; otherwise SSN is the default.
            Dim recipientVm = TryCast(_vm, RecipientVM)
            txtTaxId.Text = recipientVm.TaxIdFormatted
            If recipientVm.TaxIdFormatted <> Nothing Then
                optEIN.Checked = ((Not recipientVm.IsTaxIdSsn))
                optSSN.Checked = ((recipientVm.IsTaxIdSsn))
            Else
                optSSN.Checked = True
            End If

            txtOfficeLocationCode.Text = recipientVm.OfficeLocationCode
            ' An empty office location code is shown as 0001, as in the filer branch.
            If txtOfficeLocationCode.Text = "" Then txtOfficeLocationCode.Text = "0001"
            txtAddressLine1.Text = recipientVm.EntityAddress.AddressLine1
            txtAddressLine2.Text = recipientVm.EntityAddress.AddressLine2

            If cboCountry.DataSource Is Nothing Then

            Else
                ' Recipients always use the general country-name procedure, even in the ACA
                ' edition. A row selects its Code; no row leaves the raw code as text.
                Dim Parameter(1) As SqlClient.SqlParameter
                Parameter(1) = New SqlClient.SqlParameter("@CountryCode", _vm.EntityAddress.CountryCode)
                Dim ds As DataSet = DBUtils.ExecuteDataset(
                ConnectionStrings("TaxSoftwareConnection").ToString,
                CommandType.StoredProcedure, "GetCountryName",
                                           Parameter)
                If Not ds.Tables(0) Is Nothing Then
                    If ds.Tables(0).Rows.Count > 0 Then
                        cboCountry.SelectedValue = ds.Tables(0).Rows(0).Item("Code").ToString
                    Else
                        cboCountry.SelectedValue = String.Empty
                        cboCountry.Text = _vm.EntityAddress.CountryCode
                    End If
                End If

            End If

            txtCity.Text = recipientVm.EntityAddress.City

            txtPostalCode.Text = recipientVm.EntityAddress.PostalCode

            txtPhone.Text = recipientVm.Phone.Number

            If Not recipientVm Is Nothing Then
                txtRecipientNameFirst.Text = recipientVm.PersonNameFirst
                txtRecipientNameMiddle.Text = recipientVm.PersonNameMiddle
                txtRecipientNameLast.Text = recipientVm.PersonNameLast
                txtRecipientNameSuffix.Text = recipientVm.PersonNameSuffix


                ' The state list is rebuilt for the recipient's country before the stored state is
                ' applied, for the same reason as in the filer branch.
                SetListOfStateOrProvince()
                SetStateOrProvince(recipientVm.EntityAddress.StateOrProvince)

                txtRecipientNameAlternate.Text = recipientVm.EntityName2
                txtEmail.Text = recipientVm.Email
                txtAccount.Text = recipientVm.ControlId
            End If

            ' As for filers, a state value longer than two characters is written into the combo
            ' text as it is.
            If Len(recipientVm.EntityAddress.StateOrProvince) > 2 Then
                cboStateOrProvince.Text = recipientVm.EntityAddress.StateOrProvince
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reverse of CopyVmToView: writes the control values into _vm. SaveData calls it after the SSN
    ''' check and before the database checks, so the checks read the edited values.
    ''' </summary>
    Private Sub CopyViewToVm()
        ' checkSave is a public field set from outside and copied onto the model unchanged.
        _vm.checkSave = checkSave
        _vm.TaxId = txtTaxId.Text
        _vm.IsTaxIdSsn = optSSN.Checked
        _vm.OfficeLocationCode = txtOfficeLocationCode.Text
        _vm.EntityAddress.AddressLine1 = txtAddressLine1.Text
        _vm.EntityAddress.AddressLine2 = txtAddressLine2.Text
        ' Stores the selected country code (the Code value member), not the name that is shown.
        _vm.EntityAddress.CountryCode = cboCountry.SelectedValue
        ' With a state list, the selected code is saved, or an empty string if nothing is
        ' selected. Without a list, the free-text province is saved.
        If cboStateOrProvince.Items.Count > 0 Then
            _vm.EntityAddress.StateOrProvince = If(cboStateOrProvince.SelectedValue Is Nothing, String.Empty, cboStateOrProvince.SelectedValue)
        Else
            _vm.EntityAddress.StateOrProvince = tbProvince.Text
        End If
        _vm.EntityAddress.City = txtCity.Text

        _vm.EntityAddress.PostalCode = txtPostalCode.Text
        _vm.Phone.Number = txtPhone.Text


        If _entityType = EntityTypeEnum.Filer Then
            Dim filerVm = TryCast(_vm, FilerVm)
            _vm.EntityName1 = txtFilerName1.Text
            _vm.EntityName2 = txtFilerName2.Text

            If Not filerVm Is Nothing Then
                filerVm.ContactPerson = txtContactName.Text
                filerVm.ContactEmail = txtContactEmail.Text
                filerVm.Fax = txtContactNumber.Text
                filerVm.KindOfPayer = cboKindOfPayer.Text
                filerVm.KindOfEmployer = cboKindOfEmployer.Text
            End If
        ElseIf _entityType = EntityTypeEnum.Recipient Then
            Dim recipientVm = TryCast(_vm, RecipientVM)

            If Not recipientVm Is Nothing Then
                ' Description is built from the tax id, first, last and alternate names as typed,
                ' before the separate name fields are assigned.
                recipientVm.Description = RecipientVM.DescriptionOf(txtTaxId.Text, txtRecipientNameFirst.Text, txtRecipientNameLast.Text, txtRecipientNameAlternate.Text)
                recipientVm.PersonNameFirst = txtRecipientNameFirst.Text
                recipientVm.PersonNameMiddle = txtRecipientNameMiddle.Text
                recipientVm.PersonNameLast = txtRecipientNameLast.Text
                recipientVm.PersonNameSuffix = txtRecipientNameSuffix.Text
                recipientVm.EntityName2 = txtRecipientNameAlternate.Text
                recipientVm.Email = txtEmail.Text
                recipientVm.ControlId = txtAccount.Text
            End If
        End If
    End Sub

#Region " Buttons handlers "

    ''' <summary>
    ''' Every country change rebuilds the state list. The postal code limit is 10 characters when
    ''' the shown country is United States, room for 12345-6789, and 15 for any other country.
    ''' </summary>
    Private Sub cboCountry_SelectedValueChanged(eventSender As Object, eventArgs As EventArgs) Handles cboCountry.SelectedValueChanged
        SetListOfStateOrProvince()

        If cboCountry.Text.ToUpper = "UNITED STATES" Then
            txtPostalCode.MaxLength = 10
        Else
            txtPostalCode.MaxLength = 15
        End If
    End Sub


    Private Sub btnCancel_Click(eventSender As Object, eventArgs As EventArgs) Handles btnCancel.Click

        ' Closed before it is disposed: under Mono only closing a modal dialog enables its owner again.
        Me.Close()
        Me.Dispose()

    End Sub


    ''' <summary>
    ''' Returns Nothing when warnings were already shown and the save must stop. Otherwise it
    ''' returns the error dictionary from Update or the w2c validator, where empty means success.
    ''' The SSN check returns its error before anything is copied to the view model.
    ''' </summary>
    Public Function SaveData() As Dictionary(Of String, String)
        Dim lstError As Dictionary(Of String, String) = New Dictionary(Of String, String)

        ' Only an 11-character tax id, the formatted length as in 123-45-6789, is checked here. A
        ' failed check returns its error before anything is copied to the model.
        If Me.txtTaxId.Text.Length = 11 Then
            If Not ValidationTaxId.isValidTaxId(Me.txtTaxId.Text, Me.optSSN.Checked) Then
                MsgBox("Please enter a valid SSN." & vbCrLf &
                      "-SSN could not be:" & vbCrLf &
                      "*First 3-digit:666. " & vbCrLf &
                      "*000-XX-XXXX,XXX-00-XXXX,XXX-XX-0000." & vbCrLf &
                      "*First 3-digit 900-999." & vbCrLf &
                      "*123-45-6789,219-09-9999,078-05-1120." & vbCrLf &
                      "*111-11-1111,222-22-2222,333-33-3333,etc",
                      vbExclamation, "Error")
                ' Keys pair a message id with a suffix after '|'. Keys must be unique in the
                ' dictionary, which is why each warning added below uses a different key.
                lstError.Add("Validation Tax Id invalid|rtin", "Please enter a valid SSN.")
                Return lstError
            End If
        End If

        CopyViewToVm()

        If _entityType = EntityTypeEnum.Recipient Then
            ' Check to see if this recipient already has a W-2 (if it does then pop error)
            Dim Parameter(3) As SqlClient.SqlParameter
            ' Asks how many W-2 forms already exist for this recipient id; a new recipient has id
            ' 0. Only index 1 of the parameter array is filled.
            Parameter(1) = New SqlClient.SqlParameter("@RecipientId", _vm.Id)
            Dim dsRecipientW98T As DataSet = DBUtils.ExecuteDataset(ConnectionStrings _
                    ("TaxSoftwareConnection").ToString,
                                                                CommandType.StoredProcedure,
                                                                "GetW298TFormByRecipient",
                                                                  Parameter)


            ' In the event that a W-2 is found
            If Not dsRecipientW98T.Tables(0).Rows.Count <= 0 And CInt(dsRecipientW98T.Tables(0).Rows(0).Item("W298tcount").ToString) > 0 Then
                ' Only when W298tcount is above zero. The w2 tag warns for an SSN starting with 9,
                ' 000 or 666 that does not end in 00-0000, and also for exactly 000-00-0000.
                If GetFormType = "w2" Then
                    If ((_vm.TaxId.StartsWith("9") Or _vm.TaxId.StartsWith("000") Or _vm.TaxId.StartsWith("666")) AndAlso Not _vm.TaxId.EndsWith("00-0000")) Or _vm.TaxId = "000-00-0000" Then
                        lstError.Add("Validation tax id is ssn|rstate", "NOTE: Changing from using an SSN starts with 9/666/000 may impact forms that may have already been created for this user. Some forms cannot be filed using a recipient with an invalid SSN.")
                    End If
                End If


                ' Warns when EIN is chosen for a recipient that already has forms.
                If _vm.IsTaxIdSsn = False Then
                    lstError.Add("Validation tax is ssn|rstate", "NOTE: Changing from using an SSN to an EIN may impact forms that may have already been created for this user. Some forms cannot be filed using a recipient with an EIN.")
                End If

                ' Add a line for the Alternate name
                If _vm.EntityName2 <> Nothing Then
                    ' A non-empty alternate name also warns. In Visual Basic an empty string
                    ' equals Nothing, so an empty box adds no warning.
                    lstError.Add("Validation Tax Id invalid|rfin", "NOTE: Changing from adding Alternate Name may impact forms that may have already been created for this user. Some forms cannot be filed using a recipient with an Alternate Name.")
                End If

                ' Any warning is shown here and the save stops before Update. Nothing is returned
                ' so that both button handlers exit without opening a second dialog.
                If lstError.Count > 0 Then
                    Dim _view = New MessagePresenter(lstError)
                    _view.ShowDialog()
                    Return Nothing
                End If
            End If
        End If

        ' The w2c tag runs the recipient validator and does not call Update. Every other tag saves
        ' through Update. In both cases an empty dictionary means success.
        If GetFormType = "w2c" Then
            Dim recipientValid As New RecipientAndFilerValidator()
            lstError = recipientValid.RecipientValid(_vm, Nothing)
        Else
            lstError = _vm.Update()
        End If

        If lstError.Count > 0 Then

        Else

        End If

        Return lstError
    End Function



    ''' <summary>
    ''' Nothing means the warnings were already shown. Errors are listed in MessagePresenter and the
    ''' form stays open, while an empty result closes the form through frmCompany_FormClosing.
    ''' </summary>
    Private Sub btnSave_Click(eventSender As Object, eventArgs As EventArgs) Handles btnSave.Click

        Dim lstError As New Dictionary(Of String, String)

        lstError = SaveData()

        If lstError Is Nothing Then
            Exit Sub
        End If

        If lstError.Count > 0 Then
            Dim _view = New MessagePresenter(lstError)
            StartPosition = FormStartPosition.CenterParent
            _view.ShowDialog()

        Else
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' On success, replaces _vm with a fresh model of the same kind with id 0 and refills the
    ''' controls, so the form stays open for the next entry. Delete is disabled because the new
    ''' model has not been saved.
    ''' </summary>
    Private Sub btnSaveAndSetNew_Click(eventSender As Object, eventArgs As EventArgs) Handles btnSaveAndSetNew.Click

        Dim lstError As New Dictionary(Of String, String)

        lstError = SaveData()

        If lstError Is Nothing Then
            Exit Sub
        End If

        If lstError.Count = 0 Then

            If _entityType = EntityTypeEnum.Filer Then
                _vm = New FilerVm(_currMdiHostVm, 0)
            Else
                _vm = New RecipientVM(_currMdiHostVm, _currFilerVm, 0)
            End If
            CopyVmToView()
            btnDelete.Enabled = False
        Else
            Dim _view = New MessagePresenter(lstError)
            StartPosition = FormStartPosition.CenterParent
            _view.ShowDialog()
        End If

    End Sub

    Private Sub cboCountry_TextChanged(eventSender As Object, eventArgs As EventArgs) Handles cboCountry.TextChanged
        If txtTaxId.Text = "" Then Return


    End Sub

    Private Sub cmdStateID_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdStateID.Click

        MsgBox("ABC: need to understand and work on 'StateId' form.")


    End Sub

    ''' <summary>
    ''' The State ID button is enabled only when the caption set in the constructor does not contain
    ''' "New". Double-click handlers are then attached to the text boxes.
    ''' </summary>
    Private Sub frmCompany_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        If Text.Contains("New") Then
            btStateId.Enabled = False
        Else
            btStateId.Enabled = True
        End If
        AddHandlers()
        BringToFront()

    End Sub

    ''' <summary>
    ''' A user close is cancelled while _vm reports IsDirty, so the form stays open. Any other close
    ''' reason, or a clean model, lets the close go ahead.
    ''' </summary>
    Private Sub frmCompany_FormClosing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles MyBase.FormClosing

        Dim cancel As Boolean = eventArgs.Cancel
        Dim closeReason As CloseReason = eventArgs.CloseReason
        Select Case closeReason
            Case CloseReason.UserClosing

                If _vm.IsDirty Then

                    cancel = True
                Else
                    cancel = False
                End If


            Case Else

                cancel = False

        End Select

        ' CancelEdit runs only when the close is not cancelled, so a blocked close keeps the
        ' pending edits in the model.
        If cancel = False Then
            _vm.CancelEdit()
        End If

        eventArgs.Cancel = cancel

    End Sub

    ''' <summary>
    ''' No employer kind while SSN is checked: any selection is cleared and the combo disabled.
    ''' Under EIN the combo stays enabled.
    ''' </summary>
    Private Sub cboKindOfEmployer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboKindOfEmployer.SelectedIndexChanged
        If optSSN.Checked Then
            cboKindOfEmployer.Text = ""
            cboKindOfEmployer.Enabled = False
        Else
            cboKindOfEmployer.Enabled = True
        End If

        If Me.txtTaxId.Text = "" Then Exit Sub

    End Sub

    ''' <summary>
    ''' Same rule for the payer kind, but skipped entirely while the tax id box is empty.
    ''' </summary>
    Private Sub cboKindOfPayer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboKindOfPayer.SelectedIndexChanged
        If Me.txtTaxId.Text = "" Then Exit Sub

        If optSSN.Checked Then
            cboKindOfPayer.Text = ""
            cboKindOfPayer.Enabled = False
        Else
            cboKindOfPayer.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Reformats the tax id for the chosen kind. Switching to EIN re-enables both kind combos only
    ''' when the payer combo is visible. Switching to SSN disables both and clears their text.
    ''' </summary>
    Private Sub optTax_CheckedChanged(sender As Object, e As EventArgs) Handles optEIN.CheckedChanged,
        optSSN.CheckedChanged
        txtTaxId.Text = StringUtil.GetFormattedTaxId(txtTaxId.Text, optSSN.Checked)

        If optSSN.Checked = False Then

            If cboKindOfPayer.Visible = True Then
                cboKindOfPayer.Enabled = True
                cboKindOfEmployer.Enabled = True
            End If

        Else
            cboKindOfPayer.Enabled = False
            cboKindOfEmployer.Enabled = False
            cboKindOfPayer.Text = String.Empty
            cboKindOfEmployer.Text = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation, warning that deleting a payer also removes its payees and forms, and
    ''' deleting a recipient removes its forms. On Yes the model is deleted and its reload flag set
    ''' to 1. The form closes and is disposed whether or not the user confirmed.
    ''' </summary>
    Private Sub btnDelete_Click(eventSender As Object, eventArgs As EventArgs) Handles btnDelete.Click

        Dim msg = String.Empty
        If _entityType = EntityTypeEnum.Filer Then
            msg = "Do you want to Delete this payer?" & vbNewLine &
                "This action will delete ALL its payees' information as well as ALL tax forms."
        Else
            msg = "Do you want to Delete this Recipient?" & vbNewLine &
                "This action will also delete ALL tax forms for this recipient."
        End If
        If MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Delete?") = MsgBoxResult.Yes Then
            _vm.Delete()
            _vm.reload = 1
        End If
        Me.Close()
        Me.Dispose()

    End Sub

#End Region


    ''' <summary>
    ''' Formats the tax id when focus leaves the box. For an 11-character id it shows the SSN rules
    ''' message if the id is invalid, but focus is not held and the lookup below still runs.
    ''' </summary>
    Private Sub txtTaxId_Leave(sender As Object, e As EventArgs) Handles txtTaxId.Leave
        txtTaxId.Text = StringUtil.GetFormattedTaxId(txtTaxId.Text, optSSN.Checked)
        ' The "Applied For" value skips both validation and the lookup.
        If txtTaxId.Text = "Applied For" Then Exit Sub
        If Me.txtTaxId.Text.Length = 11 Then
            If Not ValidationTaxId.isValidTaxId(Me.txtTaxId.Text, Me.optSSN.Checked) Then
                MsgBox("Please enter a valid SSN." & vbCrLf &
                      "-SSN could not be:" & vbCrLf &
                      "*First 3-digit:666. " & vbCrLf &
                      "*000-XX-XXXX,XXX-00-XXXX,XXX-XX-0000." & vbCrLf &
                      "*First 3-digit 900-999." & vbCrLf &
                      "*123-45-6789,219-09-9999,078-05-1120." & vbCrLf &
                      "*111-11-1111,222-22-2222,333-33-3333,etc",
                      vbExclamation, "Error")

            End If
            ' Autofill runs only for a recipient not yet saved (Id <= 0) whose first name is still
            ' blank. The lookup key is the encrypted formatted tax id, so stored ids must use the
            ' same format and encryption to match.
            If _entityType = EntityTypeEnum.Recipient And (String.IsNullOrEmpty(txtRecipientNameFirst.Text) And _vm.Id <= 0) Then
                _CurrentRecipientVM = New RecipientVM()
                Dim dt As DataTable = _CurrentRecipientVM.GetRecipientByTaxId(DataEncryption.Encrypt(txtTaxId.Text))
                If dt.Rows.Count > 0 Then
                    ' Each field is copied from the first matching row. Empty values and DBNull,
                    ' whose ToString is empty, become an empty string.
                    txtRecipientNameFirst.Text = IIf(String.IsNullOrEmpty(dt.Rows(0).Item("PersNameFirst").ToString), "", dt.Rows(0).Item("PersNameFirst"))
                    txtRecipientNameMiddle.Text = IIf(String.IsNullOrEmpty(dt.Rows(0).Item("PersNameMiddle").ToString), "", dt.Rows(0).Item("PersNameMiddle"))
                    txtRecipientNameLast.Text = IIf(String.IsNullOrEmpty(dt.Rows(0).Item("PersNameLast").ToString), "", dt.Rows(0).Item("PersNameLast"))
                    txtRecipientNameSuffix.Text = IIf(String.IsNullOrEmpty(dt.Rows(0).Item("PersNameSuffix").ToString), "", dt.Rows(0).Item("PersNameSuffix"))
                    txtRecipientNameAlternate.Text = IIf(String.IsNullOrEmpty(dt.Rows(0).Item("EntityName2").ToString), "", dt.Rows(0).Item("EntityName2"))
                    txtAddressLine1.Text = IIf(String.IsNullOrEmpty(dt.Rows(0).Item("AddressStreetLine1").ToString), "", dt.Rows(0).Item("AddressStreetLine1"))
                    txtAddressLine2.Text = IIf(String.IsNullOrEmpty(dt.Rows(0).Item("AddressStreetLine2").ToString), "", dt.Rows(0).Item("AddressStreetLine2"))
                    ' The country is set before the state, so SelectedValueChanged rebuilds the
                    ' state list for that country before the stored state code is selected.
                    cboCountry.SelectedValue = IIf(String.IsNullOrEmpty(dt.Rows(0).Item("AddressCountryCode").ToString), "", dt.Rows(0).Item("AddressCountryCode"))
                    cboStateOrProvince.SelectedValue = IIf(String.IsNullOrEmpty(dt.Rows(0).Item("AddressStateOrProvince").ToString), "", dt.Rows(0).Item("AddressStateOrProvince"))
                    txtCity.Text = IIf(String.IsNullOrEmpty(dt.Rows(0).Item("AddressCity").ToString), "", dt.Rows(0).Item("AddressCity"))
                    txtPostalCode.Text = IIf(String.IsNullOrEmpty(dt.Rows(0).Item("AddressPostalCode").ToString), "", dt.Rows(0).Item("AddressPostalCode"))
                    txtPhone.Text = IIf(String.IsNullOrEmpty(dt.Rows(0).Item("Phone").ToString), "", dt.Rows(0).Item("Phone"))
                    txtEmail.Text = IIf(String.IsNullOrEmpty(dt.Rows(0).Item("Email").ToString), "", dt.Rows(0).Item("Email"))
                    txtAccount.Text = IIf(String.IsNullOrEmpty(dt.Rows(0).Item("ControlId").ToString), "", dt.Rows(0).Item("ControlId"))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Attaches double-click select-all to text boxes at up to three levels: direct children of the
    ''' form, their children, and their grandchildren. Text boxes nested deeper get no handler. It
    ''' is called once, from Load.
    ''' </summary>
    Private Sub AddHandlers()
        For Each ctrl As Control In Controls
            'Set DoubleClick event handler
            'using AddHandler method.
            If TypeOf ctrl Is TextBox Then
                AddHandler DirectCast(ctrl, TextBox).DoubleClick,
                    AddressOf txt_DoubleClick
            End If

            If ctrl.HasChildren Then
                'Recursively call AddHandlers
                'method.
                For Each child As Control In ctrl.Controls
                    If TypeOf child Is TextBox Then
                        AddHandler DirectCast(child, TextBox).DoubleClick,
                            AddressOf txt_DoubleClick
                    End If

                    If child.HasChildren Then
                        For Each c As Control In child.Controls
                            If TypeOf c Is TextBox Then
                                AddHandler DirectCast(c, TextBox).DoubleClick,
                                    AddressOf txt_DoubleClick
                            End If
                        Next
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Selects the whole text of the text box that was double-clicked; any other sender is ignored.
    ''' </summary>
    Private Sub txt_DoubleClick(sender As Object, e As EventArgs)
        Dim tb As TextBox = TryCast(sender, TextBox)
        If tb IsNot Nothing Then
            tb.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Autocomplete is delegated to a new FilerVm created for each key release.
    ''' </summary>
    Private Sub cboCountry_KeyUp(sender As Object, e As KeyEventArgs) Handles cboCountry.KeyUp
        Dim filerVm As New FilerVm()
        filerVm.AutoCompleteCombo_KeyUp(cboCountry, e)
    End Sub

    ''' <summary>
    ''' After autocomplete settles the country on leaving the box, the state list is rebuilt for
    ''' that country.
    ''' </summary>
    Private Sub cboCountry_Leave(sender As Object, e As EventArgs) Handles cboCountry.Leave
        Dim filerVm As New FilerVm()
        filerVm.AutoCompleteCombo_Leave(cboCountry)
        SetListOfStateOrProvince()
    End Sub

    ''' <summary>
    ''' Same autocomplete helper for the state combo; no list is rebuilt afterwards.
    ''' </summary>
    Private Sub cboStateOrProvince_KeyUp(sender As Object, e As KeyEventArgs) Handles cboStateOrProvince.KeyUp
        Dim filerVm As New FilerVm()
        filerVm.AutoCompleteCombo_KeyUp(cboStateOrProvince, e)
    End Sub

    Private Sub cboStateOrProvince_Leave(sender As Object, e As EventArgs) Handles cboStateOrProvince.Leave
        Dim filerVm As New FilerVm()
        filerVm.AutoCompleteCombo_Leave(cboStateOrProvince)
    End Sub

    ''' <summary>
    ''' Selects all the country text on entry so that typing replaces it.
    ''' </summary>
    Private Sub cboCountry_Enter(sender As Object, e As EventArgs) Handles cboCountry.Enter
        cboCountry.SelectionStart = 0
        cboCountry.SelectionLength = cboCountry.Text.Length
    End Sub

    ''' <summary>
    ''' Builds the (555) 123-4567 mask while typing. One character gets "(" in front, four
    ''' characters with no ")" get ") ", and nine with no "-" get "-". So "5" becomes "(5", "(555"
    ''' becomes "(555) " and "(555) 123" becomes "(555) 123-". Setting Text re-enters this handler,
    ''' but the new length then fails every check. Skipped right after Backspace.
    ''' </summary>
    Private Sub txtPhone_TextChanged(sender As Object, e As EventArgs) Handles txtPhone.TextChanged
        If changeCode = 8 Or String.IsNullOrEmpty(sender.text) Then Exit Sub

        If sender.text.Length = 1 And sender.text.StartsWith("(") = False Then
            sender.text = "(" + sender.text
            sender.SelectionStart = Len(sender.Text)
        End If

        If sender.text.Length = 4 And Len(sender.text) - Len(Replace(sender.text, ")", "")) = 0 Then
            sender.text = sender.text + ") "
            sender.SelectionStart = Len(sender.Text)
        End If

        If sender.text.Length = 9 And Len(sender.text) - Len(Replace(sender.text, "-", "")) = 0 Then
            sender.text = sender.text + "-"
            sender.SelectionStart = Len(sender.Text)
        End If
    End Sub

    ''' <summary>
    ''' Records the key before KeyPress and TextChanged run, so those handlers can tell that
    ''' Backspace was pressed.
    ''' </summary>
    Private Sub txtPhone_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPhone.KeyDown, txtPostalCode.KeyDown
        changeCode = e.KeyCode
    End Sub

    ''' <summary>
    ''' While the country text is United States, only digits, '.' and Backspace pass. With five
    ''' characters and no hyphen, any key other than Backspace or '.' first appends "-", so "12345"
    ''' followed by 6 gives "12345-6". Skipped right after Backspace.
    ''' </summary>
    Private Sub IrsFormFilerChange_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPostalCode.KeyPress
        If changeCode <> 8 Then
            If _entityType = EntityTypeEnum.FW2Recipient OrElse cboCountry.Text.ToUpper = "UNITED STATES" Then
                If Not (Char.IsNumber(e.KeyChar)) Then
                    Dim bAllowDot As Boolean = False
                    If e.KeyChar = ChrW(Keys.Back) Then
                        bAllowDot = True
                    End If
                    If bAllowDot = False AndAlso (e.KeyChar <> ChrW(46)) AndAlso
                   (e.KeyChar <> ChrW(46)) Then
                        e.Handled = True
                    End If
                End If

                If (sender.text.Length = 5 And Len(sender.text) - Len(Replace(sender.text, "-", "")) = 0) AndAlso Not (e.KeyChar = ChrW(Keys.Back) OrElse
                   (e.KeyChar = ChrW(46) OrElse e.KeyChar = ChrW(46))) Then
                    sender.text = sender.text + "-"
                    sender.SelectionStart = Len(sender.Text)
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Shows the SSN rules message again when focus leaves the SSN option and the 11-character tax
    ''' id fails the check.
    ''' </summary>
    Private Sub optSSN_Leave(sender As Object, e As EventArgs) Handles optSSN.Leave
        If Me.txtTaxId.Text.Length = 11 Then
            If Not ValidationTaxId.isValidTaxId(Me.txtTaxId.Text, Me.optSSN.Checked) Then
                MsgBox("Please enter a valid SSN." & vbCrLf &
                      "-SSN could not be:" & vbCrLf &
                      "*First 3-digit:666. " & vbCrLf &
                      "*000-XX-XXXX,XXX-00-XXXX,XXX-XX-0000." & vbCrLf &
                      "*First 3-digit 900-999." & vbCrLf &
                      "*123-45-6789,219-09-9999,078-05-1120." & vbCrLf &
                      "*111-11-1111,222-22-2222,333-33-3333,etc",
                      vbExclamation, "Error")
            End If
        End If

    End Sub

    ''' <summary>
    ''' The ACA edition uses the ACA help file and other editions the general one, both looked up in
    ''' the application folder. The topic depends on whether a filer or a recipient is being edited.
    ''' </summary>
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        Dim helpFile As String
        If _currMdiHostVm.SoftwareVersion = ApplicationPermissionEnum.ACA_TaxPro_Edition Then
            helpFile = _currMdiHostVm.HelpFileACA
        Else
            helpFile = _currMdiHostVm.Helpfile
        End If
        If _entityType = EntityTypeEnum.Filer Then
            Windows.Forms.Help.ShowHelp(Me, My.Application.Info.DirectoryPath _
                            & "\" & helpFile,
                            HelpNavigator.Topic, _currMdiHostVm.PayerHelpTopic)
        Else
            Windows.Forms.Help.ShowHelp(Me, My.Application.Info.DirectoryPath _
                            & "\" & helpFile,
                            HelpNavigator.Topic, _currMdiHostVm.RecipientHelpTopic)
        End If
    End Sub

    ''' <summary>
    ''' Attached on each click of cboCountry rather than by Handles. For ACA filers it checks the
    ''' selected code with the ACA self-country procedure and warns when no row comes back. Setting
    ''' GetIfMsgbox to 1 stops further checks until the next click resets it.
    ''' </summary>
    Private Sub cboCountry_SelectedIndexChanged(sender As Object, e As EventArgs)
        If (_currMdiHostVm.SoftwareVersion = ApplicationPermissionEnum.ACA_TaxPro_Edition Or GetFormType = "ACACompany" Or GetFormType = "ACARecipient") AndAlso _entityType = EntityTypeEnum.Filer Then
            If GetIfMsgbox = 0 Then
                Dim Parameter(1) As SqlClient.SqlParameter
                Parameter(1) = New SqlClient.SqlParameter("@CountryCode", cboCountry.SelectedValue.ToString)
                Dim ds As DataSet = DBUtils.ExecuteDataset(
                ConnectionStrings("TaxSoftwareConnection").ToString,
                CommandType.StoredProcedure, "GetACASelfCountryName",
                                Parameter)
                If ds.Tables(0) Is Nothing OrElse ds.Tables(0).Rows.Count <= 0 Then
                    MsgBox("ACA Forms can not be filed with this country.", MsgBoxStyle.Information, "ACA Forms")
                End If
                GetIfMsgbox = 1
            End If
        End If


    End Sub

    ''' <summary>
    ''' In ACA contexts the territories AS, GU, MP, PR and VI are refused. A message is shown, then
    ''' the selection moves to the first item and is cleared.
    ''' </summary>
    Private Sub cboStateOrProvince_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboStateOrProvince.SelectedIndexChanged
        If _currMdiHostVm.SoftwareVersion = ApplicationPermissionEnum.ACA_TaxPro_Edition Or GetFormType = "ACACompany" Or GetFormType = "ACARecipient" Then
            If Not cboStateOrProvince.SelectedValue Is Nothing Then
                If cboStateOrProvince.SelectedValue.ToString = "AS" Or
                    cboStateOrProvince.SelectedValue.ToString = "GU" Or
                        cboStateOrProvince.SelectedValue.ToString = "MP" Or
                            cboStateOrProvince.SelectedValue.ToString = "PR" Or
                                cboStateOrProvince.SelectedValue.ToString = "VI" Then
                    MsgBox("ACA Forms cannot be filed with these states: AS, GU, MP, PR and VI.", MsgBoxStyle.Information, "Payer Data")
                    cboStateOrProvince.SelectedIndex = 0
                    cboStateOrProvince.SelectedValue = ""
                    cboStateOrProvince.Text = String.Empty
                End If

            End If

        End If
    End Sub

    Public Property IsChangeMade As Boolean = False
    ''' <summary>
    ''' Tag set only by the constructor: empty, ACACompany, ACARecipient, save, w2 or w2c. It is
    ''' compared by exact, case-sensitive string throughout.
    ''' </summary>
    Public Property GetFormType As String = String.Empty
    Public checkSave As String
    ''' <summary>
    ''' 0 lets the ACA country check run; 1 suppresses it until the next click on cboCountry.
    ''' </summary>
    Public GetIfMsgbox As Integer

    ''' <summary>
    ''' Each click resets the flag and attaches the ACA country check to SelectedIndexChanged.
    ''' </summary>
    Private Sub cboCountry_Click(sender As Object, e As EventArgs) Handles cboCountry.Click
        GetIfMsgbox = 0
        AddHandler cboCountry.SelectedIndexChanged, AddressOf cboCountry_SelectedIndexChanged
    End Sub

    Private Sub cboCountry_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cboCountry.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' For an edited filer, updates the forms of _currFilerVm and then opens the StateId dialog for
    ''' that id, modal to this form. Both branches read _currFilerVm, so it must not be Nothing.
    ''' </summary>
    Private Sub btStateId_Click(sender As Object, e As EventArgs) Handles btStateId.Click
        ' check if this is a new filer or edited filer
        If Text.Contains("Edit") Then ' Edit Filer
            _currFilerVm.UpdateTaxForms(_currFilerVm.Id)

            Dim stateId As StateId = New StateId(_currFilerVm.Id)

            stateId.ShowDialog(Me)
        Else
            MsgBox(_currFilerVm.Id)
        End If


    End Sub

    ''' <summary>
    ''' The Description attributes supply the display text when this enum is turned into a
    ''' description list.
    ''' </summary>
    Public Enum CustomerType
        <Description("Corporate Customer")> CorpCustomer
        <Description("Individual or Family")> IndividualorFamily
        <Description("School or University")> SchoolorUniversity
        <Description("Charity")> Charity
        <Description("Kingdom")> Kingdom
    End Enum

    ''' <summary>
    ''' Kinds that callers pass in. The constructor maps the six F-prefixed values to Filer or
    ''' Recipient and records the matching GetFormType tag, so only Filer and Recipient reach
    ''' _entityType.
    ''' </summary>
    Public Enum EntityTypeEnum
        FACARecipient
        FACAFiler
        Filer
        Recipient
        FFiler
        FRecipient
        FW2Recipient
        FW2CRecipient
    End Enum
    Private Sub lbAccount_Click(sender As Object, e As EventArgs) Handles lbAccount.Click

    End Sub

    Private Sub txtPostalCode_TextChanged(sender As Object, e As EventArgs) Handles txtPostalCode.TextChanged

    End Sub

End Class
