''' <summary>
''' Holds a flat record with no logic: identifying text, a finished flag, six nullable Decimal
''' amounts and a nullable count. Nothing in any nullable field stays distinct from zero, while Id
''' defaults to 0.
''' </summary>
Public Class vw_IrsForm1098tTotals
    Public Property Id As Integer

    Public Property P_NAME As String

    Public Property FINISHED As Boolean?

    Public Property P_NAME2 As String

    Public Property Location As String

    Public Property FEDERALID As String

	Public Property Tuition As Decimal?

    Public Property RelatedExpenses As Decimal?

    Public Property Adjustments As Decimal?

    Public Property Grants As Decimal?

    Public Property AdjustPriorYear As Decimal?

    Public Property Refunds As Decimal?

    Public Property CountOfCOMPFEDID As Integer?

End Class
