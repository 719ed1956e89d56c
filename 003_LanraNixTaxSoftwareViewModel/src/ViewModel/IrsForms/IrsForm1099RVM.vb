Namespace ViewModel

    ''' <summary>
    ''' Form 1099-R, distributions from pensions, annuities, retirement plans and IRAs.
    ''' </summary>
    Public Class IrsForm1099RVM
        Inherits _BaseIrsFormDataVM(Of IrsFormData1099R)

        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        Public Property AmtGrossDistribution As String
        Public Property AmtTaxable As String
        Public Property AmtCapitalGain As String
        Public Property AmtFederalTax As String
        Public Property AmtInsurance As String
        Public Property AmtSecurities As String
        Public Property DistributionCode As String
        Public Property AmtOther As String
        Public Property PercentOther As String
        Public Property YourPercentage As String
        Public Property AmtToIRR As String
        Public Property AmtTotalContribution As String
        Public Property FirstYearOfRoth As String
        Public Property StateTaxWithheld1 As String
        Public Property StateTaxWithheld2 As String
        Public Property StateIdNo1 As String
        Public Property StateIdNo2 As String
        Public Property StateDistribution1 As String
        Public Property StateDistribution2 As String
        Public Property LocalTaxWithheld1 As String
        Public Property LocalTaxWithheld2 As String
        Public Property LocalDistribution1 As String
        Public Property LocalDistribution2 As String
        Public Property Local1 As String
        Public Property Local2 As String
        Public Property State1 As String
        Public Property State2 As String
        Public Property IsNotDetermined As Boolean
        Public Property IsTotalDistribution As Boolean
        Public Property IsIRASEPSIMPLE As Boolean
        Public Property IsFATCA As Boolean

        Public ReadOnly Property F1099RInstruction As String
            Get
                Return "i1099r.pdf"
            End Get
        End Property

    End Class

End Namespace
