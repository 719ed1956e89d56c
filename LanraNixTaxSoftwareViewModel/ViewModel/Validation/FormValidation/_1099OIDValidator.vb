Namespace ViewModel.Validation.FormValidation

    ''' <summary>
    ''' Checks a Form 1099-OID before it is saved; the result maps each box in error to its message.
    ''' </summary>
    Public Class _1099OIDValidator
        Inherits BaseFormValidator

        ''' <summary>
        ''' Collects amount, presence and state checks into Errors and returns that dictionary.
        ''' </summary>
        Public Function Valid(ByVal vm As IrsForm1099oidVM) As Dictionary(Of String, String)
            ' Each filled box, including both state withholding slots, must be a non-negative
            ' amount.
            CheckAmounts(errors, "Box 1 Original issue discount", vm.AmtOriginalIssue, "Box 2 Other periodic interest", vm.AmtPeriodicInterest,
                         "Box 3 Early withdrawal penalty", vm.AmtPenalty, "Box 4 Federal income tax withheld", vm.AmtFederalTax, "Box 5 Market discount", vm.AmtMaketDiscount,
                         "Box 6 Acquisition premium", vm.AmtAcquisition, "Box 8 Original issue discount on U.S. Treasury obligations", vm.AmtUsTreasury,
                         "Box 9 Investment expenses", vm.AmtExpenses, "Box 10 Bond premium", vm.AmtBondPremium, "Box 11 Tax-exempt OID", vm.AmtExemptOID,
                         "Box 14 State tax withheld (1)", vm.StateTaxWithheld1, "Box 14 State tax withheld (2)", vm.StateTaxWithheld2)
            ' Every federal box counts; the two state withholding slots do not, so filling only
            ' them adds "Amounts".
            CheckAnyAmount(errors, vm.AmtOriginalIssue, vm.AmtPeriodicInterest, vm.AmtPenalty, vm.AmtFederalTax, vm.AmtMaketDiscount, vm.AmtAcquisition, vm.AmtUsTreasury, vm.AmtExpenses, vm.AmtBondPremium, vm.AmtExemptOID)
            ' Each state slot is checked on its own; an empty slot passes.
            CheckStateRow(errors, "State (1)", vm.State1, vm.StateIDNo1)
            CheckStateRow(errors, "State (2)", vm.State2, vm.StateIDNo2)
            Return errors
        End Function

    End Class

End Namespace
