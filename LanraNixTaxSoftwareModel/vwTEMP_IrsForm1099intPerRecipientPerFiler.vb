''' <summary>
''' Holds one flat record of payer details, recipient details and amount fields as auto-implemented
''' properties with no logic of their own; callers create it through the empty constructor, set each
''' property, and must handle the Nullable fields, which start as Nothing rather than zero or False.
''' </summary>
Public Class vwTEMP_IrsForm1099intPerRecipientPerFiler
    ''' <summary>
    ''' The constructor does nothing, so every String property starts as Nothing, the two Integer
    ''' properties start at 0, and every Nullable starts with no value.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' COMPFEDID is a plain Integer, unlike the String FEDERALID, so an unset value cannot be told
    ''' apart from a stored 0.
    ''' </summary>
    Public Property COMPFEDID As Integer
    Public Property P_NAME As String
    Public Property P_NAME2 As String
    Public Property Location As String
    Public Property FEDERALID As String
    Public Property P_ADDRLN1 As String
    Public Property P_ADDRLN2 As String
    Public Property FilerCity As String
    Public Property FilerState As String
    Public Property FilerZip As String
    Public Property Phone As String
    Public Property R_SSN As String
    Public Property R_FNAME As String
    Public Property R_MNAME As String
    Public Property R_LNAME As String
    Public Property R_SUFFIX As String
    Public Property R_NAME2 As String
    Public Property RecAddress1 As String
    Public Property RecAddress2 As String
    Public Property RecCity As String
    Public Property RecState As String
    Public Property RecZip As String
    ''' <summary>
    ''' PERSID is also non-nullable, so an unset value reads as 0.
    ''' </summary>
    Public Property PERSID As Integer
    Public Property ID_CLIENT As String
    Public Property ACCT_NO As String
    ''' <summary>
    ''' Each Nullable Boolean has three states: True, False, or Nothing when never assigned; an If
    ''' test on Nothing takes the False branch.
    ''' </summary>
    Public Property FATCA As System.Nullable(Of Boolean)
    Public Property TIN_2 As System.Nullable(Of Boolean)
    Public Property PayerRTN As String
    ''' <summary>
    ''' Amounts are Nullable Decimal, so a missing amount stays distinct from 0D, and adding Nothing
    ''' to another amount yields Nothing rather than a sum.
    ''' </summary>
    Public Property InterestIncome As System.Nullable(Of Decimal)
    Public Property EarlyWithdrawal As System.Nullable(Of Decimal)
    Public Property USSavingsAndTreas As System.Nullable(Of Decimal)
    Public Property FederalIncome As System.Nullable(Of Decimal)
    Public Property Investment As System.Nullable(Of Decimal)
    Public Property ForeignTax As System.Nullable(Of Decimal)
    Public Property ForeignOrUSpossession As String
    Public Property TaxExempt As System.Nullable(Of Decimal)
    Public Property SpecifiedPrivate As System.Nullable(Of Decimal)
    Public Property MarketDiscount As System.Nullable(Of Decimal)
    Public Property BondPremium As System.Nullable(Of Decimal)
    Public Property BondPremiumOnTreasury As System.Nullable(Of Decimal)
    Public Property BondPremiumOnTaxExempt As System.Nullable(Of Decimal)
    Public Property TaxExemptAndCUSIPNo As String
    ''' <summary>
    ''' State data comes in numbered sets: State1, StateIDNo1 and StateTaxWithheld1 form one entry
    ''' and the fields ending in 2 form another, and nothing here keeps each set complete.
    ''' </summary>
    Public Property State1 As String
    Public Property State2 As String
    Public Property StateIDNo1 As String
    Public Property StateIDNo2 As String
    Public Property StateTaxWithheld1 As System.Nullable(Of Decimal)
    Public Property StateTaxWithheld2 As System.Nullable(Of Decimal)
    ''' <summary>
    ''' IsVoid, IsCorrected and FINISHED are independent, and the class does not stop IsVoid and
    ''' IsCorrected from both being True.
    ''' </summary>
    Public Property IsVoid As System.Nullable(Of Boolean)
    Public Property IsCorrected As System.Nullable(Of Boolean)
    Public Property FINISHED As System.Nullable(Of Boolean)
End Class
