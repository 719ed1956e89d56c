' Carries one tuition-statement record for a recipient: tuition, expense, adjustment, grant and
' refund amounts, enrollment flags and the usual status flags.
Imports System.ComponentModel.DataAnnotations
Public Class IrsFormData1098t
	Public Property Id As Integer
	Public Property IrsForm1096Id As Integer?
	Public Property IsCorrected As Boolean
	Public Property ServiceProvider As String
	Public Property AccountNumber As String

	''' <summary>
	''' Nullable, so Nothing can mean unanswered as distinct from an explicit False; the same holds
	''' for IsSolicitedTIN and IsReportMethod.
	''' </summary>
	Public Property IsValidSsn As Boolean?
	Public Property IsSolicitedTIN As Boolean?
	Public Property AmtTuition As Decimal?
	Public Property AmtRelatedExpenses As Decimal?
	Public Property IsReportMethod As Boolean?
	Public Property AmtAdjustments As Decimal?
	Public Property AmtGrants As Decimal?
	Public Property AmtAdjustPriorYear As Decimal?
	Public Property IsAcademicPeriod As Boolean
	Public Property IsHalfTime As Boolean
	Public Property IsGraduate As Boolean
	Public Property AmtRefund As Decimal?
	Public Property IsVoid As Boolean
	Public Property IsPrinted As Boolean
	''' <summary>
	''' Holds the tax year; it is named YEAR here where the other form records use TaxYear.
	''' </summary>
	Public Property YEAR As Integer
	Public Property IsFinished As Boolean


	Public Property ClientId As String
	Public Property IsEFile As Boolean
	Public Property RecipientId As Integer
	Public Overridable Property Recipient As Recipient


End Class
