' Holds one flat record of public read/write auto-properties for name, address, identifier,
' amount, date and flag fields, with no methods and no logic of its own. Outside code fills and
' reads every value, and no property checks or depends on another.
Imports NETF = System

Public Class vwTEMP_IrsForm1098PerRecipientPerFiler
    ''' <summary>
    ''' Non-nullable Integer, so a new instance reads 0 here, and likewise for PERSID, rather than
    ''' Nothing.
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
    Public Property ACCT_NO As String
    ''' <summary>
    ''' Amounts are Nullable(Of Decimal), so Nothing stays distinct from an explicit 0 for each of
    ''' them.
    ''' </summary>
    Public Property INTEREST As Nullable(Of Decimal)
    Public Property OutstandingMortgage As Nullable(Of Decimal)
    Public Property OriginationDate As Nullable(Of Date)
    Public Property OVERPAID As Nullable(Of Decimal)
    Public Property INSURANCE As Nullable(Of Decimal)
    Public Property POINTPAID As Nullable(Of Decimal)
    Public Property SameAddress As Nullable(Of Boolean)
    Public Property PropertyAddress1 As String
    Public Property PropertyAddress2 As String
    Public Property PropertyAddress3 As String
    Public Property DESC1 As String
    Public Property DESC2 As String
    Public Property DESC3 As String
    Public Property DESC4 As String
    Public Property NUMBERMORTGAGE As Nullable(Of Integer)

    Public Property Other1 As String
    Public Property Other2 As String
    ''' <summary>
    ''' IsVoid and IsCorrected are separate nullable flags; nothing here stops both being True at
    ''' once.
    ''' </summary>
    Public Property IsVoid As Nullable(Of Boolean)
    Public Property IsCorrected As Nullable(Of Boolean)


End Class
