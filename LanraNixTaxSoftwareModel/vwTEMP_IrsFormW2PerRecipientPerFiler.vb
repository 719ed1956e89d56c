''' <summary>
''' Holds one flat record with no logic of its own: a filer's name, federal ID, address and phone,
''' one recipient's SSN, name parts and address, and the money figures reported for that pairing.
''' Repeated slots come in fixed numbered sets (four code/amount/year groups, four other lines, and
''' two state and local groups), so a record can carry at most that many of each. Every amount and
''' flag is Nullable, so Nothing marks a missing value apart from zero, and readers must check
''' HasValue before summing. COMPFEDID and PERSID are plain Integers that read 0 until assigned, and
''' no property validates or trims its input.
''' </summary>
Public Class vwTEMP_IrsFormW2PerRecipientPerFiler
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
    Public Property R_LNAME As String
    Public Property R_MNAME As String
    Public Property R_SUFFIX As String
    Public Property PERSID As Integer
    Public Property RecAddress1 As String
    Public Property RecAddress2 As String
    Public Property RecCity As String
    Public Property RecState As String
    Public Property RecZip As String
    Public Property FINISHED As Nullable(Of Boolean)
    Public Property ID_CLIENT As String
    Public Property ACCT_NO As String
    Public Property Wages As Nullable(Of Decimal)
    Public Property FEDTX_WH As Nullable(Of Decimal)
    Public Property SS_WAGES As Nullable(Of Decimal)
    Public Property SSTX_WH As Nullable(Of Decimal)
    Public Property MED_WAGES As Nullable(Of Decimal)
    Public Property MEDTX_WH As Nullable(Of Decimal)
    Public Property SS_TIPS As Nullable(Of Decimal)
    Public Property ALLOC_TIPS As Nullable(Of Decimal)
    Public Property DEP_BENF As Nullable(Of Decimal)
    Public Property NON_PLAN As Nullable(Of Decimal)
    Public Property VerificationCode As String
    Public Property CodeA As String
    Public Property CodeB As String
    Public Property CodeC As String
    Public Property CodeD As String
    Public Property AmtA As Nullable(Of Decimal)
    Public Property AmtB As Nullable(Of Decimal)
    Public Property AmtC As Nullable(Of Decimal)
    Public Property AmtD As Nullable(Of Decimal)
    Public Property CodeAyear As String
    Public Property CodeBYear As String
    Public Property CodeCYear As String
    Public Property CodeDYear As String
    Public Property IsStatutoryEmployee As Nullable(Of Boolean)
    Public Property IsRetirementPlan As Nullable(Of Boolean)
    Public Property IsThirdPartySickPay As Nullable(Of Boolean)
    Public Property OtherLine1 As String
    Public Property OtherLine2 As String
    Public Property OtherLine3 As String
    Public Property OtherLine4 As String
    Public Property StateCode1 As String
    Public Property StateCode2 As String
    Public Property StateId1 As String
    Public Property StateId2 As String
    Public Property AmtStateWages1 As Nullable(Of Decimal)
    Public Property AmtStateWages2 As Nullable(Of Decimal)
    Public Property AmtStateIncome1 As Nullable(Of Decimal)
    Public Property AmtStateIncome2 As Nullable(Of Decimal)
    Public Property AmtLocalWages1 As Nullable(Of Decimal)
    Public Property AmtLocalWages2 As Nullable(Of Decimal)
    Public Property AmtLocalIncome1 As Nullable(Of Decimal)
    Public Property AmtLocalIncome2 As Nullable(Of Decimal)
    Public Property LocalityName1 As String
    Public Property LocalityName2 As String
    Public Property IsVoid As Nullable(Of Boolean)

End Class
