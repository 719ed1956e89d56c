Namespace ViewModel

    ''' <summary>
    ''' Form 5498, IRA contribution information. Its instructions are those of Form 1099-R.
    ''' </summary>
    Public Class IrsForm5498VM
        Inherits _BaseIrsFormDataVM(Of IrsFormData5498)

        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        Public Property DateRMD As String
        Public Property AmtIraContributions As String
        Public Property AmtRollover As String
        Public Property AmtRothIraConversion As String
        Public Property AmtRecharacterized As String
        Public Property AmtFairMarket As String
        Public Property AmtLifeInsurance As String
        Public Property IsIRA As Boolean
        Public Property IsSEP As Boolean
        Public Property IsSIMPLE As Boolean
        Public Property IsRothIRA As Boolean
        Public Property AmtSEP As String
        Public Property AmtSIMPLE As String
        Public Property AmtRothIRA As String
        Public Property IsRMD As Boolean
        Public Property AmtRMD As String
        Public Property AmtPostponed As String
        Public Property YearPostponed As String
        Public Property CodePostponed As String
        Public Property AmtRepayments As String
        Public Property CodeRepayments As String
        Public Property AmtAssetFairMarket As String
        Public Property CodeAsset As String

        Public ReadOnly Property F1099RInstruction As String
            Get
                Return "i1099r.pdf"
            End Get
        End Property

    End Class

End Namespace
