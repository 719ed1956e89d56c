Namespace ViewModel

    ''' <summary>
    ''' Form 1098, mortgage interest statement.
    ''' </summary>
    Public Class IrsForm1098VM
        Inherits _BaseIrsFormDataVM(Of IrsFormData1098)

        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        ''' <summary>
        ''' Origination, OutStandingMor, the address, description and other lines, and MortgagedNum
        ''' are String.
        ''' </summary>
        Public Property Origination As String
        ''' <summary>
        ''' Mortage, RefundOverpaid, MortgageIns and PointPaid are typed Object rather than String.
        ''' </summary>
        Public Property Mortage As Object
        Public Property OutStandingMor As String
        Public Property RefundOverpaid As Object
        Public Property MortgageIns As Object
        Public Property PointPaid As Object
        Public Property HasSameAddress As Boolean
        Public Property PropertyAddress1 As String
        Public Property PropertyAddress2 As String
        Public Property PropertyAddress3 As String
        Public Property PropetyDescription1 As String
        Public Property PropetyDescription2 As String
        Public Property PropetyDescription3 As String
        Public Property PropetyDescription4 As String
        Public Property MortgagedNum As String
        Public Property Other1 As String
        Public Property Other2 As String

        ''' <summary>
        ''' Instruction file name for this form.
        ''' </summary>
        Public ReadOnly Property F1098Instruction As String
            Get
                Return "i1098.pdf"
            End Get
        End Property

        Protected Overrides ReadOnly Property Renames As String
            Get
                ' Comma-separated Column=Property pairs, such as AmtMortgageInterest with Mortage,
                ' OriginationDate with Origination and PropertyDesc1 with PropetyDescription1.
                ' PointPaid, PropertyAddress1 to 3, Other1 and Other2 have no entry here.
                Return "IsSameAddress=HasSameAddress,AmtMortgageInterest=Mortage,AmtOutstanding=OutStandingMor,OriginationDate=Origination,AmtOverPaid=RefundOverpaid,AmtInsurance=MortgageIns,PropertyDesc1=PropetyDescription1,PropertyDesc2=PropetyDescription2,PropertyDesc3=PropetyDescription3,PropertyDesc4=PropetyDescription4,NumberOfMortgage=MortgagedNum"
            End Get
        End Property

    End Class

End Namespace
