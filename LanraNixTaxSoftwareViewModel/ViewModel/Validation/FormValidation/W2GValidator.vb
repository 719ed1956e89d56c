Imports LanraNix.TaxSoftware.ViewModel.Validation.FormValidation

Namespace ViewModel

    ''' <summary>
    ''' Checks a Form W-2G before it is saved; the result maps each box in error to its message.
    ''' </summary>
    Public Class W2GValidator
        Inherits BaseFormValidator

        ''' <summary>
        ''' Checks run in order into the shared Errors dictionary. A later write to the same key
        ''' replaces the earlier message, and the dictionary itself is returned.
        ''' </summary>
        Public Function Valid(ByVal vm As IrsFormW2GVM) As Dictionary(Of String, String)
            ' Labels alternate with values. Blank boxes are skipped here, so only filled boxes can
            ' get a format or negative-amount message.
            CheckAmounts(errors, "Box 1 Reportable winnings", vm.AmtReportWinnings, "Box 4 Federal income tax withheld", vm.AmtFederalTax,
                         "Box 7 Winnings from identical wagers", vm.AmtWagerWinnings, "Box 14 State winnings", vm.StateWinnings,
                         "Box 15 State income tax withheld", vm.StateTaxWithheld, "Box 16 Local winnings", vm.LocalWinnings, "Box 17 Local income tax withheld", vm.LocalTaxWithheld)
            ' Blank or whitespace-only box 1 gets its own "Box 1" key, separate from the
            ' CheckAmounts label.
            If IsBlank(vm.AmtReportWinnings) Then errors("Box 1") = "Box 1 Reportable winnings is required."
            ' Optional: checked only when filled.
            CheckDate(errors, "Box 2 Date won", vm.DateWon)
            CheckStateRow(errors, "Box 13 State", vm.StateName, vm.StateId)
            Return errors
        End Function

    End Class

End Namespace
