''' <summary>
''' Holds one flat row as auto-implemented properties with no logic, grouping filer fields
''' (FEDERALID, P_NAME, P_ADDRLN1, Filer* and Phone), a second group under the R_ and Rec prefixes
''' plus PERSID, and per-record values such as ClosingDate, AmtGrossProceeds and AmtRealEstateTax;
''' the Nullable date, decimal and Boolean properties (FINISHED, IsServices, IsForeigner, IsVoid,
''' IsCorrected) can hold Nothing, so a missing value stays distinct from False or zero, while the
''' Int32 COMPFEDID and PERSID default to 0.
''' </summary>
Public Class vwTEMP_IrsForm1099sPerRecipientPerFiler
    Public Property COMPFEDID As Int32
    Public Property FEDERALID As String
    Public Property P_NAME As String
    Public Property P_NAME2 As String
    Public Property Location As String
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
    Public Property R_NAME2 As String
    Public Property PERSID As Int32
    Public Property RecAddress1 As String
    Public Property RecAddress2 As String
    Public Property RecCity As String
    Public Property RecState As String
    Public Property RecZip As String
    Public Property FINISHED As Nullable(Of Boolean)
    Public Property ID_CLIENT As String
    Public Property ACCT_NO As String
    Public Property ClosingDate As Nullable(Of Date)
    Public Property AmtGrossProceeds As Nullable(Of Decimal)
    Public Property Description1 As String
    Public Property Description2 As String
    Public Property Description3 As String
    Public Property IsServices As Nullable(Of Boolean)
    Public Property IsForeigner As Nullable(Of Boolean)
    Public Property AmtRealEstateTax As Nullable(Of Decimal)
    Public Property IsVoid As Nullable(Of Boolean)
    Public Property IsCorrected As Nullable(Of Boolean)
End Class
