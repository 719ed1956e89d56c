' Plain data record with only auto-properties and no logic: integer keys for a filer and a tax
' form, two text indicators, two year values and a filed flag.
Imports System.ComponentModel.DataAnnotations
Imports System.Data.Entity.ModelConfiguration
Public Class LogEFile
    Public Property Id As Integer
    Public Property FilerId As Integer
    Public Property TaxFormId As Integer
    Public Property FileIndicator As String
    Public Property TargetAgency As String
    Public Property TaxYear As Integer
    Public Property PayYear As Integer
    Public Property IsFiled As Boolean
End Class
