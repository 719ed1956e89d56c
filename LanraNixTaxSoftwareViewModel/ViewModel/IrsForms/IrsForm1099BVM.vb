Namespace ViewModel

    ''' <summary>
    ''' Form 1099-B, proceeds from broker and barter exchange transactions.
    ''' </summary>
    Public Class IrsForm1099BVM
        Inherits _BaseIrsFormDataVM(Of IrsFormData1099b)

        ''' <summary>
        ''' The recipient view model goes to the base class, which takes the table name from
        ''' IrsFormData1099b. On save, each of its columns is filled from the property below with
        ''' the same name.
        ''' </summary>
        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        ''' <summary>
        ''' Dates are kept as text. On save, ToDbValue stores blank text as NULL for a date column
        ''' and parses any other text with CDate.
        ''' </summary>
        Public Property DateAcquired As String
        Public Property DateSold As String
        Public Property FORM8949Code As String
        Public Property PropertyDescription As String
        Public Property FORM8949CodeDescription As String
        Public Property CUSIP As String
        ''' <summary>
        ''' On save, String and Object amounts are handled the same way for a Decimal column: the
        ''' value is trimmed, its commas are removed and it is converted, so "1,250.00" is stored as
        ''' 1250.00 and a blank box as NULL.
        ''' </summary>
        Public Property AmtProceeds As String
        Public Property AmtCost As String
        Public Property AmtMarketDiscount As Object
        Public Property AmtWashSales As String
        Public Property AmtFederalTax As Object
        Public Property AmtCurrentClosedContract As Object
        Public Property AmtPriorOpenContract As Object
        Public Property AmtCurrentOpenContract As Object
        Public Property AmtAggregateProfit As String
        Public Property AmtBartering As Object
        Public Property State1 As String
        Public Property State2 As String
        Public Property StateIdNo1 As String
        Public Property StateIdNo2 As String
        Public Property StateTaxWithheld1 As Object
        Public Property StateTaxWithheld2 As Object
        ''' <summary>
        ''' A Boolean column gets the flag itself; a text column gets "True" or "False".
        ''' </summary>
        Public Property IsSecondTaxIdNoted As Boolean
        Public Property IsIrsReported As Boolean
        Public Property IsLongTerm As Boolean
        Public Property IsOrdinary As Boolean
        Public Property IsShortTerm As Boolean
        Public Property IsNoncovered As Boolean
        Public Property IsLossNotAllowed As Boolean
        Public Property IsGrossProceeds As Boolean
        Public Property IsNetProceeds As Boolean
        Public Property IsCollectibles As Boolean
        Public Property IsFATCA As Boolean

        Public ReadOnly Property F1099BInstruction As String
            Get
                Return "i1099b.pdf"
            End Get
        End Property

    End Class

End Namespace
