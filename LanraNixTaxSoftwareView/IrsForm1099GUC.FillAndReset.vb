' Copies the filer row and the first tax row held by the view model into the current recipient
' view model and shows them in the form's text boxes. It also clears those boxes, raises a change
' flag on edits, and reformats an amount box when it loses focus. FillData reads only row 0 of
' DtFiler and DtTax, so those tables must be loaded first, and it creates any missing nested view
' model before assigning to it. ResetWithoutRecipient disables the control, clears the payer,
' recipient and tax fields, then sets bChange back to False. The TextChanged, SelectedValueChanged
' and CheckedChanged handlers carry no Handles clause, so they run only once attached to controls
' with AddHandler.
Imports LanraNix.Utilities
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel

Partial Public Class IrsForm1099GUC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    '''     Fill Data from Database
    ''' </summary>
    Private Sub FillData()
        ' The recipient view model is created on demand so the assignments below never run against
        ' Nothing; an existing one is reused and its fields overwritten.
        If (_VM.CurrRecipientVm Is Nothing) Then
            _VM.CurrRecipientVm = New RecipientVM
        End If
        ' The filer block runs only when DtFiler has at least one row; with an empty table the
        ' filer boxes keep whatever text they already had.
        If _VM.DtFiler.Rows.Count > 0 Then
            If (_VM.CurrRecipientVm.ParentFilerVm Is Nothing) Then
                _VM.CurrRecipientVm.ParentFilerVm = New FilerVm
            End If
            ' The stored tax id goes through DataEncryption.Decrypt before it is kept and shown,
            ' so txtFederalNum displays the decrypted value.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = DataEncryption.Decrypt(_VM.DtFiler.Rows(0).Item("TaxId").ToString())
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _VM.DtFiler.Rows(0).Item("EntityName1").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _VM.DtFiler.Rows(0).Item("EntityName2").ToString()
            txtFederalNum.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' The two names are joined with one space, so an empty EntityName2 leaves a trailing
            ' space, e.g. "Alpha" and "" give "Alpha ".
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 + " " + _VM.CurrRecipientVm.ParentFilerVm.EntityName2

            If (_VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing) Then
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo
            End If

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _VM.DtFiler.Rows(0).Item("AddressStreetLine1").ToString()
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _VM.DtFiler.Rows(0).Item("AddressStreetLine2").ToString()
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _VM.DtFiler.Rows(0).Item("AddressCity").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _VM.DtFiler.Rows(0).Item("AddressStateOrProvince").ToString()

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _VM.DtFiler.Rows(0).Item("AddressCountryCode").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _VM.DtFiler.Rows(0).Item("AddressPostalCode").ToString()

            ' With an empty state the text keeps the comma after the city and adds a space before
            ' the country name, so city C, country name N and postal code P give "C,  N, P"; with
            ' state S the other branch gives "C, S, N, P".
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince + " " + _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince + ", " + _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If

            If (_VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing) Then
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM
            End If
            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _VM.DtFiler.Rows(0).Item("Phone").ToString()
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number
            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _VM.DtFiler.Rows(0).Item("CompKindOfPayer").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _VM.DtFiler.Rows(0).Item("CompKindOfEmployer").ToString()
            ' The filer id is kept as text; the state lookup further down reads the same column
            ' again straight from DtFiler.
            _VM.CurrRecipientVm.ParentFilerVm.Id = _VM.DtFiler.Rows(0).Item("filerId").ToString()

        End If
        If _VM.DtTax.Rows.Count > 0 Then
            ' The tax row's EntityName2 fills both ParentCompany and the recipient's own
            ' EntityName2, and txtCompanyName shows it.
            _VM.CurrRecipientVm.ParentCompany = _VM.DtTax.Rows(0).Item("EntityName2").ToString()
            _VM.CurrRecipientVm.EntityName2 = _VM.DtTax.Rows(0).Item("EntityName2").ToString()
            txtCompanyName.Text = _VM.CurrRecipientVm.ParentCompany

            ' The recipient tax id is decrypted the same way as the filer's before it reaches
            ' txtTaxpayerNo.
            _VM.CurrRecipientVm.TaxId = DataEncryption.Decrypt(_VM.DtTax.Rows(0).Item("TaxId").ToString())

            txtTaxpayerNo.Text = _VM.CurrRecipientVm.TaxId

            _VM.CurrRecipientVm.PersonNameFirst = _VM.DtTax.Rows(0).Item("PersNameFirst").ToString()
            ' Each value was just set from a DataRow item's ToString, which turns a DBNull column
            ' into an empty string, so a null column shows as an empty box.
            txtRecipientNameFirst.Text = _VM.CurrRecipientVm.PersonNameFirst.ToString()
            _VM.CurrRecipientVm.PersonNameMiddle = _VM.DtTax.Rows(0).Item("PersNameMiddle").ToString()
            txtRecipientNameMiddleInitial.Text = _VM.CurrRecipientVm.PersonNameMiddle.ToString()
            _VM.CurrRecipientVm.PersonNameLast = _VM.DtTax.Rows(0).Item("PersNameLast").ToString()
            txtRecipientNameLast.Text = _VM.CurrRecipientVm.PersonNameLast.ToString()
            _VM.CurrRecipientVm.PersonNameSuffix = _VM.DtTax.Rows(0).Item("PersNameSuffix").ToString()
            txtRecipientNameSuffix.Text = _VM.CurrRecipientVm.PersonNameSuffix.ToString()

            If (_VM.CurrRecipientVm.EntityAddress Is Nothing) Then
                _VM.CurrRecipientVm.EntityAddress = New AddressInfo
            End If

            _VM.CurrRecipientVm.EntityAddress.AddressLine1 = _VM.DtTax.Rows(0).Item("AddressStreetLine1").ToString()
            txtRecipientAddressLine1.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine1.ToString()
            _VM.CurrRecipientVm.EntityAddress.AddressLine2 = _VM.DtTax.Rows(0).Item("AddressStreetLine2").ToString()
            txtRecipientAddressLine2.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine2.ToString()

            _VM.CurrRecipientVm.EntityAddress.CountryCode = _VM.DtTax.Rows(0).Item("AddressCountryCode").ToString()


            _VM.CurrRecipientVm.EntityAddress.City = _VM.DtTax.Rows(0).Item("AddressCity").ToString()
            _VM.CurrRecipientVm.EntityAddress.StateOrProvince = _VM.DtTax.Rows(0).Item("AddressStateOrProvince").ToString()

            _VM.CurrRecipientVm.EntityAddress.PostalCode = _VM.DtTax.Rows(0).Item("AddressPostalCode").ToString()

            ' The recipient line uses the same two formats as the filer line, with GetCountry
            ' turning the stored country code into the displayed country text.
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.EntityAddress.StateOrProvince) Then
                txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString() + ", " + _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString() + " " + _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString()) + ", " + _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString()
            Else
                txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString() + ", " + _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString() + ", " + _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString()) + ", " + _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString()
            End If

            ' RecipientId is stored on the form's view model, while the row's Id becomes the
            ' recipient view model's Id; both stay as text.
            _VM.RecipientId = _VM.DtTax.Rows(0).Item("RecipientId").ToString()
            _VM.CurrRecipientVm.Id = _VM.DtTax.Rows(0).Item("Id").ToString()
            _VM.CurrRecipientVm.Phone.Number = _VM.DtTax.Rows(0).Item("Phone").ToString()

            ' Both state boxes are blanked before the lookup, so a missing match or a non-US
            ' address leaves them empty instead of showing the previous record's values.
            Dim _vmState As StateCodeVM = New StateCodeVM()
            Dim dt As DataTable
            txtState1.Text = ""
            txtStateIDNo1.Text = ""
            ' This lookup reads the filer id from DtFiler row 0, so it runs only when a filer row
            ' exists, like the filer block above.
            If _VM.DtFiler.Rows.Count > 0 Then
            ' The lookup key is the trimmed state code plus the filer id; its result is read
            ' through Rows straight away, so GetStateByStateCode has to return a table.
            dt = _vmState.GetStateByStateCode(_VM.DtTax.Rows(0).Item("AddressStateOrProvince").ToString().Trim(), _VM.DtFiler.Rows(0).Item("filerId").ToString())
            If dt.Rows.Count > 0 Then
                ' Only a US country code, compared after upper-casing and trimming, fills the
                ' state boxes; e.g. " us " matches, while any other code leaves both empty even
                ' when the lookup found a row.
                If _VM.DtTax.Rows(0).Item("AddressCountryCode").ToString().ToUpper.Trim() = "US" Then
                    txtState1.Text = _VM.DtTax.Rows(0).Item("AddressStateOrProvince").ToString().ToUpper.Trim()
                    ' The state id comes from the first row of the lookup result, trimmed.
                    txtStateIDNo1.Text = dt.Rows(0).Item("StateID").ToString().Trim()
                End If

            End If
            End If


            txtAccountNumber.Text = _VM.DtTax.Rows(0).Item("ControlId").ToString()
        End If
    End Sub

    ''' <summary>
    ''' Blank or whitespace input gives an empty string; otherwise commas are removed and CDec
    ''' parses the rest, so "1,234.5" becomes "1,234.50" under a culture that groups with commas.
    ''' Text that CDec cannot parse throws, and Nothing throws at Trim.
    ''' </summary>
    Public Function GetNumEmpty(DBDataNum As String) As String


        If (String.IsNullOrEmpty(DBDataNum.Trim())) Then
            Return ""
        Else
            DBDataNum = Replace(DBDataNum, ",", String.Empty)
            Return CDec(DBDataNum).ToString("#,###,###,##0.00")
        End If

    End Function

#Region "Reset Dynamic Form"

    ''' <summary>
    ''' Reset Data without Recipien Data
    ''' Recipient Data is handle on menu recipient
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ResetWithoutRecipient()
        ' The control is disabled before the fields are cleared, and nothing in this reset enables
        ' it again.
        Me.Enabled = False
        ResetPayerAndRecipientData()
        ResetTaxData()
        ' Clearing the boxes can raise the change handlers and set bChange, so it is reset last to
        ' mark the emptied form as unchanged.
        bChange = False
    End Sub

    ''' <summary>
    '''     Reset Payer and Recipient Data
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ResetPayerAndRecipientData()
        'Payer control
        txtFilerName.Text = String.Empty
        txtFilerAddressLine1.Text = String.Empty
        txtFilerAddressLine2.Text = String.Empty
        txtFilerAddressCityStateZip.Text = String.Empty
        txtFilerPhone.Text = String.Empty
        txtCompanyName.Text = String.Empty
        ' txtTaxpayerNo shows the recipient's tax id in FillData, yet it is cleared here with the
        ' payer group.
        txtTaxpayerNo.Text = String.Empty

        'Recipient Control
        txtRecipientNameFirst.Text = String.Empty
        txtRecipientNameMiddleInitial.Text = String.Empty
        txtRecipientNameLast.Text = String.Empty
        txtRecipientNameSuffix.Text = String.Empty
        ' txtFederalNum shows the filer's tax id in FillData, yet it is cleared here with the
        ' recipient group.
        txtFederalNum.Text = String.Empty
        txtRecipientAddressLine1.Text = String.Empty
        txtRecipientAddressLine2.Text = String.Empty
        txtRecipientAddressCityStateZip.Text = String.Empty
    End Sub

    ''' <summary>
    '''     ResetTaxData
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ResetTaxData()
        chkIsCorrected.CheckState = CheckState.Unchecked
        ' chkIsVoid is disabled as well as unchecked, so it stays unavailable until other code
        ' enables it.
        chkIsVoid.Enabled = False
        chkIsVoid.CheckState = CheckState.Unchecked
        txtAccountNumber.Text = String.Empty

        txtAmtUnemployment.Text = String.Empty
        txtAmtStateRefunds.Text = String.Empty
        txtBox2TaxYear.Text = String.Empty
        txtAmtFederalTax.Text = String.Empty
        txtAmtRTAA.Text = String.Empty
        txtAmtGrants.Text = String.Empty
        txtAmtAgriculture.Text = String.Empty
        txtAmtMarketGain.Text = String.Empty


        'State Data 
        txtAmtFederalTax.Text = String.Empty
        txtState1.Text = String.Empty
        txtState2.Text = String.Empty
        txtStateIDNo1.Text = String.Empty
        txtStateIDNo2.Text = String.Empty
        txtStateTaxWithheld1.Text = String.Empty
        txtStateTaxWithheld2.Text = String.Empty

        chkIsTradeIncome.CheckState = CheckState.Unchecked

        ' TransId is emptied along with the boxes, so the view model keeps no id from the record
        ' that was shown.
        _VM.TransId = String.Empty
    End Sub

