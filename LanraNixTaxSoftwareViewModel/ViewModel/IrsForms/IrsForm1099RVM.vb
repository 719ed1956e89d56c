Namespace ViewModel

    ''' <summary>
    ''' Form 1099-R, distributions from pensions, annuities, retirement plans and IRAs.
    ''' </summary>
    Public Class IrsForm1099RVM
        Inherits _BaseIrsFormDataVM(Of IrsFormData1099R)

        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        ''' <summary>
        ''' These amounts already carry the Amt prefix, so BoxValue finds them by the column name
        ''' itself. For a number column, an Object box is trimmed, its commas are removed and it is
        ''' converted, so "2,400" becomes 2400 and blank becomes NULL.
        ''' </summary>
        Public Property AmtGrossDistribution As Object
        Public Property AmtTaxable As Object
        Public Property AmtCapitalGain As Object
        Public Property AmtFederalTax As Object
        Public Property AmtInsurance As Object
        Public Property AmtSecurities As Object
        Public Property DistributionCode As String
        Public Property AmtOther As Object
        ''' <summary>
        ''' The percentages are text. For a numeric column, "50" is saved as 50 and a blank box as
        ''' NULL; a text column stores them as typed.
        ''' </summary>
        Public Property PercentOther As String
        Public Property YourPercentage As String
        Public Property AmtToIRR As Object
        Public Property AmtTotalContribution As Object
        Public Property FirstYearOfRoth As String
        Public Property StateTaxWithheld1 As Object
        Public Property StateTaxWithheld2 As Object
        Public Property StateIdNo1 As String
        Public Property StateIdNo2 As String
        ''' <summary>
        ''' State and local figures come in two slots. The base class's SecondStateDataMessage asks
        ''' for slot 2 only when a second state has withholding.
        ''' </summary>
        Public Property StateDistribution1 As Object
        Public Property StateDistribution2 As Object
        Public Property LocalTaxWithheld1 As Object
        Public Property LocalTaxWithheld2 As Object
        Public Property LocalDistribution1 As Object
        Public Property LocalDistribution2 As Object
        Public Property Local1 As String
        Public Property Local2 As String
        Public Property State1 As String
        Public Property State2 As String
        ''' <summary>
        ''' A Boolean column gets the flag itself; a text column gets "True" or "False".
        ''' </summary>
        Public Property IsNotDetermined As Boolean
        Public Property IsTotalDistribution As Boolean
        Public Property IsIRASEPSIMPLE As Boolean
        Public Property IsFATCA As Boolean

        ''' <summary>
        ''' Returns a bare file name with no folder.
        ''' </summary>
        Public ReadOnly Property F1099RInstruction As String
            Get
                Return "i1099r.pdf"
            End Get
        End Property

    End Class

End Namespace
