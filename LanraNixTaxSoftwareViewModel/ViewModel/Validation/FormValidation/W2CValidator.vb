Namespace ViewModel.Validation.FormValidation

    ''' <summary>
    ''' Checks a Form W-2c before it is saved: the year corrected, and every amount box.
    ''' </summary>
    Public Class W2CValidator
        Inherits BaseFormValidator

        Public Function Valid(ByVal vm As IrsFormW2CVM) As Dictionary(Of String, String)
            Dim year As Object = Nothing
            vm.Values.TryGetValue("YearCorrected", year)
            If IsBlank(CStr(year)) Then errors("Box c Tax year corrected") = "Box c Tax year/Form corrected is required."
            CheckYear(errors, "Box c Tax year corrected", CStr(year))
            For Each p In GetType(IrsFormDataW2c).GetProperties().Where(Function(x) x.PropertyType Is GetType(Decimal?) AndAlso vm.Values.ContainsKey(x.Name))
                CheckAmounts(errors, p.Name, CStr(vm.Values(p.Name)))
            Next
            Return errors
        End Function

    End Class

End Namespace
