Imports System

''' <summary>
''' Entity for one retirement distribution record. Percentages are whole numbers.
''' </summary>
Public Class IrsFormData1099R
    Public Property Id As Integer
    Public Property RecipientId As Integer
    Public Property RecipientIrsFormDataId As Integer?
    Public Property IrsForm1096Id As Integer?
    Public Property AccountNumber As String
    Public Property AmtGrossDistribution As Decimal?
    Public Property AmtTaxable As Decimal?
    ''' <summary>
    ''' IsNotDetermined and IsTotalDistribution are independent Booleans that default to False.
    ''' Nothing here stops both from being set, and nothing clears AmtTaxable when IsNotDetermined
    ''' is True.
    ''' </summary>
    Public Property IsNotDetermined As Boolean
    Public Property IsTotalDistribution As Boolean
    Public Property AmtCapitalGain As Decimal?
    Public Property AmtFederalTax As Decimal?
    Public Property AmtInsurance As Decimal?
    Public Property AmtSecurities As Decimal?
    ''' <summary>
    ''' The code is a String, so letters and leading zeros are kept. No list of allowed values is
    ''' enforced in this class.
    ''' </summary>
    Public Property DistributionCode As String
    Public Property IsIRASEPSIMPLE As Boolean
    Public Property AmtOther As Decimal?
    ''' <summary>
    ''' With Integer?, a value such as 12.5 cannot be stored, only 12 or 13. Nothing means a blank
    ''' box and 0 means zero percent.
    ''' </summary>
    Public Property PercentOther As Integer?
    Public Property YourPercentage As Integer?
    Public Property AmtTotalContribution As Decimal?
    Public Property AmtToIRR As Decimal?
    ''' <summary>
    ''' The year is held as Integer? and is Nothing when not entered.
    ''' </summary>
    Public Property FirstYearOfRoth As Integer?
    ''' <summary>
    ''' This is slot 1 of two state slots. State1, StateIDNo1, StateTaxWithheld1 and
    ''' StateDistribution1 belong together only by their suffix.
    ''' </summary>
    Public Property State1 As String
    Public Property State2 As String
    Public Property StateIDNo1 As String
    Public Property StateIDNo2 As String
    Public Property StateTaxWithheld1 As Decimal?
    Public Property StateTaxWithheld2 As Decimal?
    Public Property StateDistribution1 As Decimal?
    Public Property StateDistribution2 As Decimal?
    ''' <summary>
    ''' The local slots follow the same pattern: LocalTaxWithheld1, Local1 and LocalDistribution1
    ''' share suffix 1, and nothing ties them beyond the name.
    ''' </summary>
    Public Property LocalTaxWithheld1 As Decimal?
    Public Property LocalTaxWithheld2 As Decimal?
    Public Property Local1 As String
    Public Property Local2 As String
    Public Property LocalDistribution1 As Decimal?
    Public Property LocalDistribution2 As Decimal?
    Public Property IsFATCA As Boolean
    Public Property IsVoid As Boolean
    Public Property IsCorrected As Boolean
    Public Property TaxYear As Integer
    Public Property IsPrinted As Boolean
    Public Property ClientId As String
    Public Property IsEFile As Boolean
    Public Property IsFinished As Boolean

    Public Overridable Property Recipient As Recipient

End Class
