Namespace ViewModel

    ''' <summary>
    ''' Form 1099-G, certain government payments.
    ''' </summary>
    Public Class IrsForm1099GVM
        Inherits _BaseIrsFormDataVM(Of IrsFormData1099G)

        ''' <summary>
        ''' Saving fills each IrsFormData1099G column from the property with that name. A column
        ''' starting with Amt that has no property of its own name is filled from the property
        ''' without the prefix.
        ''' </summary>
        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        Public Property AmtUnemployment As Object
        Public Property AmtStateRefunds As Object
        Public Property Box2TaxYear As Object
        Public Property AmtFederalTax As Object
        Public Property AmtRTAA As Object
        Public Property AmtGrants As Object
        Public Property AmtAgriculture As Object
        Public Property AmtMarketGain As Object
        Public Property State1 As String
        Public Property State2 As String
        Public Property StateIDNo1 As String
        Public Property StateIDNo2 As String
        Public Property StateTaxWithheld1 As Object
        Public Property StateTaxWithheld2 As Object
        ''' <summary>
        ''' Stored through ToDbValue: a Boolean column gets the flag itself, a text column gets
        ''' "True" or "False".
        ''' </summary>
        Public Property IsTradeIncome As Boolean

        Public ReadOnly Property F1099GInstruction As String
            Get
                Return "i1099g.pdf"
            End Get
        End Property

    End Class

End Namespace
