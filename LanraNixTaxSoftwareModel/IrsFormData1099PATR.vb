''' <summary>
''' Stores one recipient's form record for a tax year. It holds money amounts, status flags, a link
''' to the recipient through both RecipientId and the Recipient reference, and optional links to a
''' recipient form-data row and a 1096 record.
''' </summary>
Public Class IrsFormData1099Patr
		Public Property Id As Integer
		Public Property RecipientId As Integer
    Public Property RecipientIrsFormDataId As Nullable(Of Integer)
    ''' <summary>
    ''' Nothing when no 1096 record is linked yet.
    ''' </summary>
    Public Property IrsForm1096Id As Nullable(Of Integer)
		Public Property AccountNumber As String

		Public Property IsSecondTaxIdNoticed As Boolean

		''' <summary>
		''' Amounts are nullable, so a blank box stays Nothing instead of reading as zero; check
		''' HasValue before doing arithmetic.
		''' </summary>
		Public Property AmtPatronage As Nullable(Of Decimal)
		Public Property AmtNonPatronage As Nullable(Of Decimal)
		Public Property AmtPerUnit As Nullable(Of Decimal)
		Public Property AmtFederalTax As Nullable(Of Decimal)
		Public Property AmtRedemption As Nullable(Of Decimal)
		Public Property AmtDomestic As Nullable(Of Decimal)
		Public Property AmtInvestment As Nullable(Of Decimal)
		Public Property AmtWorkCredit As Nullable(Of Decimal)
		Public Property AmtAdjustment As Nullable(Of Decimal)
		Public Property AmtOtherCredits As Nullable(Of Decimal)
		Public Property OtherCredits As String
		Public Property IsVoid As Boolean
		Public Property IsCorrected As Boolean
    Public Property TaxYear As Integer
		Public Property IsPrinted As Boolean
		Public Property ClientId As String
		Public Property IsEFile As Boolean
		Public Property IsFinished As Boolean
		 ''' <summary>
		 ''' Overridable lets a derived type change how the related recipient is supplied.
		 ''' </summary>
		 Public Overridable Property Recipient As Recipient 
	End Class
