Imports System

''' <summary>
''' Entity for one broker proceeds record.
''' </summary>
Public Class IrsFormData1099b
    Public Property Id As Integer
    Public Property RecipientId As Integer
    Public Property RecipientIrsFormDataId As Integer?
    Public Property IrsForm1096Id As Integer?
    Public Property AccountNumber As String
    ''' <summary>
    ''' FORM8949Code and its description are independent strings, and nothing here keeps the
    ''' description in step with the code.
    ''' </summary>
    Public Property FORM8949Code As String
    Public Property FORM8949CodeDescription As String
    Public Property PropertyDescription As String
    ''' <summary>
    ''' The value is kept as text, so leading zeros survive.
    ''' </summary>
    Public Property CUSIP As String
    ''' <summary>
    ''' Both dates are Date?, so an unknown acquisition or sale date stays Nothing.
    ''' </summary>
    Public Property DateAcquired As Date?
    Public Property DateSold As Date?
    ''' <summary>
    ''' The type is Decimal?, so a blank proceeds box is Nothing rather than 0.
    ''' </summary>
    Public Property AmtProceeds As Decimal?
    Public Property AmtCost As Decimal?
    Public Property AmtMarketDiscount As Decimal?
    Public Property AmtWashSales As Decimal?
    Public Property AmtFederalTax As Decimal?
    Public Property AmtCurrentClosedContract As Decimal?
    Public Property AmtPriorOpenContract As Decimal?
    Public Property AmtCurrentOpenContract As Decimal?
    Public Property AmtAggregateProfit As Decimal?
    Public Property AmtBartering As Decimal?
    ''' <summary>
    ''' This is slot 1 of two state slots. State1, StateIDNo1 and StateTaxWithheld1 are linked only
    ''' by their suffix.
    ''' </summary>
    Public Property State1 As String
    Public Property State2 As String
    Public Property StateIDNo1 As String
    Public Property StateIDNo2 As String
    Public Property StateTaxWithheld1 As Decimal?
    Public Property StateTaxWithheld2 As Decimal?
    ''' <summary>
    ''' Each of these flags is its own Boolean that defaults to False. Nothing in the class stops,
    ''' for example, both IsShortTerm and IsLongTerm, or both IsGrossProceeds and IsNetProceeds,
    ''' from being True.
    ''' </summary>
    Public Property IsSecondTaxIdNoted As Boolean
    Public Property IsIrsReported As Boolean
    Public Property IsLongTerm As Boolean
    Public Property IsOrdinary As Boolean
    Public Property IsShortTerm As Boolean
    Public Property IsNoncovered As Boolean
    Public Property IsLossNotAllowed As Boolean
    Public Property IsGrossProceeds As Boolean
    Public Property IsNetProceeds As Boolean
    Public Property IsCollectibles As Boolean
    Public Property IsFATCA As Boolean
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
