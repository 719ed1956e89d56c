Imports System

''' <summary>
''' Entity for one long-term care and accelerated death benefits record.
''' </summary>
Public Class IrsFormData1099Ltc
    Public Property Id As Integer
    Public Property RecipientId As Integer
    Public Property RecipientIrsFormDataId As Integer?
    Public Property IrsForm1096Id As Integer?
    Public Property AccountNumber As String
    ''' <summary>
    ''' These five flags are separate Booleans that start False. Nothing here stops, for example,
    ''' both IsChronically and IsTerminally from being True.
    ''' </summary>
    Public Property IsQualifiedContract As Boolean
    Public Property IsPerDiem As Boolean
    Public Property IsReimbursed As Boolean
    Public Property IsChronically As Boolean
    Public Property IsTerminally As Boolean
    Public Property AmtGrossBenefits As Decimal?
    ''' <summary>
    ''' This is nullable like AmtGrossBenefits, so a blank box stays distinct from an entered 0.00.
    ''' </summary>
    Public Property AmtDeathBenefits As Decimal?
    ''' <summary>
    ''' The tax id is a String, so leading zeros and dashes are kept as typed.
    ''' </summary>
    Public Property InsuredTaxId As String
    Public Property InsuredName1 As String
    Public Property InsuredName2 As String
    Public Property InsuredAddress1 As String
    Public Property InsuredAddress2 As String
    ''' <summary>
    ''' This is Nothing when no certification date was entered, rather than Date.MinValue.
    ''' </summary>
    Public Property DateCertified As Date?
    Public Property IsVoid As Boolean
    Public Property IsCorrected As Boolean
    Public Property TaxYear As Integer
    Public Property IsPrinted As Boolean
    Public Property ClientId As String
    Public Property IsEFile As Boolean
    Public Property IsFinished As Boolean

    Public Overridable Property Recipient As Recipient

End Class
