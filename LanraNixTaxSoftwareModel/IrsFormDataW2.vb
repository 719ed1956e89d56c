' Holds the values of one W-2 wage statement for a recipient, as flat properties with no logic of
' its own. The amounts are nullable, so a box left blank stays distinct from one holding zero. The
' object links to its recipient both by an integer key and by a navigation property.
Imports System.ComponentModel.DataAnnotations.Schema
Imports System.ComponentModel.DataAnnotations

Public Class IrsFormDataW2
    Public Property RecipientId As Integer
    ''' <summary>
    ''' Nullable, so this record may have no related form-data row.
    ''' </summary>
    Public Property RecipientIrsFormDataId As Nullable(Of Integer)
    Public Property Id As Integer
    Public Property ControlNo As String
    Public Property AmtWages As Nullable(Of Decimal)
    Public Property AmtFedIncomeTWH As Nullable(Of Decimal)
    Public Property AmtSSWages As Nullable(Of Decimal)
    Public Property AmtSSTWH As Nullable(Of Decimal)
    Public Property AmtMedicareWagesTips As Nullable(Of Decimal)
    Public Property AmtMedicareTWH As Nullable(Of Decimal)
    Public Property AmtSSTips As Nullable(Of Decimal)
    Public Property AmtAllocatedTips As Nullable(Of Decimal)
    Public Property AmtDependentCareBenefits As Nullable(Of Decimal)
    Public Property AmtNonqualifiedPlans As Nullable(Of Decimal)
    ''' <summary>
    ''' Box 12 has four code slots, a to d. Each letter pairs CodeX with AmtX and CodeXYear, so
    ''' CodeB belongs with AmtB and CodeBYear.
    ''' </summary>
    Public Property CodeA As String
    Public Property CodeB As String
    Public Property CodeC As String
    Public Property CodeD As String
    Public Property AmtA As Nullable(Of Decimal)
    Public Property AmtB As Nullable(Of Decimal)
    Public Property AmtC As Nullable(Of Decimal)
    Public Property AmtD As Nullable(Of Decimal)
    Public Property CodeAyear As String
    Public Property CodeBYear As String
    Public Property CodeCYear As String
    Public Property CodeDYear As String
    Public Property IsStatutoryEmployee As Boolean
    Public Property IsRetirementPlan As Boolean
    Public Property IsThirdPartySickPay As Boolean
    Public Property OtherLine1 As String
    Public Property OtherLine2 As String
    Public Property OtherLine3 As String
    Public Property OtherLine4 As String
    ''' <summary>
    ''' State and local rows come in two sets, by suffix 1 and 2. All fields ending in 1 describe
    ''' the first row.
    ''' </summary>
    Public Property StateCode1 As String
    Public Property StateCode2 As String
    Public Property StateId1 As String
    Public Property StateId2 As String
    Public Property AmtStateWages1 As Nullable(Of Decimal)
    Public Property AmtStateWages2 As Nullable(Of Decimal)
    Public Property AmtStateIncome1 As Nullable(Of Decimal)
    Public Property AmtStateIncome2 As Nullable(Of Decimal)
    Public Property AmtLocalWages1 As Nullable(Of Decimal)
    Public Property AmtLocalWages2 As Nullable(Of Decimal)
    Public Property AmtLocalIncome1 As Nullable(Of Decimal)
    Public Property AmtLocalIncome2 As Nullable(Of Decimal)
    Public Property LocalityName1 As String
    Public Property LocalityName2 As String
    ''' <summary>
    ''' These flags are separate Booleans, so a record can be void, printed and finished at once.
    ''' </summary>
    Public Property IsVoid As Boolean
    Public Property TaxYear As Integer
    Public Property IsPrinted As Boolean
    Public Property ClientId As String
    Public Property IsFinished As Boolean
    Public Property IsEFile As Boolean
    Public Property VerificationCode As String

    ''' <summary>
    ''' Overridable, so a derived class can override how the recipient is supplied.
    ''' </summary>
    Public Overridable Property Recipient As Recipient

End Class
