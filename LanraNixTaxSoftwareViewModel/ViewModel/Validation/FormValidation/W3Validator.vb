Namespace ViewModel.Validation.FormValidation

    ''' <summary>
    ''' Checks a Form W-3 before it is saved; the result maps each box in error to its message.
    ''' </summary>
    Public Class W3Validator
        Inherits BaseFormValidator

        Public Function Valid(ByVal vm As IrsFormW3VM) As Dictionary(Of String, String)
            CheckAmounts(errors, "Box 13 Third-party sick pay", vm.ThirdPartySickPay, "Box 14 Income tax withheld by payer of third-party sick pay", vm.IncomeBySickPay)
            If IsBlank(vm.KindOfPayer) Then errors("Box b Kind of Payer") = "Please check one Kind of Payer in box b."
            If IsBlank(vm.KindOfEmployer) Then errors("Box b Kind of Employer") = "Please check one Kind of Employer in box b."
            If Not IsBlank(vm.Email) AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(vm.Email.Trim(), "^[^@\s]+@[^@\s]+\.[^@\s]+$") Then
                errors("E-mail address") = "Please enter a valid e-mail address."
            End If
            Return errors
        End Function

    End Class

End Namespace
