Imports System.Text.RegularExpressions

Namespace ViewModel.Validation.FormValidation

    ''' <summary>
    ''' Checks the form validators share. Each adds its message to errors under the box's name.
    ''' </summary>
    Friend Module FormRules

        Private Function IsBlank(ByVal text As String) As Boolean
            Return String.IsNullOrEmpty(If(text, "").Replace(",", "").Trim())
        End Function

        ''' <summary>
        ''' Each label is followed by the amount typed in its box: a box holds a number not below zero.
        ''' </summary>
        Public Sub CheckAmounts(ByVal errors As Dictionary(Of String, String), ByVal ParamArray labelsAndAmounts() As String)
            For i As Integer = 0 To labelsAndAmounts.Length - 1 Step 2
                Dim text As String = If(labelsAndAmounts(i + 1), "").Replace(",", "").Trim()
                If text = "" Then Continue For
                If Not IsNumeric(text) Then
                    errors(labelsAndAmounts(i)) = labelsAndAmounts(i) & " must be an amount, e.g. 1,234.56."
                ElseIf CDec(text) < 0 Then
                    errors(labelsAndAmounts(i)) = labelsAndAmounts(i) & " cannot be negative."
                End If
            Next
        End Sub

        ''' <summary>
        ''' At least one of the amounts is filled in and not zero.
        ''' </summary>
        Public Sub CheckAnyAmount(ByVal errors As Dictionary(Of String, String), ByVal ParamArray amounts() As String)
            For Each text As String In amounts
                text = If(text, "").Replace(",", "").Trim()
                If text <> "" AndAlso (Not IsNumeric(text) OrElse CDec(text) <> 0) Then Return
            Next
            errors("Amounts") = "Please enter at least one amount on this form."
        End Sub

        ''' <summary>
        ''' A state row holds a two-letter state code and, with it, the payer's state ID number.
        ''' </summary>
        Public Sub CheckStateRow(ByVal errors As Dictionary(Of String, String), ByVal label As String, ByVal state As String, ByVal stateId As String)
            state = If(state, "").Trim()
            If state = "" Then
                If Not IsBlank(stateId) Then errors(label) = label & ": enter the state code for the state ID number."
            ElseIf Not Regex.IsMatch(state, "^[A-Za-z]{2}$") Then
                errors(label) = label & ": the state code must have two letters, e.g. NY."
            ElseIf IsBlank(stateId) Then
                errors(label) = label & ": enter the payer's state ID number."
            End If
        End Sub

        Public Sub CheckDate(ByVal errors As Dictionary(Of String, String), ByVal label As String, ByVal text As String)
            If Not IsBlank(text) AndAlso Not IsDate(text) Then errors(label) = label & " must be a date as MM/DD/YYYY."
        End Sub

        Public Sub CheckYear(ByVal errors As Dictionary(Of String, String), ByVal label As String, ByVal text As String)
            If Not IsBlank(text) AndAlso Not Regex.IsMatch(text.Trim(), "^(19|20)\d\d$") Then errors(label) = label & " must be a year, e.g. 2017."
        End Sub

    End Module

End Namespace
