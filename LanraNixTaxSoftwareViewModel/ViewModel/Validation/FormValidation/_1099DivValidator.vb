Namespace ViewModel.Validation.FormValidation

    ''' <summary>
    ''' Checks a Form 1099-DIV before it is saved; the result maps each box in error to its message.
    ''' </summary>
    Public Class _1099DivValidator
        Inherits BaseFormValidator

        ''' <summary>
        ''' Collects amount, presence, dividend-ratio and state checks into Errors and returns that
        ''' dictionary.
        ''' </summary>
        Public Function Valid(ByVal vm As IrsForm1099divVM) As Dictionary(Of String, String)
            ' Each filled box, including both state withholding slots, must be a non-negative
            ' amount.
            CheckAmounts(errors, "Box 1a Total ordinary dividends", vm.TotalDividends, "Box 1b Qualified dividends", vm.QualifiedDividends,
                         "Box 2a Total capital gain distr.", vm.TotalCapital, "Box 2b Unrecap. Sec. 1250 gain", vm.Sec1250Gain, "Box 2c Section 1202 gain", vm.Sec1202Gain,
                         "Box 2d Collectibles (28%) gain", vm.Collectibles, "Box 3 Nondividend distributions", vm.NonDividend, "Box 4 Federal income tax withheld", vm.FederalTax,
                         "Box 5 Investment expenses", vm.Expenses, "Box 6 Foreign tax paid", vm.ForeignTax, "Box 8 Cash liquidation distributions", vm.CashLiquidation,
                         "Box 9 Noncash liquidation distributions", vm.NonCashLiquidation, "Box 10 Exempt-interest dividends", vm.ExemptInterest,
                         "Box 11 Specified private activity bond interest dividends", vm.BondInterest, "Box 14 State tax withheld (1)", vm.StateTaxWithheld1, "Box 14 State tax withheld (2)", vm.StateTaxWithheld2)
            ' Boxes 2b, 2c, 2d and the state withholding are not in this list, so they alone do
            ' not satisfy the "at least one amount" rule.
            CheckAnyAmount(errors, vm.TotalDividends, vm.QualifiedDividends, vm.TotalCapital, vm.NonDividend, vm.FederalTax, vm.Expenses, vm.ForeignTax, vm.CashLiquidation, vm.NonCashLiquidation, vm.ExemptInterest, vm.BondInterest)
            ' Applied only when both boxes are numeric. Box 1a 100 with box 1b 150 adds the
            ' message, and equal values pass.
            If IsNumeric(vm.TotalDividends) AndAlso IsNumeric(vm.QualifiedDividends) AndAlso CDec(vm.QualifiedDividends) > CDec(vm.TotalDividends) Then
                ' "Box 1b" is its own key, so this message and a CheckAmounts message for the same
                ' box can both appear.
                errors("Box 1b") = "Box 1b Qualified dividends cannot be more than box 1a Total ordinary dividends."
            End If
            ' Each state slot is checked on its own; an empty slot passes.
            CheckStateRow(errors, "State (1)", vm.State1, vm.StateIDNo1)
            CheckStateRow(errors, "State (2)", vm.State2, vm.StateIDNo2)
            Return errors
        End Function

    End Class

End Namespace
