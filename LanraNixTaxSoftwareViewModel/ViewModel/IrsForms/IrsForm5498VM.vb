Namespace ViewModel

    ''' <summary>
    ''' Form 5498, IRA contribution information. Its instructions are those of Form 1099-R.
    ''' </summary>
    Public Class IrsForm5498VM
        Inherits _BaseIrsFormDataVM(Of IrsFormData5498)

        ''' <summary>
        ''' Only passes the recipient view model on. The table comes from IrsFormData5498 and its
        ''' columns are filled from these properties by name.
        ''' </summary>
        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        ''' <summary>
        ''' If DateRMD's column is a date, blank text is stored as NULL and other text is parsed
        ''' with CDate.
        ''' </summary>
        Public Property DateRMD As String
        Public Property AmtIraContributions As Object
        Public Property AmtRollover As Object
        Public Property AmtRothIraConversion As Object
        Public Property AmtRecharacterized As Object
        Public Property AmtFairMarket As Object
        Public Property AmtLifeInsurance As Object
        ''' <summary>
        ''' The account-type flags are saved as they stand: a Boolean column gets the flag, a text
        ''' column gets "True" or "False".
        ''' </summary>
        Public Property IsIRA As Boolean
        Public Property IsSEP As Boolean
        Public Property IsSIMPLE As Boolean
        Public Property IsRothIRA As Boolean
        Public Property AmtSEP As Object
        Public Property AmtSIMPLE As Object
        Public Property AmtRothIRA As Object
        Public Property IsRMD As Boolean
        Public Property AmtRMD As Object
        Public Property AmtPostponed As Object
        ''' <summary>
        ''' YearPostponed is text. For an Integer column, commas are removed and it goes through
        ''' CInt, so "2,023" would become 2023; blank becomes NULL.
        ''' </summary>
        Public Property YearPostponed As String
        Public Property CodePostponed As String
        Public Property AmtRepayments As Object
        Public Property CodeRepayments As String
        Public Property AmtAssetFairMarket As Object
        Public Property CodeAsset As String

        Public ReadOnly Property F1099RInstruction As String
            Get
                Return "i1099r.pdf"
            End Get
        End Property

    End Class

End Namespace
