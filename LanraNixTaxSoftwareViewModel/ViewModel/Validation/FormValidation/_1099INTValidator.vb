Namespace ViewModel.Validation.FormValidation

    ''' <summary>
    ''' Checks a Form 1099-INT before it is saved; the result maps each box in error to its message.
    ''' </summary>
    Public Class _1099INTValidator
        Inherits BaseFormValidator

        ''' <summary>
        ''' Collects amount, presence, routing-number and state checks into Errors and returns that
        ''' dictionary.
        ''' </summary>
        Public Function Valid(ByVal vm As IrsForm1099intVM) As Dictionary(Of String, String)
            ' Each filled box, including both state withholding slots, must be a non-negative
            ' amount.
            CheckAmounts(errors, "Box 1 Interest income", vm.InterestIncome, "Box 2 Early withdrawal penalty", vm.EarlyWithdrawal,
                         "Box 3 Interest on U.S. Savings Bonds and Treas. obligations", vm.USSavingsAndTreas, "Box 4 Federal income tax withheld", vm.FederalIncome,
                         "Box 5 Investment expenses", vm.Investment, "Box 6 Foreign tax paid", vm.ForeignTax, "Box 8 Tax-exempt interest", vm.TaxExempt,
                         "Box 9 Specified private activity bond interest", vm.SpecifiedPrivate, "Box 10 Market discount", vm.MarketDiscount,
                         "Box 11 Bond premium", vm.BondPremium, "Box 12 Bond premium on Treasury obligations", vm.BondPremiumOnTreasury,
                         "Box 13 Bond premium on tax-exempt bond", vm.BondPremiumOnTaxExempt, "Box 17 State tax withheld (1)", vm.StateTaxWithheld1, "Box 17 State tax withheld (2)", vm.StateTaxWithheld2)
            ' Every federal amount box counts toward the presence rule; the state withholding
            ' slots do not.
            CheckAnyAmount(errors, vm.InterestIncome, vm.EarlyWithdrawal, vm.USSavingsAndTreas, vm.FederalIncome, vm.Investment, vm.ForeignTax, vm.TaxExempt, vm.SpecifiedPrivate, vm.MarketDiscount, vm.BondPremium, vm.BondPremiumOnTreasury, vm.BondPremiumOnTaxExempt)
            ' Checked only when filled. After trimming it must be exactly nine digits: "123456789"
            ' passes, while "12345678" or "1234-56789" fails.
            If Not IsBlank(vm.PayerRTN) AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(vm.PayerRTN.Trim(), "^\d{9}$") Then
                errors("Payer's RTN") = "Payer's RTN must have nine digits."
            End If
            ' Each state slot is checked on its own; an empty slot passes.
            CheckStateRow(errors, "State (1)", vm.State1, vm.StateIDNo1)
            CheckStateRow(errors, "State (2)", vm.State2, vm.StateIDNo2)
            Return errors
        End Function

    End Class

End Namespace
