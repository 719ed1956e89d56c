Namespace ViewModel.Validation.FormValidation

    ''' <summary>
    ''' Checks a Form 1099-LTC before it is saved; the result maps each box in error to its message.
    ''' </summary>
    Public Class _1099LTCValidator
        Inherits BaseFormValidator

        ''' <summary>
        ''' Collects amount, presence, checkbox, date and insured-name checks into Errors and
        ''' returns that dictionary.
        ''' </summary>
        Public Function Valid(ByVal vm As IrsForm1099LtcVM) As Dictionary(Of String, String)
            CheckAmounts(errors, "Box 1 Gross long-term care benefits paid", vm.AmtGrossBenefits, "Box 2 Accelerated death benefits paid", vm.AmtDeathBenefits)
            ' Passes when either benefits box is nonzero; both blank or zero adds "Amounts".
            CheckAnyAmount(errors, vm.AmtGrossBenefits, vm.AmtDeathBenefits)
            ' These checkbox pairs are exclusive; checking neither box passes.
            If vm.IsPerDiem AndAlso vm.IsReimbursed Then errors("Box 3") = "Box 3: check either Per diem or Reimbursed amount, not both."
            If vm.IsChronically AndAlso vm.IsTerminally Then errors("Box 5") = "Box 5: check either Chronically ill or Terminally ill, not both."
            ' Optional, checked only when filled.
            CheckDate(errors, "Box 5 Date certified", vm.DateCertified)
            ' An insured tax id requires a name, but a name alone needs no id.
            If Not IsBlank(vm.InsuredTaxId) AndAlso IsBlank(vm.InsuredName1) Then errors("Insured's name") = "Please enter the insured's name for the insured's SSN."
            Return errors
        End Function

    End Class

End Namespace
