''' <summary>
''' Carries one summary row with no logic: its money figures and counts must be set from outside and
''' are all Nullable, so Nothing stays distinct from zero, while Id is a plain Integer that defaults
''' to 0.
''' </summary>
Public Class vw_IrsForm1098Totals
    Public Property Id As Integer
    Public Property P_NAME As String
    Public Property FINISHED As Nullable(Of Boolean)
    Public Property P_NAME2 As String
    Public Property Location As String
    Public Property FEDERALID As String
    Public Property INTEREST As Nullable(Of Decimal)
    Public Property OutstandingMortgage As Nullable(Of Decimal)
    Public Property OVERPAID As Nullable(Of Decimal)
    Public Property INSURANCE As Nullable(Of Decimal)
    Public Property POINTPAID As Nullable(Of Decimal)
    Public Property NumberMortgage As Nullable(Of Integer)
    Public Property CountOfCOMPFEDID As Nullable(Of Integer)
End Class
