Namespace ViewModel

    ''' <summary>
    ''' Form 1099-DIV, dividends and distributions.
    ''' </summary>
    Public Class IrsForm1099divVM
        Inherits _BaseIrsFormDataVM(Of IrsFormData1099Div)

        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        ''' <summary>
        ''' These amounts are String, but on save they are converted like Object ones: for a Decimal
        ''' column "1,000" becomes 1000 and a blank box becomes NULL.
        ''' </summary>
        Public Property TotalDividends As String
        Public Property QualifiedDividends As String
        Public Property TotalCapital As String
        Public Property Sec1250Gain As String
        Public Property Sec1202Gain As String
        Public Property Collectibles As String
        Public Property ForeignTax As String
        Public Property NonDividend As String
        Public Property FederalTax As String
        Public Property Expenses As String
        Public Property CountryPossession As String
        Public Property CashLiquidation As String
        Public Property NonCashLiquidation As String
        Public Property ExemptInterest As Object
        Public Property BondInterest As Object
        Public Property State1 As String
        Public Property State2 As String
        Public Property StateIDNo1 As String
        Public Property StateIDNo2 As String
        Public Property StateTaxWithheld1 As Object
        Public Property StateTaxWithheld2 As Object
        ''' <summary>
        ''' Saved into column IsFATCA through Renames below.
        ''' </summary>
        Public Property IsFatcaFilingRequirement As Boolean
        ''' <summary>
        ''' Saved into column IsSecondTaxIdNoted through Renames below.
        ''' </summary>
        Public Property IsSecondTaxIdNotice As Boolean

        Public ReadOnly Property F1099DivInstruction As String
            Get
                Return "i1099div.pdf"
            End Get
        End Property

        ''' <summary>
        ''' Two Column=Property pairs, split at the comma. A property without a pair is read under
        ''' the column's name, or under that name minus Amt, so a column AmtTotalDividends would be
        ''' filled from TotalDividends.
        ''' </summary>
        Protected Overrides ReadOnly Property Renames As String
            Get
                Return "IsFATCA=IsFatcaFilingRequirement,IsSecondTaxIdNoted=IsSecondTaxIdNotice"
            End Get
        End Property

    End Class

End Namespace
