' Holds one flat record of public read/write auto-properties for name, address, identifier, amount
' and flag fields, with no methods or logic. Values are set and read only by outside code, and no
' property is checked against another.
Imports NETF = System

Public Class vwTEMP_IrsForm1098tPerRecipientPerFiler
    ''' <summary>
    ''' COMPFEDID and PERSID are plain Integers, so an unset instance reads 0 rather than Nothing.
    ''' </summary>
    Public Property COMPFEDID As Integer
    Public Property P_NAME As String
    Public Property R_SSN As String
    Public Property R_NAME2 As String
    Public Property R_FNAME As String
    Public Property FINISHED As Boolean?
    Public Property P_NAME2 As String
    Public Property Location As String
    Public Property FEDERALID As String
    Public Property P_ADDRLN1 As String
    Public Property P_ADDRLN2 As String
    Public Property FilerCity As String
    Public Property FilerState As String
    Public Property FilerZip As String
    Public Property Phone As String

    Public Property R_LNAME As String
    Public Property PERSID As Integer
    Public Property RecAddress1 As String
    Public Property RecAddress2 As String
    Public Property RecCity As String
    Public Property RecState As String
    Public Property RecZip As String
    Public Property R_MNAME As String
    Public Property R_SUFFIX As String
    Public Property ID_CLIENT As String
    Public Property IsValidSsn As Nullable(Of Boolean)
    Public Property ServiceProvider As String
    Public Property ACCT_NO As String
    ''' <summary>
    ''' Each amount is Nullable(Of Decimal), so Nothing (no value) differs from a recorded 0.
    ''' </summary>
    Public Property Tuition As Nullable(Of Decimal)
    Public Property RelatedExpenses As Nullable(Of Decimal)
    Public Property IsReportMethod As Nullable(Of Boolean)
    Public Property Adjusted As Nullable(Of Decimal)
    Public Property Grants As Nullable(Of Decimal)
    Public Property AmtAdjustPriorYear As Nullable(Of Decimal)

    ''' <summary>
    ''' The Is* flags are Nullable(Of Boolean), giving three states: True, False or Nothing when
    ''' never set.
    ''' </summary>
    Public Property IsAcademicPeriod As Nullable(Of Boolean)
    Public Property IsHalfTime As Nullable(Of Boolean)
    Public Property IsGraduate As Nullable(Of Boolean)
    Public Property AmtRefund As Nullable(Of Decimal)
    Public Property IsVoid As Nullable(Of Boolean)
    Public Property IsCorrected As Nullable(Of Boolean)

End Class
