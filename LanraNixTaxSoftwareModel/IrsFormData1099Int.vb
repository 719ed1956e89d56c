Imports System

''' <summary>
''' Entity for one interest income record. Its amount names carry no Amt prefix.
''' </summary>
Public Class IrsFormData1099Int
    Public Property Id As Integer
    Public Property RecipientId As Integer
    Public Property RecipientIrsFormDataId As Integer?
    Public Property IrsForm1096Id As Integer?
    Public Property AccountNumber As String
    ''' <summary>
    ''' The value is kept as a String, so any leading zeros survive exactly as entered.
    ''' </summary>
    Public Property PayerRTN As String
    Public Property InterestIncome As Decimal?
    Public Property EarlyWithdrawal As Decimal?
    Public Property USSavingsAndTreas As Decimal?
    Public Property FederalIncome As Decimal?
    Public Property Investment As Decimal?
    Public Property ForeignTax As Decimal?
    Public Property ForeignOrUSpossession As String
    Public Property TaxExempt As Decimal?
    Public Property SpecifiedPrivate As Decimal?
    Public Property MarketDiscount As Decimal?
    Public Property BondPremium As Decimal?
    Public Property BondPremiumOnTreasury As Decimal?
    Public Property BondPremiumOnTaxExempt As Decimal?
    ''' <summary>
    ''' This holds text, not an amount, even though it sits among the amount fields.
    ''' </summary>
    Public Property TaxExemptAndCUSIPNo As String
    ''' <summary>
    ''' This is the first of two state slots. State1, StateIDNo1 and StateTaxWithheld1 are separate
    ''' columns tied only by the suffix, and nothing in the class keeps a slot's values together or
    ''' requires slot 2 to be empty when slot 1 is.
    ''' </summary>
    Public Property State1 As String
    Public Property State2 As String
    Public Property StateIDNo1 As String
    Public Property StateIDNo2 As String
    Public Property StateTaxWithheld1 As Decimal?
    Public Property StateTaxWithheld2 As Decimal?
    ''' <summary>
    ''' Plain Boolean flags default to False, so a record that never had them set reads as unchecked
    ''' rather than unknown.
    ''' </summary>
    Public Property IsFATCA As Boolean
    Public Property IsSecondTaxIdNoted As Boolean
    Public Property IsVoid As Boolean
    Public Property IsCorrected As Boolean
    ''' <summary>
    ''' TaxYear is not nullable, so an unset year reads 0.
    ''' </summary>
    Public Property TaxYear As Integer
    Public Property IsPrinted As Boolean
    Public Property ClientId As String
    Public Property IsEFile As Boolean
    Public Property IsFinished As Boolean

    Public Overridable Property Recipient As Recipient

End Class
