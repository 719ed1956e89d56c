Imports System

''' <summary>
''' Entity for one record of changes in corporate control and capital structure.
''' </summary>
Public Class IrsFormData1099Cap
    Public Property Id As Integer
    Public Property RecipientId As Integer
    Public Property RecipientIrsFormDataId As Integer?
    Public Property IrsForm1096Id As Integer?
    Public Property AccountNumber As String
    Public Property DateOfSale As Date?
    ''' <summary>
    ''' AcaTests types "1,250" into the screen box found by this property's name and expects
    ''' "1,250.00" back after saving and reopening.
    ''' </summary>
    Public Property AmtAggregate As Decimal?
    ''' <summary>
    ''' The type is Decimal? rather than Integer, so a fractional count such as 12.5 fits and a
    ''' blank count stays Nothing.
    ''' </summary>
    Public Property NumberOfShares As Decimal?
    Public Property ClassesOfStock As String
    Public Property IsVoid As Boolean
    Public Property IsCorrected As Boolean
    Public Property TaxYear As Integer
    Public Property IsPrinted As Boolean
    Public Property ClientId As String
    Public Property IsEFile As Boolean
    Public Property IsFinished As Boolean

    Public Overridable Property Recipient As Recipient

End Class
