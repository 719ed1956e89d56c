Imports System

''' <summary>
''' Entity for one original issue discount record. AmtMaketDiscount is spelled as the screen and
''' its view model spell it.
''' </summary>
Public Class IrsFormData1099Oid
    Public Property Id As Integer
    Public Property RecipientId As Integer
    Public Property RecipientIrsFormDataId As Integer?
    Public Property IrsForm1096Id As Integer?
    Public Property AccountNumber As String
    ''' <summary>
    ''' Every amount here is Decimal?, so a blank box is Nothing and stays distinct from an entered
    ''' 0.00.
    ''' </summary>
    Public Property AmtOriginalIssue As Decimal?
    Public Property AmtPeriodicInterest As Decimal?
    Public Property AmtPenalty As Decimal?
    Public Property AmtFederalTax As Decimal?
    Public Property AmtMaketDiscount As Decimal?
    Public Property AmtAcquisition As Decimal?
    Public Property AmtUsTreasury As Decimal?
    Public Property AmtExpenses As Decimal?
    Public Property AmtBondPremium As Decimal?
    Public Property AmtExemptOID As Decimal?
    Public Property Description1 As String
    Public Property Description2 As String
    ''' <summary>
    ''' This is the first of two state slots. It is matched to StateIDNo1 and StateTaxWithheld1 only
    ''' by the suffix, and nothing here keeps them consistent.
    ''' </summary>
    Public Property State1 As String
    Public Property State2 As String
    Public Property StateIDNo1 As String
    Public Property StateIDNo2 As String
    Public Property StateTaxWithheld1 As Decimal?
    Public Property StateTaxWithheld2 As Decimal?
    Public Property IsFATCA As Boolean
    ''' <summary>
    ''' The name is spelled Noticed here, while the INT, MISC and B records use IsSecondTaxIdNoted.
    ''' Code that maps fields by property name must use this exact spelling for this record.
    ''' </summary>
    Public Property IsSecondTaxIdNoticed As Boolean
    Public Property IsVoid As Boolean
    Public Property IsCorrected As Boolean
    ''' <summary>
    ''' TaxYear is not nullable and reads 0 until it is set.
    ''' </summary>
    Public Property TaxYear As Integer
    Public Property IsPrinted As Boolean
    Public Property ClientId As String
    Public Property IsEFile As Boolean
    Public Property IsFinished As Boolean

    Public Overridable Property Recipient As Recipient

End Class
