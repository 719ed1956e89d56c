''' <summary>
''' Holds one flat row of filer and recipient details with debt-event amounts as plain
''' auto-implemented properties; it has no logic, so other code sets and reads every value.
''' </summary>
Public Class vwTEMP_IrsForm1099cPerRecipientPerFiler
    Public Property COMPFEDID As Int32
    Public Property P_NAME As String
    Public Property R_SSN As String
    Public Property R_NAME2 As String
    Public Property R_FNAME As String
    Public Property FINISHED As Nullable(Of Boolean)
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
    ''' <summary>
    ''' PERSID, like COMPFEDID, is a non-nullable Int32, so it reads 0 if never assigned, not
    ''' Nothing; only the Nullable properties can show a missing value.
    ''' </summary>
    Public Property PERSID As Int32
    Public Property RecAddress1 As String
    Public Property RecAddress2 As String
    Public Property RecCity As String
    Public Property RecState As String
    Public Property RecZip As String
    Public Property R_MNAME As String
    Public Property R_SUFFIX As String
    Public Property ID_CLIENT As String
    Public Property ACCT_NO As String
    Public Property EventDate As Nullable(Of Date)
    ''' <summary>
    ''' Nothing here differs from 0, and VB lifted arithmetic such as AmtDebt + Interest yields
    ''' Nothing when either is Nothing; GetValueOrDefault gives 0 instead.
    ''' </summary>
    Public Property AmtDebt As Nullable(Of Decimal)
    Public Property Interest As Nullable(Of Decimal)
    Public Property Description1 As String
    Public Property Description2 As String
    Public Property IsLiable As Nullable(Of Boolean)
    Public Property EventCode As String
    Public Property Market As Nullable(Of Decimal)
    Public Property IsVoid As Nullable(Of Boolean)
    Public Property IsCorrected As Nullable(Of Boolean)
End Class
