Namespace Utilities

    Public Class StringUtil

        Public Shared Property RetVar As Object

        ''' <summary>
        ''' The length must be 0 or more. Text that is Nothing gives "", and text no longer than
        ''' length is returned whole.
        ''' </summary>
        Public Shared Function GetLeft(ByVal text As String, ByVal length As Integer) As String
            If text Is Nothing Then Return String.Empty
            Return If(text.Length <= length, text, text.Substring(0, length))
        End Function

        ''' <summary>
        ''' Example: GetRight("123456789", 4) gives "6789".
        ''' </summary>
        Public Shared Function GetRight(ByVal text As String, ByVal length As Integer) As String
            If text Is Nothing Then Return String.Empty
            Return If(text.Length <= length, text, text.Substring(text.Length - length))
        End Function

        ''' <summary>
        ''' Non-digits are dropped before counting. So "123 45 6789" gives "123-45-6789" as an SSN
        ''' and "12-3456789" otherwise; any count other than nine returns the input unchanged.
        ''' </summary>
        Public Shared Function GetFormattedTaxId(ByVal taxId As String, ByVal isSsn As Boolean) As String
            If taxId Is Nothing Then Return String.Empty
            Dim digits As String = New String(taxId.Where(AddressOf Char.IsDigit).ToArray())
            If digits.Length <> 9 Then Return taxId
            Return If(isSsn, digits.Substring(0, 3) & "-" & digits.Substring(3, 2) & "-" & digits.Substring(5),
                      digits.Substring(0, 2) & "-" & digits.Substring(2))
        End Function

        ''' <summary>
        ''' Only commas are removed, and Nothing gives "". For example, "1,234.50" becomes
        ''' "1234.50".
        ''' </summary>
        Public Shared Function TrimComma(ByVal text As String) As String
            Return If(text, String.Empty).Replace(",", "")
        End Function

        ''' <summary>
        ''' The result grows with the digits entered: "5" gives "(5" and "55512" gives "(555) 12".
        ''' Digits past ten are cut off, so "55512345678" gives "(555) 123-4567".
        ''' </summary>
        Public Shared Function FormatPhone(ByVal text As String) As String
            Dim digits As String = New String(If(text, String.Empty).Where(AddressOf Char.IsDigit).ToArray())
            If digits.Length = 0 Then Return String.Empty
            If digits.Length <= 3 Then Return "(" & digits
            If digits.Length <= 6 Then Return "(" & digits.Substring(0, 3) & ") " & digits.Substring(3)
            Return "(" & digits.Substring(0, 3) & ") " & digits.Substring(3, 3) & "-" & GetLeft(digits.Substring(6), 4)
        End Function

        ''' <summary>
        ''' Each apostrophe is doubled, as inside an SQL string literal: "O'Neil" becomes "O''Neil".
        ''' Nothing gives "".
        ''' </summary>
        Public Shared Function SingleQuote(ByVal text As String) As String
            Return If(text, String.Empty).Replace("'", "''")
        End Function

    End Class

End Namespace
