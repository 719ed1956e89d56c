Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

Partial Public Class IrsForm1099miscUC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Shows the payer (DtFiler row 0) and the recipient (DtTax row 0) and copies them into
    ''' _VM.CurrRecipientVm. State 1 is filled from the recipient's US state when this payer has a
    ''' state id for it and the box is still empty.
    ''' </summary>
    Private Sub FillData()
        ' The payer is filled before the recipient check, so an empty DtTax still shows the payer
        ' and leaves the recipient boxes and account number as they were.
        FillPayerData()
        If _BaseIrsFormVM.DtTax.Rows.Count = 0 Then Return
        Dim row = _BaseIrsFormVM.DtTax.Rows(0)
        With _VM.CurrRecipientVm
            .ParentCompany = row("EntityName2").ToString()
            ' ParentCompany and EntityName2 both come from the EntityName2 column, so the two
            ' properties always match after a load.
            .EntityName2 = .ParentCompany
            txtCompanyName.Text = .ParentCompany
            ' The TaxId column goes through DataEncryption.Decrypt before it reaches the view
            ' model and the box.
            .TaxId = DataEncryption.Decrypt(row("TaxId").ToString())
            txtRecipientTaxId.Text = .TaxId
            .PersonNameFirst = row("PersNameFirst").ToString()
            txtRecipientNameFirst.Text = .PersonNameFirst
            .PersonNameMiddle = row("PersNameMiddle").ToString()
            txtRecipientNameMiddleInitial.Text = .PersonNameMiddle
            .PersonNameLast = row("PersNameLast").ToString()
            txtRecipientNameLast.Text = .PersonNameLast
            .PersonNameSuffix = row("PersNameSuffix").ToString()
            txtRecipientNameSuffix.Text = .PersonNameSuffix
            .EntityAddress = New AddressInfo With {
                .AddressLine1 = row("AddressStreetLine1").ToString(), .AddressLine2 = row("AddressStreetLine2").ToString(),
                .City = row("AddressCity").ToString(), .StateOrProvince = row("AddressStateOrProvince").ToString(),
                .PostalCode = row("AddressPostalCode").ToString(), .CountryCode = row("AddressCountryCode").ToString()}
            txtRecipientAddressLine1.Text = .EntityAddress.AddressLine1
            txtRecipientAddressLine2.Text = .EntityAddress.AddressLine2
            ' For example, Austin, TX, US, 78701 shows as "Austin, TX, " plus GetCountry's text
            ' for US, then ", 78701". An empty state gives "Paris,  " with two spaces before the
            ' country text.
            txtRecipientAddressCityStateCountryPostalCode.Text = .EntityAddress.City & ", " & .EntityAddress.StateOrProvince &
                If(String.IsNullOrEmpty(.EntityAddress.StateOrProvince), " ", ", ") & _VM.GetCountry(.EntityAddress.CountryCode) & ", " & .EntityAddress.PostalCode
            .Phone.Number = row("Phone").ToString()
            .Id = CInt(row("RecipientId"))
            ' _VM.RecipientId is kept equal to the loaded row's id, because later reloads read it.
            _VM.RecipientId = .Id
        End With
        ' The lookup runs for any country. The US check and the empty-box check come next, and the
        ' state code is upper-cased only when it is written to the box.
        Dim dt As DataTable = New StateCodeVM().GetStateByStateCode(_VM.CurrRecipientVm.EntityAddress.StateOrProvince.Trim(), _VM.CurrRecipientVm.ParentFilerVm.Id)
        If txtStateCode1.Text.Trim() = "" AndAlso dt.Rows.Count > 0 AndAlso _VM.CurrRecipientVm.EntityAddress.CountryCode.ToUpper().Trim() = "US" Then
            txtStateCode1.Text = _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToUpper().Trim()
            txtStateId1.Text = dt.Rows(0)("StateID").ToString().Trim()
        End If
        ' row is still DtTax row 0 from above.
        txtAccountNumber.Text = row("ControlId").ToString()
    End Sub

    ''' <summary>
    ''' A blank form for the payer: the payer shown, recipient and amounts cleared.
    ''' </summary>
    Public Sub SetNewViewModelByBtn(ByRef filer As Integer)
        _VM.RetrievePayerData(filer)
        FillPayerData()
        ResetOnlyRecipientData()
        ResetTaxData()
        ' payerId is set here because the state-code handlers look up this payer's State ID list.
        payerId = filer
        bChange = False
        Me.Enabled = True
    End Sub
End Class
