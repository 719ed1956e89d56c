''' <summary>
''' Carries the same leading identity fields as the other totals classes here (Id, P_NAME, FINISHED,
''' P_NAME2, Location, FEDERALID), plus sixteen nullable Decimal amounts and a nullable count, and
''' computes nothing. Readers must handle Nothing in each amount, and no property enforces any
''' relation between amounts, such as QualifiedDividend against TotalDividend.
''' </summary>
Public Class vw_IrsForm1099DivTotals
    Public Property Id As Integer

    Public Property P_NAME As String

    Public Property FINISHED As Boolean?

    Public Property P_NAME2 As String

    Public Property Location As String

    Public Property FEDERALID As String

    Public Property TotalDividend As Decimal?

    Public Property QualifiedDividend As Decimal?

    Public Property TotalCapital As Decimal?

    Public Property Sec1250Gain As Decimal?

    Public Property Sec1202Gain As Decimal?

    Public Property Collectibles As Decimal?

    Public Property NonDividend As Decimal?

    Public Property FederalTax As Decimal?

    Public Property Expenses As Decimal?

    Public Property ForeignTax As Decimal?

    Public Property Cash As Decimal?

    Public Property NonCash As Decimal?

    Public Property ExemptInterest As Decimal?

    Public Property BondInterest As Decimal?

    Public Property StateTax1 As Decimal?

    Public Property StateTax2 As Decimal?

    Public Property CountOfCOMPFEDID As Integer?

End Class
