''' <summary>
''' Smallest of these totals records: the shared identity fields, three nullable Decimal amounts and
''' a nullable count, all freely settable without validation.
''' </summary>
Public Class vw_IrsForm1099cTotals
    Public Property Id As Integer

    Public Property P_NAME As String

    Public Property FINISHED As Boolean?

    Public Property P_NAME2 As String

    Public Property Location As String

    Public Property FEDERALID As String

    Public Property Debt As Decimal?

    Public Property Interest As Decimal?

    Public Property FairMarket As Decimal?

    Public Property CountOfCOMPFEDID As Integer?

End Class
