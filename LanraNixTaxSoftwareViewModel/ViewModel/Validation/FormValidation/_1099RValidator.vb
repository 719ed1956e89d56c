Imports LanraNix.TaxSoftware.ViewModel.Validation.FormValidation

Namespace ViewModel

    ''' <summary>
    ''' Checks a Form 1099-R before it is saved; the result maps each box in error to its message.
    ''' </summary>
    Public Class _1099RValidator
        Inherits BaseFormValidator

        ''' <summary>
        ''' Collects amount, distribution-code, taxable-versus-gross, percentage, year and state
        ''' checks into Errors, then returns that dictionary. It has no "at least one amount" rule.
        ''' </summary>
        Public Function Valid(ByVal vm As IrsForm1099RVM) As Dictionary(Of String, String)
            ' Each filled box, including the state and local slots, must be a non-negative amount.
            CheckAmounts(errors, "Box 1 Gross distribution", vm.AmtGrossDistribution, "Box 2a Taxable amount", vm.AmtTaxable, "Box 3 Capital gain", vm.AmtCapitalGain,
                         "Box 4 Federal income tax withheld", vm.AmtFederalTax, "Box 5 Employee contributions", vm.AmtInsurance, "Box 6 Net unrealized appreciation", vm.AmtSecurities,
                         "Box 8 Other", vm.AmtOther, "Box 10 Amount allocable to IRR", vm.AmtToIRR, "Box 9b Total employee contributions", vm.AmtTotalContribution,
                         "Box 12 State tax withheld (1)", vm.StateTaxWithheld1, "Box 12 State tax withheld (2)", vm.StateTaxWithheld2,
                         "Box 14 State distribution (1)", vm.StateDistribution1, "Box 14 State distribution (2)", vm.StateDistribution2,
                         "Box 15 Local tax withheld (1)", vm.LocalTaxWithheld1, "Box 15 Local tax withheld (2)", vm.LocalTaxWithheld2,
                         "Box 17 Local distribution (1)", vm.LocalDistribution1, "Box 17 Local distribution (2)", vm.LocalDistribution2)
            ' Box 7 is required. Once filled, the trimmed text must be one or two characters from
            ' the listed set, matched case-sensitively: "7" and "G4" pass, while "0", "I" or "g"
            ' fail.
            If IsBlank(vm.DistributionCode) Then
                errors("Box 7") = "Box 7 Distribution code is required."
            ElseIf Not System.Text.RegularExpressions.Regex.IsMatch(vm.DistributionCode.Trim(), "^[1-9A-HJ-NP-UW]{1,2}$") Then
                errors("Box 7") = "Box 7 Distribution code must be one or two of the codes 1-9, A-H, J-N, P-U and W."
            End If
            ' Applied only when both are numeric. Gross 1000 with taxable 1200 adds the message,
            ' and a blank box 2a skips it.
            If IsNumeric(vm.AmtGrossDistribution) AndAlso IsNumeric(vm.AmtTaxable) AndAlso CDec(vm.AmtTaxable) > CDec(vm.AmtGrossDistribution) Then
                errors("Box 2a") = "Box 2a Taxable amount cannot be more than box 1 Gross distribution."
            End If
            ' Both percentages write to the single "Percent" key, so at most one message appears.
            ' The range is inclusive: "100" passes, while "100.5" or "-1" fails.
            For Each pct In {vm.PercentOther, vm.YourPercentage}
                If Not IsBlank(pct) AndAlso (Not IsNumeric(pct) OrElse CDec(pct) < 0 OrElse CDec(pct) > 100) Then errors("Percent") = "A percentage (boxes 8 and 9a) must be a number from 0 to 100."
            Next
            ' Optional year matching 19xx or 20xx.
            CheckYear(errors, "Box 11 1st year of desig. Roth contrib.", vm.FirstYearOfRoth)
            ' Each state slot is checked on its own; an empty slot passes.
            CheckStateRow(errors, "State (1)", vm.State1, vm.StateIdNo1)
            CheckStateRow(errors, "State (2)", vm.State2, vm.StateIdNo2)
            Return errors
        End Function

    End Class

End Namespace
