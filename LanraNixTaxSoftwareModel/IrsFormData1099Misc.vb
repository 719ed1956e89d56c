Imports System

''' <summary>
''' Entity for one miscellaneous income record. Its state boxes use the 01/02 names; PayerStateCode
''' holds the payer's state number.
''' </summary>
Public Class IrsFormData1099Misc
    Public Property Id As Integer
    Public Property RecipientId As Integer
    Public Property RecipientIrsFormDataId As Integer?
    Public Property IrsForm1096Id As Integer?
    ''' <summary>
    ''' The account number is text, so leading zeros are preserved.
    ''' </summary>
    Public Property AccountNumber As String
    Public Property IsFATCA As Boolean
    Public Property IsSecondTaxIdNoted As Boolean
    Public Property AmtRent As Decimal?
    Public Property AmtRoyalties As Decimal?
    Public Property AmtOtherIncome As Decimal?
    Public Property AmtFederalIncomeTaxWithheld As Decimal?
    Public Property AmtFishingBoatProceeds As Decimal?
    Public Property AmtMedicalPayments As Decimal?
    ''' <summary>
    ''' The type is Decimal?, so an empty box is Nothing while an entered zero is 0. The 1096
    ''' summary keeps its own IsNonEeCompensationOn1099Misc flag apart from this amount.
    ''' </summary>
    Public Property AmtNonEeCompensation As Decimal?
    Public Property AmtSubstitutePayInLieuDivOrInt As Decimal?
    ''' <summary>
    ''' Among the payment boxes this is the only Boolean; the others are Decimal?. It therefore has
    ''' no blank state, and a new row reads False.
    ''' </summary>
    Public Property IsSoldResaleProducts5000Plus As Boolean
    Public Property AmtCropInsuranceProceeds As Decimal?
    Public Property AmtExcessGoldParachutePmt As Decimal?
    Public Property AmtGrossProceedsPaidAttorney As Decimal?
    Public Property AmtSection409ADeferrals As Decimal?
    Public Property AmtSection409AIncome As Decimal?
    ''' <summary>
    ''' This is slot 01 of two. StateCode01, PayerStateCode01, AmtTaxWithheldState01 and
    ''' AmtIncomeState01 share the suffix, and the 02 columns form the second slot. Nothing in the
    ''' class keeps one slot's values together.
    ''' </summary>
    Public Property StateCode01 As String
    Public Property StateCode02 As String
    Public Property PayerStateCode01 As String
    Public Property PayerStateCode02 As String
    Public Property AmtTaxWithheldState01 As Decimal?
    Public Property AmtTaxWithheldState02 As Decimal?
    Public Property AmtIncomeState01 As Decimal?
    Public Property AmtIncomeState02 As Decimal?
    Public Property IsVoid As Boolean
    Public Property IsCorrected As Boolean
    ''' <summary>
    ''' TaxYear is not nullable, so an unset year reads 0.
    ''' </summary>
    Public Property TaxYear As Integer
    Public Property IsPrinted As Boolean
    Public Property ClientId As String
    Public Property IsEFile As Boolean
    Public Property IsFinished As Boolean

    Public Overridable Property Recipient As Recipient

End Class
