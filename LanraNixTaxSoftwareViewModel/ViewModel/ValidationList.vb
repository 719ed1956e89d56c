Namespace ViewModel

    ''' <summary>
    ''' Amount helpers of the form screens.
    ''' </summary>
    Public Class ValidationList

        ''' <summary>
        ''' "#,##0.00" for a number; a blank amount is "0.00" on a corrected form and "" otherwise; text that is not a number formats to "".
        ''' </summary>
        Public Shared Function FormatNumber(ByVal text As String, Optional ByVal corrected As Boolean = False) As String
            Dim value As Decimal
            If String.IsNullOrWhiteSpace(text) Then Return If(corrected, "0.00", String.Empty)
            If Decimal.TryParse(text.Replace(",", ""), value) Then Return value.ToString("#,##0.00")
            Return String.Empty
        End Function

        Public Shared Function CheckAmtField(ByVal text As String) As Decimal?
            Dim value As Decimal
            If Decimal.TryParse(If(text, String.Empty).Replace(",", "").Trim(), value) Then Return value
            Return Nothing
        End Function

    End Class

End Namespace
