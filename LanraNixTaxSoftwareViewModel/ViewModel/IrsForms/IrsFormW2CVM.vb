Namespace ViewModel

    ''' <summary>
    ''' Form W-2c, corrected wage and tax statement. Its boxes are kept in Values by column name,
    ''' as the screen's boxes are named after the columns.
    ''' </summary>
    Public Class IrsFormW2CVM
        Inherits _BaseIrsFormDataVM(Of IrsFormDataW2c)

        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        Public ReadOnly Property Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Protected Overrides Function BoxValue(ByVal column As String, ByRef found As Boolean) As Object
            found = Values.ContainsKey(column)
            Return If(found, Values(column), Nothing)
        End Function

    End Class

End Namespace
