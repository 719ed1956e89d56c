''' <summary>
''' Stores one recipient's form record for a tax year with three nullable amounts and a set of
''' Boolean flags. It carries the same recipient, form-data and 1096 links and the same status flags
''' as the PATR record.
''' </summary>
Public Class IrsFormData1099Q
	Public Property Id As Integer
	Public Property RecipientId As Integer

  Public Property RecipientIrsFormDataId As Nullable(Of Integer)
  ''' <summary>
  ''' Nothing when no 1096 record is linked yet.
  ''' </summary>
  Public Property IrsForm1096Id As Nullable(Of Integer)
	Public Property AccountNumber As String

	Public Property AmtGrossDistribution As Nullable(Of Decimal)
	Public Property AmtEarnings As Nullable(Of Decimal)
	Public Property AmtBasis As Nullable(Of Decimal)
	Public Property IsTrustee As Boolean
	Public Property IsPrivate As Boolean
	Public Property IsState As Boolean
	Public Property IsCoverdell As Boolean
	Public Property IsBeneficiary As Boolean
	Public Property IsVoid As Boolean
	Public Property IsCorrected As Boolean
  Public Property TaxYear As Integer
	Public Property IsPrinted As Boolean
	Public Property ClientId As String
	Public Property IsEFile As Boolean
	Public Property IsFinished As Boolean
	Public Overridable Property Recipient As Recipient
	 
	End Class
