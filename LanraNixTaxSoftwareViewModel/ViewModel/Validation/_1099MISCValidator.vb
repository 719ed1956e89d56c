Namespace ViewModel.Validation.FormValidation
    ''' <summary>
    ''' Checks a 1099-MISC before it is saved: every amount a number of 0 or more, at least one
    ''' payment, states as two-letter codes.
    ''' </summary>
    Public Class _1099MISCValidator
        Inherits BaseFormValidator

        Public Function Valid(vm As IrsForm1099miscVM) As Dictionary(Of String, String)
            ' These are the boxes that count toward the required payment total. Boxes 4, 16 and 18
            ' go in others below, where they are checked for format but never summed.
            Dim payments As New Dictionary(Of String, Object) From {
                {"1 Rents", vm.Rents}, {"2 Royalties", vm.Royalties}, {"3 Other income", vm.OtherIncome},
                {"5 Fishing boat proceeds", vm.FishingBoatProceeds}, {"6 Medical and health care payments", vm.PmtMedicalAndHealthCare},
                {"7 Nonemployee compensation", vm.NonEmployeeCompensation}, {"8 Substitute payments", vm.PmtSubstituteInLieuOfDivOrInt},
                {"10 Crop insurance proceeds", vm.CropInsuranceProceeds}, {"13 Excess golden parachute payments", vm.PmtExcessGoldenParachute},
                {"14 Gross proceeds paid to an attorney", vm.PmtGrossProceedsToAttorney},
                {"15a Section 409A deferrals", vm.Section409ADeferrals}, {"15b Section 409A income", vm.Section409AIncome}}
            Dim others As New Dictionary(Of String, Object) From {
                {"4 Federal income tax withheld", vm.FederalTaxWithheld},
                {"16 State tax withheld (1)", vm.StateTaxWithheld1}, {"16 State tax withheld (2)", vm.StateTaxWithheld2},
                {"18 State income (1)", vm.StateIncome1}, {"18 State income (2)", vm.StateIncome2}}
            ' Example: Rents "1,200.50" and box 4 "300" give a total of 1200.50, because box 4 is
            ' not in payments.
            Dim total As Decimal = 0
            For Each box In payments.Concat(others)
                Dim value As Decimal
                ' A value of Nothing becomes "", so an unset box is skipped just like a blank one.
                Dim text = If(box.Value, "").ToString()
                If IsBlank(text) Then Continue For
                ' Commas are stripped first, so "1,200.50" parses. A value that is negative or
                ' does not parse gets an error and is left out of the total.
                If Not Decimal.TryParse(text.Replace(",", ""), value) OrElse value < 0 Then
                    AddError("Box " & box.Key & "|amount", "Box " & box.Key & ": enter a dollar amount of 0 or more.")
                ElseIf payments.ContainsKey(box.Key) Then
                    total += value
                End If
            Next
            ' The required-payment error is added only when no other error exists. So a bad amount
            ' that was kept out of the total does not also produce "enter at least one payment".
            If Errors.Count = 0 AndAlso total = 0 Then AddError("Amounts|required", "Enter at least one payment (boxes 1-3, 5-8, 10, 13-15).")
            For Each state In {vm.StateCode1, vm.StateCode2}
                ' The state is trimmed before the match, so " ny " passes. Letters of either case
                ' are accepted.
                If Not IsBlank(state) AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(state.Trim(), "^[A-Za-z]{2}$") Then
                    AddError("Box 17|state", "Box 17: give the state by its two-letter code, e.g. NY.")
                End If
            Next
            Return Errors
        End Function
    End Class
End Namespace
