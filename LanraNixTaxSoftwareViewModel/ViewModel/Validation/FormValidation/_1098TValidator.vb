Imports LanraNix.TaxSoftware.ViewModel.Validation.FormValidation

Namespace ViewModel

    ''' <summary>
    ''' Checks a Form 1098-T before it is saved; the result maps each box in error to its message.
    ''' </summary>
    Public Class _1098TValidator
        Inherits BaseFormValidator

        Public Function Valid(ByVal vm As IrsForm1098TVM) As Dictionary(Of String, String)
            CheckAmounts(errors, "Box 1 Payments received", vm.AmtQualifiledReceived, "Box 2 Amounts billed", vm.AmtAmountsBilled,
                         "Box 4 Adjustments made for a prior year", vm.AmtAdjustmentsYear, "Box 5 Scholarships or grants", vm.AmtScholarships,
                         "Box 6 Adjustments to scholarships", vm.AmtAdjustCsholarships, "Box 10 Insurance refund", vm.AmtInsrefund)
            CheckAnyAmount(errors, vm.AmtQualifiledReceived, vm.AmtAmountsBilled, vm.AmtAdjustmentsYear, vm.AmtScholarships, vm.AmtAdjustCsholarships, vm.AmtInsrefund)
            Return errors
        End Function

    End Class

End Namespace
