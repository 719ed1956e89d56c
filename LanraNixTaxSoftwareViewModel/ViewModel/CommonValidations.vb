' Shows the warning that a 1096 amount exceeds sixteen digits before the decimal point.
Namespace ViewModel
    Public Class CommonValidations

        Public Shared Sub ValidationAmountErrorMessage1096()
            MsgBox("The amount may have at most 16 digits before the decimal point.", MsgBoxStyle.Exclamation, "1096")
        End Sub

    End Class
End Namespace
