Namespace ViewModel

    ''' <summary>
    ''' Form 1099-OID, original issue discount.
    ''' </summary>
    Public Class IrsForm1099oidVM
        Inherits _BaseIrsFormDataVM(Of IrsFormData1099Oid)

        ''' <summary>
        ''' Only passes the recipient view model on. The table comes from IrsFormData1099Oid and its
        ''' columns are matched to these properties by name.
        ''' </summary>
        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        ''' <summary>
        ''' Properties with the Amt prefix are found under the column name itself. A blank value is
        ''' saved as NULL in a number column.
        ''' </summary>
        Public Property AmtOriginalIssue As Object
        Public Property AmtPeriodicInterest As Object
        Public Property AmtPenalty As Object
        Public Property AmtFederalTax As Object
        Public Property AmtMaketDiscount As Object
        Public Property AmtAcquisition As Object
        Public Property Description1 As String
        Public Property Description2 As String
        Public Property AmtUsTreasury As Object
        Public Property AmtExpenses As Object
        Public Property AmtBondPremium As Object
        Public Property AmtExemptOID As Object
        Public Property State1 As String
        Public Property State2 As String
        Public Property StateIDNo1 As String
        Public Property StateIDNo2 As String
        Public Property StateTaxWithheld1 As Object
        Public Property StateTaxWithheld2 As Object
        ''' <summary>
        ''' This class gives no Renames, so these two flags are matched on save by their own names
        ''' only.
        ''' </summary>
        Public Property IsFATCA As Boolean
        Public Property IsSecondTaxIdNoticed As Boolean

        Public ReadOnly Property F1099OidInstruction As String
            Get
                Return "i1099oid.pdf"
            End Get
        End Property

    End Class

End Namespace
