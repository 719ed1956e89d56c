Namespace ViewModel

    ''' <summary>
    ''' Form 1099-PATR, distributions received from cooperatives.
    ''' </summary>
    Public Class IrsForm1099PATRVM
        Inherits _BaseIrsFormDataVM(Of IrsFormData1099Patr)

        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        ''' <summary>
        ''' Renames below saves this property to column IsSecondTaxIdNoticed. If the property is
        ''' renamed without updating that string, the column gets no value on save.
        ''' </summary>
        Public Property IsSecondTaxIdNotice As Boolean
        Public Property AmtPatronage As Object
        Public Property AmtNonPatronage As Object
        Public Property AmtPerUnit As Object
        Public Property AmtFederalTax As Object
        Public Property AmtRedemption As Object
        Public Property AmtDomestic As Object
        Public Property AmtInvestment As Object
        Public Property AmtWorkCredit As Object
        Public Property AmtAdjustment As Object
        Public Property AmtOtherCredits As Object
        Public Property OtherCredits As String

        Public ReadOnly Property F1099PATRInstruction As String
            Get
                Return "i1099patr.pdf"
            End Get
        End Property

        ''' <summary>
        ''' BoxValue splits this string at commas and each pair at "=", with the column first. No
        ''' property here has the column's own name, so the pair is what fills IsSecondTaxIdNoticed.
        ''' </summary>
        Protected Overrides ReadOnly Property Renames As String
            Get
                Return "IsSecondTaxIdNoticed=IsSecondTaxIdNotice"
            End Get
        End Property

    End Class

End Namespace
