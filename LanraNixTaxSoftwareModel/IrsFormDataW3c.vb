''' <summary>
''' Holds one record of correction data as plain auto-implemented properties with no logic of its
''' own. Most fields come in Reported/Correct pairs for a consumer to compare, beside flags,
''' identifier strings, explanation text and dates.
''' </summary>
Public Class IrsFormDataW3c

#Region "Properties"
    ''' <summary>
    ''' Id and FilerId default to 0 until assigned; nothing here checks that they match an existing
    ''' record.
    ''' </summary>
    Public Property Id As Integer
    Public Property FilerId As Integer
    Public Property YearCorrected As Integer
    ''' <summary>
    ''' These Boolean flags are independent and default to False, so setting one never clears
    ''' another and several can be True together.
    ''' </summary>
    Public Property Is941 As Boolean
    Public Property IsMilitary As Boolean
    Public Property Is943 As Boolean
    Public Property Is944 As Boolean
    Public Property IsCT1 As Boolean
    Public Property IsHouseHold As Boolean
    Public Property IsMedicare As Boolean
    Public Property IsNoneApply As Boolean
    Public Property Is501cNon As Boolean
    Public Property IsStateNon501c As Boolean
    Public Property IsState501c As Boolean
    Public Property IsFedGov As Boolean
    Public Property IsSickPay As Boolean
    Public Property TotalFormCount As Integer
    ''' <summary>
    ''' Identifiers are kept as strings in Correct/Reported pairs, so formatting such as leading
    ''' zeros stays as given.
    ''' </summary>
    Public Property EinCorrect As String
    Public Property EstablishmentCorrect As String
    Public Property StateIdCorrect As String
    Public Property EinReported As String
    Public Property EstablishmentReported As String
    Public Property StateIdReported As String
    ''' <summary>
    ''' Each amount is Nullable(Of Decimal), so Nothing marks an unentered value distinct from 0;
    ''' for example, WagesReported = Nothing with WagesCorrect = 0 differs from both being 0.
    ''' </summary>
    Public Property WagesReported As Nullable(Of Decimal)
    Public Property WagesCorrect As Nullable(Of Decimal)
    Public Property FederalTaxReported As Nullable(Of Decimal)
    Public Property FederalTaxCorrect As Nullable(Of Decimal)
    Public Property SSwagesReported As Nullable(Of Decimal)
    Public Property SSwagesCorrect As Nullable(Of Decimal)
    Public Property SStaxReported As Nullable(Of Decimal)
    Public Property SStaxCorrect As Nullable(Of Decimal)
    Public Property MedicareWagesReported As Nullable(Of Decimal)
    Public Property MedicareWagesCorrect As Nullable(Of Decimal)
    Public Property MedicareTaxReported As Nullable(Of Decimal)
    Public Property MedicareTaxCorrect As Nullable(Of Decimal)
    Public Property SStipsReported As Nullable(Of Decimal)
    Public Property SStipsCorrect As Nullable(Of Decimal)
    Public Property AllocatedTipsReported As Nullable(Of Decimal)
    Public Property AllocatedTipsCorrect As Nullable(Of Decimal)
    Public Property DependentCareReported As Nullable(Of Decimal)
    Public Property DependentCareCorrect As Nullable(Of Decimal)
    Public Property NonqualifiedPlansReported As Nullable(Of Decimal)
    Public Property NonqualifiedPlansCorrect As Nullable(Of Decimal)
    Public Property DeferredCompReported As Nullable(Of Decimal)
    Public Property DeferredCompCorrect As Nullable(Of Decimal)
    Public Property ThirdPartyTaxReported As Nullable(Of Decimal)
    Public Property ThirdPartyTaxCorrect As Nullable(Of Decimal)
    Public Property AmtStateWagesReported As Nullable(Of Decimal)
    Public Property AmtStateWagesCorrect As Nullable(Of Decimal)
    Public Property AmtStateTaxReported As Nullable(Of Decimal)
    Public Property AmtStateTaxCorrect As Nullable(Of Decimal)
    Public Property AmtLocalWagesReported As Nullable(Of Decimal)
    Public Property AmtLocalWagesCorrect As Nullable(Of Decimal)
    Public Property AmtLocalTaxReported As Nullable(Of Decimal)
    Public Property AmtLocalTaxCorrect As Nullable(Of Decimal)
    Public Property Explanation1 As String
    Public Property Explanation2 As String
    ''' <summary>
    ''' IsYes and IsNo are separate Booleans, so both False or both True are possible states.
    ''' </summary>
    Public Property IsYes As Boolean
    Public Property IsNo As Boolean
    ''' <summary>
    ''' Nothing means no date was set, whereas a plain Date would default to its minimum value.
    ''' </summary>
    Public Property ReturnDate As Nullable(Of Date)
    Public Property PreparerTitle As String
    Public Property FilingDate As Nullable(Of Date)
    Public Property EmployerFaxNum As String
    Public Property FILING As String
#End Region

End Class
