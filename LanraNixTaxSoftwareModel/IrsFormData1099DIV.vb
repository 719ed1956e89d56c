' Holds one 1099-DIV record as settable properties with no logic of its own. Amounts are nullable
' decimals, up to two state entries sit in numbered property groups, Boolean flags carry record
' status, and Recipient holds a related object beside the integer RecipientId.
Imports System

Public Class IrsFormData1099Div

	''' <summary>
	''' Sets nothing, so a new instance starts with integers at 0, Booleans False, and strings and
	''' nullable values Nothing.
	''' </summary>
	Sub New()

	End Sub

	Public Property Id As Integer
	Public Property RecipientId As Integer
	Public Property IrsForm1096Id As Nullable(Of Integer)
	Public Property RecipientIrsFormDataId As Nullable(Of Integer)
	Public Property AccountNumber As String
	Public Property IsFATCA As Boolean
	Public Property IsSecondTaxIdNoted As Boolean
	''' <summary>
	''' Amounts are Nullable, so Nothing stays distinct from an entered zero.
	''' </summary>
	Public Property AmtTotalDividends As Nullable(Of Decimal)
	Public Property AmtQualifiedDividends As Nullable(Of Decimal)
	Public Property AmtTotalCapital As Nullable(Of Decimal)
	Public Property AmtSec1250Gain As Nullable(Of Decimal)
	Public Property AmtSec1202Gain As Nullable(Of Decimal)
	Public Property AmtCollectibles As Nullable(Of Decimal)
	Public Property AmtNonDividend As Nullable(Of Decimal)
	Public Property AmtFederalTax As Nullable(Of Decimal)
	Public Property AmtExpenses As Nullable(Of Decimal)
	Public Property AmtForeignTax As Nullable(Of Decimal)
	Public Property CountryPossession As String
	Public Property AmtCashLiquidation As Nullable(Of Decimal)
	Public Property AmtNonCashLiquidation As Nullable(Of Decimal)
	Public Property AmtExemptInterest As Nullable(Of Decimal)
	Public Property AmtBondInterest As Nullable(Of Decimal)
	Public Property State1 As String
	Public Property State2 As String
	Public Property StateIDNo1 As String
	Public Property StateIDNo2 As String
	Public Property StateTaxWithheld1 As Nullable(Of Decimal)
	Public Property StateTaxWithheld2 As Nullable(Of Decimal)
	Public Property IsVoid As Boolean
	Public Property IsCorrected As Boolean
	Public Property TaxYear As Integer
	Public Property IsPrinted As Boolean
	Public Property ClientId As String
	Public Property IsEFile As Boolean
	Public Property IsFinished As Boolean

	''' <summary>
	''' Nothing in this class keeps this object and RecipientId in step; each is set on its own.
	''' </summary>
	Public Overridable Property Recipient As Recipient

End Class
