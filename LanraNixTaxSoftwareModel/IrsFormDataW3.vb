Imports System

''' <summary>
''' Transmittal of wage statements, one per filer. The wage sums come from the W-2 rows; the
''' contact and kind of payer/employer are kept on the filer's BusinessEntity.
''' </summary>
Public Class IrsFormDataW3
    Public Property Id As Integer
    Public Property FilerId As Integer
    Public Property ControlNo As String
    Public Property Establishment As String
    Public Property IsSickPay As Boolean
    Public Property ThirdPartySickPay As String
    Public Property AmtThirdPartyIncomeTax As Decimal?
    Public Property OtherEIN As String
    Public Property OfficeOnly As String
    Public Property StateCode As String
    Public Property StateId As String
    Public Property StateWages As Decimal?
    Public Property StateIncome As Decimal?
    Public Property LocalWages As Decimal?
    Public Property LocalIncome As Decimal?
    Public Property TotalFormCount As Integer
    Public Property FILING As String
End Class
