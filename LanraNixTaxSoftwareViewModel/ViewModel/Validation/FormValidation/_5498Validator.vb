Namespace ViewModel.Validation.FormValidation

    ''' <summary>
    ''' Checks a Form 5498 before it is saved; the result maps each box in error to its message.
    ''' </summary>
    Public Class _5498Validator
        Inherits BaseFormValidator

        ''' <summary>
        ''' The errors dictionary is inherited from BaseFormValidator. The check calls below fill
        ''' it, and it is returned as the result.
        ''' </summary>
        Public Function Valid(ByVal vm As IrsForm5498VM) As Dictionary(Of String, String)
            ' Labels and values alternate in pairs, so each label names the amount right after it.
            ' A new box needs its label and value added here, and its value added to the
            ' CheckAnyAmount list below.
            CheckAmounts(errors, "Box 1 IRA contributions", vm.AmtIraContributions, "Box 2 Rollover contributions", vm.AmtRollover,
                         "Box 3 Roth IRA conversion amount", vm.AmtRothIraConversion, "Box 4 Recharacterized contributions", vm.AmtRecharacterized,
                         "Box 5 Fair market value of account", vm.AmtFairMarket, "Box 6 Life insurance cost", vm.AmtLifeInsurance, "Box 8 SEP contributions", vm.AmtSEP,
                         "Box 9 SIMPLE contributions", vm.AmtSIMPLE, "Box 10 Roth IRA contributions", vm.AmtRothIRA, "Box 12b RMD amount", vm.AmtRMD,
                         "Box 13a Postponed contribution", vm.AmtPostponed, "Box 14a Repayments", vm.AmtRepayments, "Box 15a FMV of certain specified assets", vm.AmtAssetFairMarket)
            ' Gets the same thirteen amounts as the pairs above, in the same order, but without
            ' labels.
            CheckAnyAmount(errors, vm.AmtIraContributions, vm.AmtRollover, vm.AmtRothIraConversion, vm.AmtRecharacterized, vm.AmtFairMarket, vm.AmtLifeInsurance, vm.AmtSEP, vm.AmtSIMPLE, vm.AmtRothIRA, vm.AmtRMD, vm.AmtPostponed, vm.AmtRepayments, vm.AmtAssetFairMarket)
            CheckDate(errors, "Box 12a RMD date", vm.DateRMD)
            CheckYear(errors, "Box 13b Year", vm.YearPostponed)
            ' Only a postponed amount with a blank year adds this error; when Box 13a is blank the
            ' year is never required. The indexer assignment replaces any message already stored
            ' under "Box 13b".
            If Not IsBlank(vm.AmtPostponed) AndAlso IsBlank(vm.YearPostponed) Then errors("Box 13b") = "Box 13b: enter the year of the postponed contribution."
            Return errors
        End Function

    End Class

End Namespace
