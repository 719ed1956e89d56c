Imports System

''' <summary>
''' Entity for one gambling winnings record. It has no account number; WagerType holds the index
''' of the wager type list.
''' </summary>
Public Class IrsFormDataW2g
    Public Property Id As Integer
    Public Property RecipientId As Integer
    Public Property RecipientIrsFormDataId As Integer?
    Public Property IrsForm1096Id As Integer?
    ''' <summary>
    ''' AmtReportWinnings and AmtWagerWinnings are separate Decimal? columns, and nothing here
    ''' derives one from the other.
    ''' </summary>
    Public Property AmtReportWinnings As Decimal?
    Public Property DateWon As Date?
    ''' <summary>
    ''' The value is Nothing when no wager type is chosen. Since it is an index, 0 is a real
    ''' selection: the first entry.
    ''' </summary>
    Public Property WagerType As Integer?
    Public Property AmtFederalTax As Decimal?
    Public Property TransactionName As String
    Public Property RaceName As String
    Public Property AmtWagerWinnings As Decimal?
    Public Property CashierNumber As String
    Public Property WindowNumber As String
    ''' <summary>
    ''' FirstId and SecondId are free text, kept exactly as entered.
    ''' </summary>
    Public Property FirstId As String
    Public Property SecondId As String
    ''' <summary>
    ''' There is only one state slot here (StateName, StateId1, StateWinnings, StateTaxWithheld) and
    ''' one local slot, unlike the two-slot records.
    ''' </summary>
    Public Property StateName As String
    Public Property StateId1 As String
    Public Property StateWinnings As Decimal?
    Public Property StateTaxWithheld As Decimal?
    Public Property LocalWinnings As Decimal?
    Public Property LocalTaxWithheld As Decimal?
    Public Property LocalName As String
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
