Imports System.Text.RegularExpressions

Namespace ViewModel
    Public Class _1096Validator
        Inherits Validation.FormValidation.BaseFormValidator

        ''' <summary>
        ''' Every check runs on its own, so all failures are collected. Each key is the name of the
        ''' property checked. Federal and TotalAmout are optional, but when given they must parse
        ''' once commas are removed.
        ''' </summary>
        Public Function ValidForm(ByVal vm As IrsForm1096VM) As Dictionary(Of String, String)
            Dim value As Decimal
            If String.IsNullOrEmpty(vm.FormType) Then AddError("FormType", "Please select a form type first.")
            If Not String.IsNullOrEmpty(vm.Federal) AndAlso Not Decimal.TryParse(vm.Federal.Replace(",", String.Empty), value) Then AddError("Federal", "Federal income tax withheld is not a valid amount.")
            If Not String.IsNullOrEmpty(vm.TotalAmout) AndAlso Not Decimal.TryParse(vm.TotalAmout.Replace(",", String.Empty), value) Then AddError("TotalAmout", "Total amount reported is not a valid amount.")
            If Not String.IsNullOrEmpty(vm.ContactEmail) AndAlso Not Regex.IsMatch(vm.ContactEmail, "^[^@\s]+@[^@\s]+\.[^@\s]+$") Then AddError("ContactEmail", "Email address is invalid.")
            Return Errors
        End Function

    End Class
End Namespace
