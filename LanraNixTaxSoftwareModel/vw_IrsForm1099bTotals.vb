''' <summary>
''' Pairs the shared identity fields with twelve nullable Decimal amounts and a nullable count, and
''' derives nothing. No gain is computed from Proceeds and Cost, so a caller must subtract them
''' itself, noting that Nothing minus any value yields Nothing in Visual Basic.
''' </summary>
Public Class vw_IrsForm1099bTotals
    Public Property Id As Integer

    Public Property P_NAME As String

    Public Property FINISHED As Boolean?

    Public Property P_NAME2 As String

    Public Property Location As String

    Public Property FEDERALID As String

    Public Property Proceeds As Decimal?

    Public Property Cost As Decimal?

    Public Property MarketDiscount As Decimal?

    Public Property WashSales As Decimal?

    Public Property FederalTax As Decimal?

    Public Property CurrentClosedContract As Decimal?

    Public Property PriorOpenContract As Decimal?

    Public Property CurrentOpenContract As Decimal?

    Public Property AggregateProfit As Decimal?

    Public Property Bartering As Decimal?

    Public Property StateTax1 As Decimal?

    Public Property StateTax2 As Decimal?

    Public Property CountOfCOMPFEDID As Integer?

End Class
