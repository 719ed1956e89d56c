Imports LanraNix.TaxSoftware.ViewModel.Validation.FormValidation

Namespace ViewModel

    ''' <summary>
    ''' Checks a Form 1098 before it is saved; the result maps each box in error to its message.
    ''' </summary>
    Public Class _1098Validator
        Inherits BaseFormValidator

        ''' <summary>
        ''' Collects amount, presence, date and property-count checks into Errors and returns that
        ''' dictionary.
        ''' </summary>
        Public Function Valid(ByVal vm As IrsForm1098VM) As Dictionary(Of String, String)
            CheckAmounts(errors, "Box 1 Mortgage interest", vm.Mortage, "Box 2 Outstanding mortgage principal", vm.OutStandingMor,
                         "Box 4 Refund of overpaid interest", vm.RefundOverpaid, "Box 5 Mortgage insurance premiums", vm.MortgageIns,
                         "Box 6 Points paid", vm.PointPaid)
            ' Passes when any of the five boxes holds nonzero or non-numeric text; all blank or
            ' "0" adds "Amounts".
            CheckAnyAmount(errors, vm.Mortage, vm.OutStandingMor, vm.RefundOverpaid, vm.MortgageIns, vm.PointPaid)
            ' Optional date, checked only when filled.
            CheckDate(errors, "Box 3 Mortgage origination date", vm.Origination)
            ' Only non-numeric text is flagged, under the key "Box 9".
            If Not IsBlank(vm.MortgagedNum) AndAlso Not IsNumeric(vm.MortgagedNum) Then errors("Box 9") = "Box 9 Number of properties must be a whole number."
            Return errors
        End Function

    End Class

End Namespace
