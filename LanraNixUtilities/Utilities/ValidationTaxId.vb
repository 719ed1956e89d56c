Namespace Utilities

    Public Class ValidationTaxId

        Public Shared Function isValidTaxId(ByVal taxId As String, ByVal isSsn As Boolean) As Boolean
            ' Digits are kept and everything else is dropped, with Nothing counting as empty, so
            ' "123-45-6789" and "123456789" are checked alike.
            Dim digits As String = New String(If(taxId, String.Empty).Where(AddressOf Char.IsDigit).ToArray())
            If digits.Length <> 9 Then Return False
            ' Other tax IDs (isSsn False) pass on the nine-digit count alone.
            If Not isSsn Then Return True
            Dim area As Integer = CInt(digits.Substring(0, 3))
            If area = 0 OrElse area = 666 OrElse area >= 900 Then Return False
            If digits.Substring(3, 2) = "00" OrElse digits.Substring(5) = "0000" Then Return False
            If digits = "123456789" OrElse digits = "219099999" OrElse digits = "078051120" Then Return False
            ' A single digit repeated nine times, such as 111111111, fails.
            If digits.Distinct().Count() = 1 Then Return False
            Return True
        End Function

    End Class

End Namespace
