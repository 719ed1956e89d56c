Namespace ViewModel

    ''' <summary>
    ''' Form W-2G, certain gambling winnings.
    ''' </summary>
    Public Class IrsFormW2GVM
        Inherits _BaseIrsFormDataVM(Of IrsFormDataW2g)

        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        ''' <summary>
        ''' For a number column, each Object amount is trimmed, its commas are removed and it is
        ''' converted; blank becomes NULL.
        ''' </summary>
        Public Property AmtReportWinnings As Object
        Public Property DateWon As String
        Public Property WagerType As String
        Public Property AmtFederalTax As Object
        Public Property TransactionName As String
        Public Property RaceName As String
        Public Property AmtWagerWinnings As Object
        Public Property CashierNumber As String
        Public Property WindowTaxId As String
        Public Property WindowNumber As String
        Public Property FirstId As String
        Public Property SecondId As String
        Public Property StateName As String
        ''' <summary>
        ''' Saved into column StateId1 through Renames below, since no property has that name.
        ''' </summary>
        Public Property StateId As String
        Public Property StateWinnings As Object
        Public Property StateTaxWithheld As Object
        Public Property LocalWinnings As Object
        Public Property LocalTaxWithheld As Object
        ''' <summary>
        ''' LocalName goes to a text column as typed. Nothing becomes an empty string.
        ''' </summary>
        Public Property LocalName As String

        Public ReadOnly Property FW2GInstruction As String
            Get
                Return "iw2g.pdf"
            End Get
        End Property

        ''' <summary>
        ''' One Column=Property pair: column StateId1 takes its value from StateId. Without this
        ''' pair, StateId1 would get no value on save.
        ''' </summary>
        Protected Overrides ReadOnly Property Renames As String
            Get
                Return "StateId1=StateId"
            End Get
        End Property

    End Class

End Namespace
