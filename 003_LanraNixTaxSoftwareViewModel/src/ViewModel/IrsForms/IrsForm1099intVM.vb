Namespace ViewModel

    ''' <summary>
    ''' Form 1099-INT, interest income.
    ''' </summary>
    Public Class IrsForm1099intVM
        Inherits _BaseIrsFormDataVM(Of IrsFormData1099Int)

        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        Public Property PayerRTN As String
        Public Property InterestIncome As String
        Public Property EarlyWithdrawal As String
        Public Property USSavingsAndTreas As String
        Public Property FederalIncome As String
        Public Property Investment As String
        Public Property ForeignTax As String
        Public Property ForeignOrUSpossession As String
        Public Property TaxExempt As String
        Public Property SpecifiedPrivate As String
        Public Property MarketDiscount As String
        Public Property BondPremium As String
        Public Property BondPremiumOnTreasury As String
        Public Property BondPremiumOnTaxExempt As String
        Public Property TaxExemptAndCUSIPNo As String
        Public Property State1 As String
        Public Property State2 As String
        Public Property StateIDNo1 As String
        Public Property StateIDNo2 As String
        Public Property StateTaxWithheld1 As String
        Public Property StateTaxWithheld2 As String
        Public Property IsFatcaFilingRequirement As Boolean
        Public Property IsSecondTaxIdNotice As Boolean

        Public ReadOnly Property F1099IntInstruction As String
            Get
                Return "i1099int.pdf"
            End Get
        End Property

        Protected Overrides ReadOnly Property Renames As String
            Get
                Return "IsFATCA=IsFatcaFilingRequirement,IsSecondTaxIdNoted=IsSecondTaxIdNotice"
            End Get
        End Property

    End Class

End Namespace
