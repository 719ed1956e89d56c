Imports System

''' <summary>
''' Entity for one Coverdell ESA contribution record.
''' </summary>
Public Class IrsFormData5498Esa
    Public Property Id As Integer
    Public Property RecipientId As Integer
    Public Property RecipientIrsFormDataId As Integer?
    Public Property IrsForm1096Id As Integer?
    Public Property AccountNumber As String
    ''' <summary>
    ''' AcaTests fills the box named by this property with "1,250" and expects "1,250.00" after
    ''' saving and reopening.
    ''' </summary>
    Public Property AmtContributions As Decimal?
    Public Property AmtRollover As Decimal?
    ''' <summary>
    ''' The status flags default to False, so a new record is not void, corrected, printed, e-filed
    ''' or finished.
    ''' </summary>
    Public Property IsVoid As Boolean
    Public Property IsCorrected As Boolean
    Public Property TaxYear As Integer
    Public Property IsPrinted As Boolean
    Public Property ClientId As String
    Public Property IsEFile As Boolean
    Public Property IsFinished As Boolean

    Public Overridable Property Recipient As Recipient

End Class
