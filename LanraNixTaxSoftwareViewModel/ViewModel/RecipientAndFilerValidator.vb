Namespace ViewModel
    ''' <summary>
    ''' Checks a payer or recipient before it is saved. Each entry: key "field|rule", value the
    ''' message shown.
    ''' </summary>
    Public Class RecipientAndFilerValidator
        ''' <summary>
        ''' A Nothing list is replaced by a new one; otherwise errors are added to the caller's
        ''' dictionary, which is also returned. Dictionary.Add throws on a duplicate key, so a list
        ''' that already holds one of these keys makes the call throw.
        ''' </summary>
        Public Function FilerValid(vm As BaseBusinessEntityVm, lstError As Dictionary(Of String, String)) As Dictionary(Of String, String)
            lstError = If(lstError, New Dictionary(Of String, String))
            If String.IsNullOrWhiteSpace(vm.EntityName1) Then lstError.Add("EntityName1|required", "Payer/Company name is required.")
            If String.IsNullOrWhiteSpace(vm.OfficeLocationCode) Then lstError.Add("OfficeLocationCode|required", "Location code is required.")
            ' For any vm that is not a FilerVm, TryCast and ?. yield Nothing, so the contact error
            ' is always added.
            If String.IsNullOrWhiteSpace(TryCast(vm, FilerVm)?.ContactPerson) Then lstError.Add("ContactPerson|required", "Contact name is required.")
            Return EntityValid(vm, lstError)
        End Function

        Public Function RecipientValid(vm As BaseBusinessEntityVm, lstError As Dictionary(Of String, String)) As Dictionary(Of String, String)
            lstError = If(lstError, New Dictionary(Of String, String))
            Dim recipient = TryCast(vm, RecipientVM)
            ' A person name is needed only when EntityName2 is blank. For example, a blank
            ' alternate name with first "Ann" and last "" gives the error. A vm that is not a
            ' RecipientVM with a blank EntityName2 always gets it.
            If String.IsNullOrWhiteSpace(vm.EntityName2) AndAlso (recipient Is Nothing OrElse
                String.IsNullOrWhiteSpace(recipient.PersonNameFirst) OrElse String.IsNullOrWhiteSpace(recipient.PersonNameLast)) Then
                lstError.Add("PersonName|required", "Recipient first and last name (or an alternate/company name) are required.")
            End If
            Return EntityValid(vm, lstError)
        End Function

        Private Function EntityValid(vm As BaseBusinessEntityVm, lstError As Dictionary(Of String, String)) As Dictionary(Of String, String)
            ' "Applied For" is accepted as it stands. Any other value, with dashes removed, must
            ' be exactly nine digits and pass isValidTaxId, and an EIN also needs its first two
            ' characters listed in lkupEinValidPrefix. OrElse stops at the first failure, so
            ' "123-45-678" (eight digits) never reaches Substring or the database lookup.
            Dim taxId = vm.TaxIdFormatted
            If String.IsNullOrWhiteSpace(taxId) Then
                lstError.Add("TaxId|required", "Tax Id is required.")
            ElseIf taxId <> "Applied For" AndAlso (taxId.Replace("-", "").Length <> 9 OrElse Not taxId.Replace("-", "").All(AddressOf Char.IsDigit) OrElse
                    Not ValidationTaxId.isValidTaxId(taxId, vm.IsTaxIdSsn) OrElse
                    (Not vm.IsTaxIdSsn AndAlso _BaseVM.GetTable("SELECT Id FROM lkupEinValidPrefix WHERE EinPrefix = @p", "@p", taxId.Substring(0, 2)).Rows.Count = 0)) Then
                lstError.Add("TaxId|invalid", String.Format("{0} is not a valid {1}.", taxId, If(vm.IsTaxIdSsn, "SSN", "EIN")))
            End If
            If String.IsNullOrWhiteSpace(vm.EntityAddress.AddressLine1) Then lstError.Add("AddressLine1|required", "Address is required.")
            If String.IsNullOrWhiteSpace(vm.EntityAddress.City) Then lstError.Add("City|required", "City is required.")
            If String.IsNullOrWhiteSpace(vm.EntityAddress.CountryCode) Then lstError.Add("CountryCode|required", "Country is required.")
            ' The comparison is case-sensitive, so only "US" makes state and zip required.
            If vm.EntityAddress.CountryCode = "US" Then
                If String.IsNullOrWhiteSpace(vm.EntityAddress.StateOrProvince) Then lstError.Add("StateOrProvince|required", "State is required.")
                If String.IsNullOrWhiteSpace(vm.EntityAddress.PostalCode) Then lstError.Add("PostalCode|required", "Zip code is required.")
            End If
            Return lstError
        End Function
    End Class
End Namespace
