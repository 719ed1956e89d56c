' Carries one loan-interest form record for a recipient: the amount, plus flags for void,
' corrected, printed, e-filed and finished states; it holds data only.
Imports System.ComponentModel.DataAnnotations
Public Class IrsFormData1098E
	Public Property Id As Integer
	Public Property RecipientId As Integer
	Public Property RecipientIrsFormDataId As Integer?
	''' <summary>
	''' Nothing when the record is not tied to a 1096.
	''' </summary>
	Public Property IrsForm1096Id As Integer?
	Public Property AccountNumber As String

	Public Property AmtLoanInterest As Decimal?
	Public Property IsFeeIncluded As Boolean
	Public Property IsVoid As Boolean
	Public Property IsCorrected As Boolean
	Public Property TaxYear As Integer
	Public Property IsPrinted As Boolean

	Public Property ClientId As String
	Public Property IsEFile As Boolean
	Public Property IsFinished As Boolean

	Public Overridable Property Recipient As Recipient


End Class
