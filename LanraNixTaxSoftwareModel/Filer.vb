' Ties a business entity, through FilerEntityId and the BusinessEntity reference, to its error
' rows, recipients and 1096 form data.
Imports System
Imports System.Collections.Generic

Public Class Filer
    Public Property Id As Int32
    Public Property FilerEntityId As Int32

    Public Overridable Property BusinessEntity As BusinessEntity
    Public Overridable Property ErrorExcels As ICollection(Of ErrorExcel) = New HashSet(Of ErrorExcel)
    Public Overridable Property Recipients As ICollection(Of Recipient) = New HashSet(Of Recipient)
    ''' <summary>
    ''' The empty parentheses change nothing; this is a plain property starting as an empty set.
    ''' </summary>
    Public Overridable Property IrsFormData1096() As ICollection(Of IrsFormData1096) = New HashSet(Of IrsFormData1096)

End Class
