Imports LanraNix.TaxSoftware.ViewModel.Validation.FormValidation

Namespace ViewModel

    ''' <summary>
    ''' Checks a Form 1099-B before it is saved; the result maps each box in error to its message.
    ''' </summary>
    Public Class _1099BValidator
        Inherits BaseFormValidator

        ''' <summary>
        ''' Collects amount, date, date-order and state checks into Errors and returns that
        ''' dictionary.
        ''' </summary>
        Public Function Valid(ByVal vm As IrsForm1099BVM) As Dictionary(Of String, String)
            ' Each filled box, including both state withholding slots, must be a non-negative
            ' amount.
            CheckAmounts(errors, "Box 1d Proceeds", vm.AmtProceeds, "Box 1e Cost or other basis", vm.AmtCost, "Box 1f Accrued market discount", vm.AmtMarketDiscount,
                         "Box 1g Wash sale loss disallowed", vm.AmtWashSales, "Box 4 Federal income tax withheld", vm.AmtFederalTax,
                         "Box 8 Profit or loss on closed contracts", vm.AmtCurrentClosedContract, "Box 9 Unrealized profit on open contracts 12/31 prior year", vm.AmtPriorOpenContract,
                         "Box 10 Unrealized profit on open contracts 12/31", vm.AmtCurrentOpenContract, "Box 11 Aggregate profit or loss", vm.AmtAggregateProfit,
                         "Box 13 Bartering", vm.AmtBartering, "Box 14 State tax withheld (1)", vm.StateTaxWithheld1, "Box 14 State tax withheld (2)", vm.StateTaxWithheld2)
            ' Boxes 1f, 1g and the state withholding are left out, so filling only those still
            ' adds the "Amounts" message.
            CheckAnyAmount(errors, vm.AmtProceeds, vm.AmtCost, vm.AmtFederalTax, vm.AmtCurrentClosedContract, vm.AmtPriorOpenContract, vm.AmtCurrentOpenContract, vm.AmtAggregateProfit, vm.AmtBartering)
            ' Both dates are optional and checked only when filled.
            CheckDate(errors, "Box 1b Date acquired", vm.DateAcquired)
            CheckDate(errors, "Box 1c Date sold or disposed", vm.DateSold)
            ' Compared only when both parse, so a blank or bad date skips it. Acquired 03/01/2017
            ' and sold 01/15/2017 adds the "Box 1b" message.
            If IsDate(vm.DateAcquired) AndAlso IsDate(vm.DateSold) AndAlso CDate(vm.DateAcquired) > CDate(vm.DateSold) Then
                errors("Box 1b") = "Box 1b Date acquired cannot be after box 1c Date sold or disposed."
            End If
            ' Two independent state slots; an empty slot passes.
            CheckStateRow(errors, "State (1)", vm.State1, vm.StateIdNo1)
            CheckStateRow(errors, "State (2)", vm.State2, vm.StateIdNo2)
            Return errors
        End Function

    End Class

End Namespace
