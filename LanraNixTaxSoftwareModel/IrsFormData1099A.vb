' Carries one acquired-property form record for a recipient: acquisition date, balance and
' fair-market amounts, a liabilities flag, three description lines and status flags.
Imports System.ComponentModel.DataAnnotations
Public Class IrsFormData1099A
	Public Property Id As Integer
	Public Property RecipientId As Integer
	Public Property RecipientIrsFormDataId As Integer?
	Public Property IrsForm1096Id As Integer?
	Public Property AccountNumber As String

	''' <summary>
	''' This Date? and the Decimal? amounts below stay Nothing when not entered, as distinct from a
	''' real zero.
	''' </summary>
	Public Property AcquisitionDate As Date?
	Public Property AmtBalance As Decimal?
	Public Property AmtFairMarket As Decimal?
	Public Property IsLiabilities As Boolean
	Public Property Desc1 As String
	Public Property Desc2 As String
	Public Property Desc3 As String
	Public Property IsVoid As Boolean
	Public Property IsCorrected As Boolean
	Public Property TaxYear As Integer
	Public Property IsPrinted As Boolean


	Public Property ClientId As String
	Public Property IsEFile As Boolean
	Public Property IsFinished As Boolean


	Public Overridable Property Recipient As Recipient



End Class
