Imports System

''' <summary>
''' Entity for one real estate transaction record.
''' </summary>
Public Class IrsFormData1099S
    Public Property Id As Integer
    Public Property RecipientId As Integer
    Public Property RecipientIrsFormDataId As Integer?
    Public Property IrsForm1096Id As Integer?
    Public Property AccountNumber As String
    ''' <summary>
    ''' The closing date stays Nothing until it is entered, instead of reading as Date.MinValue.
    ''' </summary>
    Public Property ClosingDate As Date?
    ''' <summary>
    ''' AcaTests types "1,250" into this box by its property name and expects "1,250.00" on
    ''' reopening, so renaming the property breaks that lookup.
    ''' </summary>
    Public Property AmtGrossProceeds As Decimal?
    ''' <summary>
    ''' The three description lines are kept as separate columns.
    ''' </summary>
    Public Property Description1 As String
    Public Property Description2 As String
    Public Property Description3 As String
    ''' <summary>
    ''' These Booleans default to False, so a new record reads as unchecked.
    ''' </summary>
    Public Property IsServices As Boolean
    Public Property IsForeigner As Boolean
    Public Property AmtRealEstateTax As Decimal?
    Public Property IsVoid As Boolean
    Public Property IsCorrected As Boolean
    Public Property TaxYear As Integer
    Public Property IsPrinted As Boolean
    Public Property ClientId As String
    Public Property IsEFile As Boolean
    Public Property IsFinished As Boolean

    Public Overridable Property Recipient As Recipient

End Class
