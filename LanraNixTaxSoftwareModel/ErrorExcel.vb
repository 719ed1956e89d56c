Imports System

''' <summary>
''' One row of a spreadsheet import that failed validation, kept for the import error list.
''' </summary>
Public Class ErrorExcel
    Public Property Id As Integer
    Public Property FilerId As Integer
    Public Property TaxForm As String
    Public Property RowNumber As Integer?
    Public Property RecipientTaxId As String
    Public Property RecipientName As String
    Public Property ErrorMessage As String
    Public Property ImportDate As Date?

    Public Overridable Property Filer As Filer

End Class
