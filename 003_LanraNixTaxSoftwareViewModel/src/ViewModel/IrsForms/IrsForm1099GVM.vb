Namespace ViewModel

    ''' <summary>
    ''' Form 1099-G, certain government payments.
    ''' </summary>
    Public Class IrsForm1099GVM
        Inherits _BaseIrsFormDataVM(Of IrsFormData1099G)

        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        Public Property AmtUnemployment As String
        Public Property AmtStateRefunds As String
        Public Property Box2TaxYear As String
        Public Property AmtFederalTax As String
        Public Property AmtRTAA As String
        Public Property AmtGrants As String
        Public Property AmtAgriculture As String
        Public Property AmtMarketGain As String
        Public Property State1 As String
        Public Property State2 As String
        Public Property StateIDNo1 As String
        Public Property StateIDNo2 As String
        Public Property StateTaxWithheld1 As String
        Public Property StateTaxWithheld2 As String
        Public Property IsTradeIncome As Boolean

        Public ReadOnly Property F1099GInstruction As String
            Get
                Return "i1099g.pdf"
            End Get
        End Property

    End Class

End Namespace
