Namespace ViewModel

    ''' <summary>
    ''' Form 1099-PATR, distributions received from cooperatives.
    ''' </summary>
    Public Class IrsForm1099PATRVM
        Inherits _BaseIrsFormDataVM(Of IrsFormData1099Patr)

        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        Public Property IsSecondTaxIdNotice As Boolean
        Public Property AmtPatronage As String
        Public Property AmtNonPatronage As String
        Public Property AmtPerUnit As String
        Public Property AmtFederalTax As String
        Public Property AmtRedemption As String
        Public Property AmtDomestic As String
        Public Property AmtInvestment As String
        Public Property AmtWorkCredit As String
        Public Property AmtAdjustment As String
        Public Property AmtOtherCredits As String
        Public Property OtherCredits As String

        Public ReadOnly Property F1099PATRInstruction As String
            Get
                Return "i1099patr.pdf"
            End Get
        End Property

        Protected Overrides ReadOnly Property Renames As String
            Get
                Return "IsSecondTaxIdNoticed=IsSecondTaxIdNotice"
            End Get
        End Property

    End Class

End Namespace
