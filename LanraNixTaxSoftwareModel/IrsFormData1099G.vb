' Holds one 1099-G record in the same shape as the 1099-DIV class: settable properties, nullable
' amounts, two numbered state groups, status flags and a Recipient object beside RecipientId, with
' no logic of its own.
Imports System

Public Class IrsFormData1099G

	Sub New()

	End Sub

	Public Property Id As Integer
	Public Property RecipientId As Integer
	Public Property RecipientIrsFormDataId As Nullable(Of Integer)
	Public Property IrsForm1096Id As Nullable(Of Integer)
	Public Property AccountNumber As String
	Public Property AmtUnemployment As Nullable(Of Decimal)
	Public Property AmtStateRefunds As Nullable(Of Decimal)
	''' <summary>
	''' Box2TaxYear is a separate nullable year; nothing here ties it to TaxYear.
	''' </summary>
	Public Property Box2TaxYear As Nullable(Of Integer)
	Public Property AmtFederalTax As Nullable(Of Decimal)
	Public Property AmtRTAA As Nullable(Of Decimal)
	Public Property AmtGrants As Nullable(Of Decimal)
	Public Property AmtAgriculture As Nullable(Of Decimal)
	Public Property IsTradeIncome As Boolean
	Public Property AmtMarketGain As Nullable(Of Decimal)
	Public Property State1 As String
	Public Property State2 As String
	Public Property StateIDNo1 As String
	Public Property StateIDNo2 As String
	''' <summary>
	''' Suffixes 1 and 2 pair each state's code, ID number and withholding; for example,
	''' StateTaxWithheld2 belongs with State2 and StateIDNo2.
	''' </summary>
	Public Property StateTaxWithheld1 As Nullable(Of Decimal)
	Public Property StateTaxWithheld2 As Nullable(Of Decimal)
	Public Property IsVoid As Boolean
	Public Property IsCorrected As Boolean
	Public Property TaxYear As Integer
	Public Property IsPrinted As Boolean
	Public Property ClientId As String
	Public Property IsEFile As Boolean
	Public Property IsFinished As Boolean
	Public Overridable Property Recipient() As Recipient
End Class
