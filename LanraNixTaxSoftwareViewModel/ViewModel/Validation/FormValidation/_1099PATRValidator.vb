Namespace ViewModel.Validation.FormValidation

    ''' <summary>
    ''' Checks a Form 1099-PATR before it is saved; the result maps each box in error to its message.
    ''' </summary>
    Public Class _1099PATRValidator
        Inherits BaseFormValidator

        ''' <summary>
        ''' Collects amount and presence checks and the box 10 description rule into Errors, then
        ''' returns that dictionary.
        ''' </summary>
        Public Function Valid(ByVal vm As IrsForm1099PATRVM) As Dictionary(Of String, String)
            ' Each of the ten boxes must be a non-negative amount when filled.
            CheckAmounts(errors, "Box 1 Patronage dividends", vm.AmtPatronage, "Box 2 Nonpatronage distributions", vm.AmtNonPatronage,
                         "Box 3 Per-unit retain allocations", vm.AmtPerUnit, "Box 4 Federal income tax withheld", vm.AmtFederalTax,
                         "Box 5 Redemption of nonqualified notices", vm.AmtRedemption, "Box 6 Domestic production activities deduction", vm.AmtDomestic,
                         "Box 7 Investment credit", vm.AmtInvestment, "Box 8 Work opportunity credit", vm.AmtWorkCredit,
                         "Box 9 Patron's AMT adjustment", vm.AmtAdjustment, "Box 10 Other credits", vm.AmtOtherCredits)
            ' The list covers all ten amount boxes; all blank or zero adds "Amounts".
            CheckAnyAmount(errors, vm.AmtPatronage, vm.AmtNonPatronage, vm.AmtPerUnit, vm.AmtFederalTax, vm.AmtRedemption, vm.AmtDomestic, vm.AmtInvestment, vm.AmtWorkCredit, vm.AmtAdjustment, vm.AmtOtherCredits)
            ' Any text in the box 10 amount, even "0", requires the description. Its "Box 10" key
            ' sits beside any amount message.
            If Not IsBlank(vm.AmtOtherCredits) AndAlso IsBlank(vm.OtherCredits) Then errors("Box 10") = "Box 10: please name the other credits."
            Return errors
        End Function

    End Class

End Namespace
