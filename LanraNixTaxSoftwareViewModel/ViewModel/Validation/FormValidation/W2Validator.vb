Namespace ViewModel.Validation.FormValidation

    ''' <summary>
    ''' Checks a Form W-2 before it is saved; the result maps each box in error to its message.
    ''' </summary>
    Public Class W2Validator
        Inherits BaseFormValidator

        ''' <summary>
        ''' Gathers the amount checks, the rule that at least one amount is entered, box 12 code and
        ''' amount pairing, and two state rows into Errors, then returns that dictionary.
        ''' </summary>
        Public Function Valid(ByVal vm As IrsFormW2VM) As Dictionary(Of String, String)
            ' Every box, including both state and local slots, must be a non-negative amount when
            ' filled.
            CheckAmounts(errors, "Box 1 Wages, tips, other compensation", vm.Wages, "Box 2 Federal income tax withheld", vm.FedIncomeTWH,
                         "Box 3 Social security wages", vm.SSWages, "Box 4 Social security tax withheld", vm.SSTWH, "Box 5 Medicare wages and tips", vm.MedicareWagesTips,
                         "Box 6 Medicare tax withheld", vm.MedicareTWH, "Box 7 Social security tips", vm.SSTips, "Box 8 Allocated tips", vm.AllocatedTips,
                         "Box 10 Dependent care benefits", vm.DependentCareBenefits, "Box 11 Nonqualified plans", vm.NonqualifiedPlans,
                         "Box 12a", vm.AmtA, "Box 12b", vm.AmtB, "Box 12c", vm.AmtC, "Box 12d", vm.AmtD,
                         "Box 16 State wages (1)", vm.StateWages1, "Box 16 State wages (2)", vm.StateWages2, "Box 17 State income tax (1)", vm.StateIncome1,
                         "Box 17 State income tax (2)", vm.StateIncome2, "Box 18 Local wages (1)", vm.LocalWages1, "Box 18 Local wages (2)", vm.LocalWages2,
                         "Box 19 Local income tax (1)", vm.LocalIncome1, "Box 19 Local income tax (2)", vm.LocalIncome2)
            ' Only boxes 1 through 12 count toward "at least one amount". With nothing but State
            ' wages (1) filled, the "Amounts" message is still added.
            CheckAnyAmount(errors, vm.Wages, vm.FedIncomeTWH, vm.SSWages, vm.SSTWH, vm.MedicareWagesTips, vm.MedicareTWH, vm.SSTips, vm.AllocatedTips, vm.DependentCareBenefits, vm.NonqualifiedPlans, vm.AmtA, vm.AmtB, vm.AmtC, vm.AmtD)
            ' Arrays kept in the same order, so index i pairs code and amount of one box 12 line.
            Dim codes = {vm.CodeA, vm.CodeB, vm.CodeC, vm.CodeD}
            Dim amounts = {vm.AmtA, vm.AmtB, vm.AmtC, vm.AmtD}
            For i As Integer = 0 To 3
                ' Indexing the string gives the letter: i = 2 yields "Box 12c", the same key
                ' CheckAmounts uses.
                Dim box As String = "Box 12" & "abcd"(i)
                ' Comparing the two Booleans flags a half-filled line: code "D" with a blank
                ' amount fails, and both blank passes. The message replaces any amount message
                ' under the same key.
                If IsBlank(codes(i)) <> IsBlank(amounts(i)) Then errors(box) = box & ": enter both a code and an amount, or neither."
            Next
            ' Each state slot is checked on its own; an empty slot passes.
            CheckStateRow(errors, "State (1)", vm.StateCode1, vm.StateId1)
            CheckStateRow(errors, "State (2)", vm.StateCode2, vm.StateId2)
            Return errors
        End Function

    End Class

End Namespace
