''' <summary>
''' Holds one flat 1099-MISC record for a filer and a recipient: identifiers, names and addresses,
''' amounts and flags. It has no behavior of its own, since every member is an auto-implemented
''' property that other code reads and writes. Amounts and flags are nullable, so a field left unset
''' stays Nothing rather than reading as zero or False. State data comes in numbered pairs,
''' STATETX1, STATEINC1, P_STATE1 and P_STATEID1 plus a matching set ending in 2, so a record holds
''' at most two states. COMPFEDID and PERSID are the only non-nullable numeric properties, and they
''' read 0 until assigned.
''' </summary>
Public Class vwTEMP_IrsForm1099miscPerRecipientPerFiler
    Public Property COMPFEDID As Integer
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
    Public Property FilerCity As String 'a city from filer address
    Public Property FilerState As String 'a STATE from filer address
    Public Property FilerZip As String 'a zip from filer address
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
    Public Property FATCA As Nullable(Of Boolean)
    Public Property TIN_2 As Nullable(Of Boolean)
    Public Property RENTS As Nullable(Of Decimal)
    Public Property ROYALTY As Nullable(Of Decimal)
    Public Property OTHER_INC As Nullable(Of Decimal)
    Public Property FEDTX_WH As Nullable(Of Decimal)
    Public Property FISH_BOAT As Nullable(Of Decimal)
    Public Property MED_PMTS As Nullable(Of Decimal)
    Public Property NONEE_COM As Nullable(Of Decimal)
    Public Property SUB_PMTS As Nullable(Of Decimal)
    Public Property DIR_SALES As Nullable(Of Boolean)
    Public Property CROP_INS As Nullable(Of Decimal)
    Public Property PARACHUTE As Nullable(Of Decimal)
    Public Property ATTORNEYPAID As Nullable(Of Decimal)
    Public Property Deferral409A As Nullable(Of Decimal)
    Public Property Income409A As Nullable(Of Decimal)
    Public Property STATETX1 As Nullable(Of Decimal)
    Public Property STATETX2 As Nullable(Of Decimal)
    Public Property P_STATE1 As String
    Public Property P_STATE2 As String
    Public Property P_STATEID1 As String
    Public Property P_STATEID2 As String
    Public Property STATEINC1 As Nullable(Of Decimal)
    Public Property STATEINC2 As Nullable(Of Decimal)
    Public Property IsVoid As Nullable(Of Boolean)
    Public Property IsCorrected As Nullable(Of Boolean) 'If 1, reporting a CorrectedIRS Report Line
End Class