#End Region

#Region "Handle Methods"

    Private Sub lbInstruction_Click(sender As System.Object, e As System.EventArgs) Handles lblInstruction.Click
        ' Builds the path as the application folder, then StrFolder, then F1099GInstruction, and
        ' hands it to Process.Start, which opens the file with its associated program.
        Process.Start(My.Application.Info.DirectoryPath + "\" & _VM.StrFolder & "\" & _VM.F1099GInstruction)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub TextBox_TextChanged(sender As System.Object, e As System.EventArgs)
        ' Any edit marks the form as changed; ResetWithoutRecipient is the only method here that
        ' sets the flag back to False.
        bChange = True
    End Sub

    Private Sub ComboBox_SelectedValueChanged(sender As System.Object, e As System.EventArgs)
        bChange = True
    End Sub
    Private Sub CheckBox_CheckedChanged(sender As System.Object, e As System.EventArgs)
        bChange = True
    End Sub

    ''' <summary>
    '''     Event when the User Leave Amount TextBox
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub AmtBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sender must be a TextBox, since CType throws for any other control raising this
        ' event.
        Dim tmp As TextBox = CType(sender, TextBox)

        Dim number As String = tmp.Text
        ' MaxLength is raised before the formatted text is written back; 16 characters holds a
        ' value such as "1,234,567,890.12".
        tmp.MaxLength = 16   'Change MaxLength when copying...
        ' Commas are stripped so FormatNumber receives the plain digits, e.g. "1,200.5" is passed
        ' on as "1200.5".
        number = Replace(number, ",", String.Empty)


        ' The second argument to FormatNumber follows chkIsCorrected, so the same digits can be
        ' formatted differently on a corrected form than on an original one.
        If chkIsCorrected.Checked Then
            tmp.Text = ValidationList.FormatNumber(number, True)
        Else
            tmp.Text = ValidationList.FormatNumber(number, False)
        End If
    End Sub

#End Region


End Class
