Namespace ViewModel

    ''' <summary>
    ''' Form W-2, wage and tax statement.
    ''' </summary>
    Public Class IrsFormW2VM
        Inherits _BaseIrsFormDataVM(Of IrsFormDataW2)

        ''' <summary>
        ''' Only passes the recipient view model on. The table comes from IrsFormDataW2, the same
        ''' table the W-3 totals are summed from.
        ''' </summary>
        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        Public Property ControlNo As String
        ''' <summary>
        ''' The amounts are text. On save, column AmtWages is filled from Wages because BoxValue
        ''' drops the Amt prefix, and ToDbValue turns "52,000.00" into 52000.00 and a blank box into
        ''' NULL. The W-3 sums these Amt columns.
        ''' </summary>
        Public Property Wages As String
        Public Property FedIncomeTWH As String
        Public Property SSWages As String
        Public Property SSTWH As String
        Public Property MedicareWagesTips As String
        Public Property MedicareTWH As String
        Public Property SSTips As String
        Public Property AllocatedTips As String
        Public Property VerificationCode As String
        Public Property DependentCareBenefits As String
        Public Property NonqualifiedPlans As String
        ''' <summary>
        ''' Slots A to D match CodeA–CodeD and AmtA–AmtD by name. The W-3 adds AmtX for each slot
        ''' whose CodeX is in its DeferredCodes list.
        ''' </summary>
        Public Property CodeA As String
        Public Property CodeB As String
        Public Property CodeC As String
        Public Property CodeD As String
        Public Property AmtA As String
        Public Property AmtB As String
        Public Property AmtC As String
        Public Property AmtD As String
        ''' <summary>
        ''' A Boolean column gets the flag itself; a text column gets "True" or "False".
        ''' </summary>
        Public Property IsStatutoryEmployee As Boolean
        Public Property IsRetirementPlan As Boolean
        Public Property IsThirdPartySickPay As Boolean
        Public Property OtherLine1 As String
        Public Property OtherLine2 As String
        Public Property OtherLine3 As String
        Public Property OtherLine4 As String
        ''' <summary>
        ''' The W-3 groups W-2s by StateCode and StateId, slot 1 and slot 2 alike. A code left blank
        ''' keeps that slot out of the per-state rows.
        ''' </summary>
        Public Property StateCode1 As String
        Public Property StateCode2 As String
        Public Property StateId1 As String
        Public Property StateId2 As String
        ''' <summary>
        ''' StateWages1 fills column AmtStateWages1, which the W-3 per-state totals sum. The other
        ''' state and local amounts work the same way.
        ''' </summary>
        Public Property StateWages1 As String
        Public Property StateWages2 As String
        Public Property StateIncome1 As String
        Public Property StateIncome2 As String
        Public Property LocalWages1 As String
        Public Property LocalWages2 As String
        Public Property LocalIncome1 As String
        Public Property LocalIncome2 As String
        Public Property LocalityName1 As String
        Public Property LocalityName2 As String

        Public ReadOnly Property Fw2Instruction As String
            Get
                Return "iw2w3.pdf"
            End Get
        End Property

    End Class

End Namespace
