Namespace ViewModel

    ''' <summary>
    ''' Form 1099-LTC, long-term care and accelerated death benefits.
    ''' </summary>
    Public Class IrsForm1099LtcVM
        Inherits _BaseIrsFormDataVM(Of IrsFormData1099Ltc)

        ''' <summary>
        ''' Only passes the recipient view model on. The table name comes from IrsFormData1099Ltc,
        ''' and columns are matched to these properties by name.
        ''' </summary>
        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        ''' <summary>
        ''' If DateCertified's column is a date, blank text is saved as NULL and other text is
        ''' parsed with CDate.
        ''' </summary>
        Public Property DateCertified As String
        Public Property IsQualifiedContract As Boolean
        Public Property AmtGrossBenefits As Object
        Public Property AmtDeathBenefits As Object
        Public Property IsPerDiem As Boolean
        Public Property IsReimbursed As Boolean
        Public Property InsuredTaxId As String
        Public Property InsuredName1 As String
        Public Property InsuredName2 As String
        Public Property InsuredAddress1 As String
        Public Property InsuredAddress2 As String
        Public Property IsChronically As Boolean
        Public Property IsTerminally As Boolean
        ''' <summary>
        ''' Each checkIs property holds its own value apart from its IsX namesake. BoxValue picks by
        ''' column name, so a column IsChronically reads IsChronically, not checkIsChronically.
        ''' </summary>
        Public Property checkIsChronically As Boolean
        Public Property checkIsPerDiem As Boolean
        Public Property checkIsQualifiedContract As Boolean
        Public Property checkIsReimbursed As Boolean
        Public Property checkIsTerminally As Boolean

        Public ReadOnly Property F1099LtcInstruction As String
            Get
                Return "i1099ltc.pdf"
            End Get
        End Property

    End Class

End Namespace
