Imports System

''' <summary>
''' Entity for one HSA, Archer MSA or Medicare Advantage MSA distribution record.
''' </summary>
Public Class IrsFormData1099Sa
    Public Property Id As Integer
    Public Property RecipientId As Integer
    Public Property RecipientIrsFormDataId As Integer?
    Public Property IrsForm1096Id As Integer?
    Public Property AccountNumber As String
    ''' <summary>
    ''' AcaTests fills this box by its property name with "1,250" and expects "1,250.00" back after
    ''' saving and reopening.
    ''' </summary>
    Public Property AmtGrossDistribution As Decimal?
    Public Property AmtEarnings As Decimal?
    ''' <summary>
    ''' The code is a String and is stored exactly as entered.
    ''' </summary>
    Public Property DistributionCode As String
    Public Property AmtFairMarket As Decimal?
    ''' <summary>
    ''' IsHSA, IsArcherMSA and IsMAMSA are separate Booleans. Nothing here requires exactly one of
    ''' them to be True, and all three start False.
    ''' </summary>
    Public Property IsHSA As Boolean
    Public Property IsArcherMSA As Boolean
    Public Property IsMAMSA As Boolean
    Public Property IsVoid As Boolean
    Public Property IsCorrected As Boolean
    Public Property TaxYear As Integer
    Public Property IsPrinted As Boolean
    Public Property ClientId As String
    Public Property IsEFile As Boolean
    Public Property IsFinished As Boolean

    Public Overridable Property Recipient As Recipient

End Class
