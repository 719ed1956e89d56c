Imports System

''' <summary>
''' Entity for one mortgage interest statement. Amounts are nullable, so a blank box stays
''' distinct from an entered zero.
''' </summary>
Public Class IrsFormData1098
    ''' <summary>
    ''' Id is an Integer, so it reads 0 on a new object until a key is assigned.
    ''' </summary>
    Public Property Id As Integer
    Public Property RecipientId As Integer
    ''' <summary>
    ''' This is nullable, unlike RecipientId, so a statement can exist without a link to a recipient
    ''' form record. IrsForm1096Id below works the same way and stays Nothing when no summary row is
    ''' tied to it.
    ''' </summary>
    Public Property RecipientIrsFormDataId As Integer?
    Public Property IrsForm1096Id As Integer?
    Public Property AccountNumber As String
    Public Property IsSameAddress As Boolean
    Public Property AmtMortgageInterest As Decimal?
    Public Property AmtOutstanding As Decimal?
    ''' <summary>
    ''' The type is Date? rather than Date, so an unknown origination date stays Nothing instead of
    ''' reading as Date.MinValue.
    ''' </summary>
    Public Property OriginationDate As Date?
    Public Property AmtOverPaid As Decimal?
    Public Property AmtInsurance As Decimal?
    Public Property AmtPointPaid As Decimal?
    Public Property PropertyAddress1 As String
    Public Property PropertyAddress2 As String
    Public Property PropertyAddress3 As String
    Public Property PropertyDesc1 As String
    Public Property PropertyDesc2 As String
    Public Property PropertyDesc3 As String
    Public Property PropertyDesc4 As String
    ''' <summary>
    ''' The type is Integer?, so the count can be left blank, and a fractional count cannot be
    ''' stored.
    ''' </summary>
    Public Property NumberOfMortgage As Integer?
    Public Property Other1 As String
    Public Property Other2 As String
    Public Property IsVoid As Boolean
    Public Property IsCorrected As Boolean
    ''' <summary>
    ''' TaxYear is not nullable: a row whose year was never set reads 0, not Nothing.
    ''' </summary>
    Public Property TaxYear As Integer
    Public Property IsPrinted As Boolean
    Public Property ClientId As String
    Public Property IsEFile As Boolean
    Public Property IsFinished As Boolean

    Public Overridable Property Recipient As Recipient

End Class
