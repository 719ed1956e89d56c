Namespace ViewModel

    ''' <summary>
    ''' Form 1099-OID, original issue discount.
    ''' </summary>
    Public Class IrsForm1099oidVM
        Inherits _BaseIrsFormDataVM(Of IrsFormData1099Oid)

        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        Public Property AmtOriginalIssue As String
        Public Property AmtPeriodicInterest As String
        Public Property AmtPenalty As String
        Public Property AmtFederalTax As String
        Public Property AmtMaketDiscount As String
        Public Property AmtAcquisition As String
        Public Property Description1 As String
        Public Property Description2 As String
        Public Property AmtUsTreasury As String
        Public Property AmtExpenses As String
        Public Property AmtBondPremium As String
        Public Property AmtExemptOID As String
        Public Property State1 As String
        Public Property State2 As String
        Public Property StateIDNo1 As String
        Public Property StateIDNo2 As String
        Public Property StateTaxWithheld1 As String
        Public Property StateTaxWithheld2 As String
        Public Property IsFATCA As Boolean
        Public Property IsSecondTaxIdNoticed As Boolean

        Public ReadOnly Property F1099OidInstruction As String
            Get
                Return "i1099oid.pdf"
            End Get
        End Property

    End Class

End Namespace
