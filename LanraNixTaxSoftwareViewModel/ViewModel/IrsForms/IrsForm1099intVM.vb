Namespace ViewModel

    ''' <summary>
    ''' Form 1099-INT, interest income.
    ''' </summary>
    Public Class IrsForm1099intVM
        Inherits _BaseIrsFormDataVM(Of IrsFormData1099Int)

        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        ''' <summary>
        ''' Saved to a text column as given, untrimmed. Nothing is stored as an empty string.
        ''' </summary>
        Public Property PayerRTN As String
        ''' <summary>
        ''' Names without Amt still reach Amt columns: a column AmtInterestIncome has no property of
        ''' its own name, so BoxValue falls back to InterestIncome.
        ''' </summary>
        Public Property InterestIncome As Object
        Public Property EarlyWithdrawal As Object
        Public Property USSavingsAndTreas As Object
        Public Property FederalIncome As Object
        Public Property Investment As Object
        Public Property ForeignTax As Object
        Public Property ForeignOrUSpossession As String
        Public Property TaxExempt As Object
        Public Property SpecifiedPrivate As Object
        Public Property MarketDiscount As Object
        Public Property BondPremium As Object
        Public Property BondPremiumOnTreasury As Object
        Public Property BondPremiumOnTaxExempt As Object
        Public Property TaxExemptAndCUSIPNo As Object
        Public Property State1 As String
        Public Property State2 As String
        Public Property StateIDNo1 As String
        Public Property StateIDNo2 As String
        Public Property StateTaxWithheld1 As Object
        Public Property StateTaxWithheld2 As Object
        ''' <summary>
        ''' Saved into column IsFATCA through Renames below.
        ''' </summary>
        Public Property IsFatcaFilingRequirement As Boolean
        ''' <summary>
        ''' Saved into column IsSecondTaxIdNoted through Renames below.
        ''' </summary>
        Public Property IsSecondTaxIdNotice As Boolean

        Public ReadOnly Property F1099IntInstruction As String
            Get
                Return "i1099int.pdf"
            End Get
        End Property

        ''' <summary>
        ''' Same two pairs as Form 1099-DIV. BoxValue keeps the last pair whose column matches, so
        ''' if a column appeared twice its final property would win.
        ''' </summary>
        Protected Overrides ReadOnly Property Renames As String
            Get
                Return "IsFATCA=IsFatcaFilingRequirement,IsSecondTaxIdNoted=IsSecondTaxIdNotice"
            End Get
        End Property

    End Class

End Namespace
