Imports System

''' <summary>
''' Annual summary and transmittal, one per filer, form type and filing method. Totals are not
''' nullable, because callers add two rows together.
''' </summary>
Public Class IrsFormData1096
    Public Property Id As Integer
    Public Property FilerId As Integer
    ''' <summary>
    ''' The form table the summary covers, e.g. "IrsFormData1099Misc".
    ''' </summary>
    Public Property FormType As String
    Public Property TotalFormCount As Integer
    Public Property FederalTaxWithheld As Decimal
    Public Property TotalReportedAmount As Decimal
    Public Property IsNonEeCompensationOn1099Misc As Boolean
    Public Property ContactName As String
    Public Property ContactPhone As String
    Public Property ContactEmail As String
    Public Property ContactFax As String
    Public Property IsCorrected As Boolean
    Public Property TaxYear As Integer
    Public Property FILING As String

    Public Overridable Property Filer As Filer

End Class
