Imports System

''' <summary>
''' Entity for one employee stock purchase plan transfer record.
''' </summary>
Public Class IrsFormData3922
    Public Property Id As Integer
    Public Property RecipientId As Integer
    Public Property RecipientIrsFormDataId As Integer?
    Public Property IrsForm1096Id As Integer?
    Public Property AccountNumber As String
    Public Property DateGranted As Date?
    Public Property DateExercised As Date?
    ''' <summary>
    ''' AcaTests uses this property's name to find the box it fills with "1,250", and expects
    ''' "1,250.00" back.
    ''' </summary>
    Public Property AmtFairMarketGrant As Decimal?
    Public Property AmtFairMarketExercise As Decimal?
    ''' <summary>
    ''' This is a separate column from AmtExercisePrice below, and nothing here derives one from the
    ''' other.
    ''' </summary>
    Public Property AmtPricePaid As Decimal?
    ''' <summary>
    ''' The type is Decimal?, so fractional share counts fit.
    ''' </summary>
    Public Property NumberOfShares As Decimal?
    ''' <summary>
    ''' This is a third date alongside DateGranted and DateExercised, and each stays Nothing until
    ''' entered.
    ''' </summary>
    Public Property DateTransferred As Date?
    Public Property AmtExercisePrice As Decimal?
    Public Property IsVoid As Boolean
    Public Property IsCorrected As Boolean
    Public Property TaxYear As Integer
    Public Property IsPrinted As Boolean
    Public Property ClientId As String
    Public Property IsEFile As Boolean
    Public Property IsFinished As Boolean

    Public Overridable Property Recipient As Recipient

End Class
