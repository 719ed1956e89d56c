Imports System.Text.RegularExpressions

Namespace ViewModel
    ''' <summary>
    ''' Every entry converts to its column's type; the provider's EIN and the Part IV EINs are
    ''' nine digits (a dash after the second allowed).
    ''' </summary>
    Public Class _1094CValidator
        Inherits IrsFilerFormValidator

        Public Overloads Function Valid(ByVal vm As IrsForm1094CVM) As Dictionary(Of String, String)
            vm.CopyListsToValues()
            MyBase.Valid(vm)
            Dim eins = New List(Of String) From {Convert.ToString(If(vm.Values.ContainsKey("ProviderEin"), vm.Values("ProviderEin"), String.Empty))}
            eins.AddRange(vm.ALEEINList)
            For Each ein In eins.Where(Function(e) Not String.IsNullOrEmpty(e))
                If Not Regex.IsMatch(ein, "^\d{2}-?\d{7}$") Then AddError("EIN", "EIN " & ein & " is invalid; enter 9 digits (12-3456789).")
            Next
            Return Errors
        End Function

    End Class
End Namespace
