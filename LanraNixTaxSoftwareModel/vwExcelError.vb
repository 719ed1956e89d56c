Imports System

''' <summary>
''' Import errors joined with the filer's name, for the import error report.
''' </summary>
Public Class vwExcelError
    Public Property Id As Int32
    Public Property FilerId As Int32
    Public Property P_NAME As String
    Public Property FEDERALID As String
    Public Property TaxForm As String
    Public Property RowNumber As Int32?
    Public Property RecipientTaxId As String
    Public Property RecipientName As String
    Public Property ErrorMessage As String
    Public Property ImportDate As Date?
End Class
