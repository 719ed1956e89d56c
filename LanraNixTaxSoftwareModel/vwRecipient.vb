''' <summary>
''' Holds a flat record of values and has no behaviour of its own: every member is an
''' auto-implemented read/write property, so callers set and read fields directly and nothing here
''' checks or formats them.
''' </summary>
Public Class vwRecipient
    ''' <summary>
    ''' Int32 properties start at 0, so an unset value looks the same as a stored zero.
    ''' </summary>
    Public Property COMPFEDID As Int32
    Public Property P_NAME As String
    ''' <summary>
    ''' String properties stay Nothing until assigned, and nothing here replaces that with an empty
    ''' string, so code reading them must allow for Nothing.
    ''' </summary>
    Public Property R_SSN As String
    Public Property R_NAME2 As String
    Public Property R_FNAME As String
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
    ''' Like COMPFEDID, this reads 0 until assigned.
    ''' </summary>
    Public Property PERSID As Int32
    Public Property RecAddress1 As String
    Public Property RecAddress2 As String
    Public Property RecCity As String
    Public Property RecState As String
    Public Property RecZip As String
    Public Property R_MNAME As String
    Public Property R_SUFFIX As String
    Public Property CompContactName As String
    Public Property CompKindOfPayer As String
    Public Property CompKindOfEmployer As String
    Public Property EMail As String
End Class
