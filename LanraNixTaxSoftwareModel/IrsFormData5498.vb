Imports System

''' <summary>
''' Entity for one IRA contribution record.
''' </summary>
Public Class IrsFormData5498
    Public Property Id As Integer
    Public Property RecipientId As Integer
    Public Property RecipientIrsFormDataId As Integer?
    Public Property IrsForm1096Id As Integer?
    Public Property AccountNumber As String
    Public Property AmtIraContributions As Decimal?
    Public Property AmtRollover As Decimal?
    Public Property AmtRothIraConversion As Decimal?
    Public Property AmtRecharacterized As Decimal?
    Public Property AmtFairMarket As Decimal?
    Public Property AmtLifeInsurance As Decimal?
    ''' <summary>
    ''' IsIRA, IsSEP, IsSIMPLE and IsRothIRA are independent Booleans that all start False, so
    ''' nothing here limits a record to one account kind.
    ''' </summary>
    Public Property IsIRA As Boolean
    Public Property IsSEP As Boolean
    Public Property IsSIMPLE As Boolean
    Public Property IsRothIRA As Boolean
    ''' <summary>
    ''' AmtSEP, AmtSIMPLE and AmtRothIRA are not linked to the flags above, so an amount can be
    ''' filled while its flag is False.
    ''' </summary>
    Public Property AmtSEP As Decimal?
    Public Property AmtSIMPLE As Decimal?
    Public Property AmtRothIRA As Decimal?
    ''' <summary>
    ''' IsRMD, DateRMD and AmtRMD are stored separately, and the class does not clear the date or
    ''' amount when the flag is False.
    ''' </summary>
    Public Property IsRMD As Boolean
    Public Property DateRMD As Date?
    Public Property AmtRMD As Decimal?
    Public Property AmtPostponed As Decimal?
    ''' <summary>
    ''' The year is an Integer? and is Nothing when blank.
    ''' </summary>
    Public Property YearPostponed As Integer?
    ''' <summary>
    ''' Each code is a String kept as entered, beside its amount.
    ''' </summary>
    Public Property CodePostponed As String
    Public Property AmtRepayments As Decimal?
    Public Property CodeRepayments As String
    Public Property AmtAssetFairMarket As Decimal?
    Public Property CodeAsset As String
    Public Property IsVoid As Boolean
    Public Property IsCorrected As Boolean
    Public Property TaxYear As Integer
    Public Property IsPrinted As Boolean
    Public Property ClientId As String
    Public Property IsEFile As Boolean
    Public Property IsFinished As Boolean

    Public Overridable Property Recipient As Recipient

End Class
