Imports LanraNix.TaxSoftware.ViewModel.Validation.FormValidation

Namespace ViewModel

    ''' <summary>
    ''' Checks a Form 1099-G before it is saved; the result maps each box in error to its message.
    ''' </summary>
    Public Class _1099GValidator
        Inherits BaseFormValidator

        ''' <summary>
        ''' Collects amount, presence, year and state checks into Errors and returns that
        ''' dictionary.
        ''' </summary>
        Public Function Valid(ByVal vm As IrsForm1099GVM) As Dictionary(Of String, String)
            CheckAmounts(errors, "Box 1 Unemployment compensation", vm.AmtUnemployment, "Box 2 State or local income tax refunds", vm.AmtStateRefunds,
                         "Box 4 Federal income tax withheld", vm.AmtFederalTax, "Box 5 RTAA payments", vm.AmtRTAA, "Box 6 Taxable grants", vm.AmtGrants,
                         "Box 7 Agriculture payments", vm.AmtAgriculture, "Box 9 Market gain", vm.AmtMarketGain,
                         "Box 11 State tax withheld (1)", vm.StateTaxWithheld1, "Box 11 State tax withheld (2)", vm.StateTaxWithheld2)
            ' The state withholding slots are left out of the presence rule.
            CheckAnyAmount(errors, vm.AmtUnemployment, vm.AmtStateRefunds, vm.AmtFederalTax, vm.AmtRTAA, vm.AmtGrants, vm.AmtAgriculture, vm.AmtMarketGain)
            ' Optional; "2017" passes, while "17" or "2117" fails the 19xx/20xx pattern.
            CheckYear(errors, "Box 3", vm.Box2TaxYear)
            ' Each state slot is checked on its own; an empty slot passes.
            CheckStateRow(errors, "State (1)", vm.State1, vm.StateIDNo1)
            CheckStateRow(errors, "State (2)", vm.State2, vm.StateIDNo2)
            Return errors
        End Function

    End Class

End Namespace
