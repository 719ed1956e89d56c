Namespace ViewModel

    ''' <summary>
    ''' Form 1098-T, tuition statement.
    ''' </summary>
    Public Class IrsForm1098TVM
        Inherits _BaseIrsFormDataVM(Of IrsFormData1098t)

        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        ''' <summary>
        ''' Several of these names differ from the IrsFormData1098t columns; Renames pairs them.
        ''' </summary>
        Public Property AmtQualifiledReceived As String
        Public Property AmtAmountsBilled As String
        Public Property AmtAdjustmentsYear As String
        Public Property AmtScholarships As String
        Public Property AmtInsrefund As String
        Public Property AmtAdjustCsholarships As String
        Public Property IsMethod As Boolean
        Public Property IsGraduate As Boolean
        Public Property IsBegininJanuary As Boolean
        Public Property IsHalfTime As Boolean
        ''' <summary>
        ''' IsGraduate, IsHalfTime and isSolicitedTIN have no entry in Renames.
        ''' </summary>
        Public Property isSolicitedTIN As Boolean

        Public ReadOnly Property F1098TInstruction As String
            Get
                ' The same file name that IrsForm1098EVM uses.
                Return "i1098et.pdf"
            End Get
        End Property

        ''' <summary>
        ''' Comma-separated Column=Property pairs, with the entity column on the left and the
        ''' property here on the right. For example, AmtTuition goes with AmtQualifiledReceived and
        ''' IsAcademicPeriod with IsBegininJanuary.
        ''' </summary>
        Protected Overrides ReadOnly Property Renames As String
            Get
                Return "AmtTuition=AmtQualifiledReceived,AmtRelatedExpenses=AmtAmountsBilled,AmtAdjustments=AmtAdjustmentsYear,AmtGrants=AmtScholarships,AmtRefund=AmtInsrefund,AmtAdjustPriorYear=AmtAdjustCsholarships,IsReportMethod=IsMethod,IsAcademicPeriod=IsBegininJanuary"
            End Get
        End Property

    End Class

End Namespace
