Imports System

''' <summary>
''' One flat filer row, the payer half of vwRecipient.
''' </summary>
Public Class vwFiler
    Public Property COMPFEDID As Int32
    Public Property P_NAME As String
    Public Property P_NAME2 As String
    Public Property Location As String
    ''' <summary>
    ''' Stored encrypted, as in vwRecipient.
    ''' </summary>
    Public Property FEDERALID As String
    Public Property P_ADDRLN1 As String
    Public Property P_ADDRLN2 As String
    Public Property FilerCity As String
    Public Property FilerState As String
    Public Property FilerZip As String
    Public Property Phone As String
    Public Property CompContactName As String
    Public Property CompKindOfPayer As String
    Public Property CompKindOfEmployer As String
    Public Property EMail As String
End Class
