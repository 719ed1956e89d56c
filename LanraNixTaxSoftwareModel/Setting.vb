' Plain data record with an identifier, a software id that may be Nothing, and three text fields.
Imports System.ComponentModel.DataAnnotations
Imports System.Data.Entity.ModelConfiguration
Public Class Setting
    Public Property Id As Integer
    Public Property SoftwareId As Integer?
    Public Property SoftwareTitle As String
    Public Property PriorVersion_DirectoryName As String
    Public Property Status As String
End Class
