Namespace ViewModel
    ''' <summary>
    ''' One 1099-MISC (table IrsFormData1099Misc). Boxes 1-3 are kept as typed, the other amounts as
    ''' ValidationList.CheckAmtField gives them (blank = Nothing).
    ''' </summary>
    Public Class IrsForm1099miscVM
        Inherits _BaseIrsFormVM

        ''' <summary>
        ''' Check boxes saved as IsSoldResaleProducts5000Plus, IsFATCA and IsSecondTaxIdNoted.
        ''' </summary>
        Public Property HasPayerMadeDirectSalesGt5000 As Boolean
        Public Property IsFatcaFilingRequirement As Boolean
        Public Property IsSecondTaxIdNotice As Boolean
        ''' <summary>
        ''' Text boxes; UpdateTaxData converts them with the same Amount call as the Decimal? boxes.
        ''' </summary>
        Public Property Rents As String
        Public Property Royalties As String
        Public Property OtherIncome As String
        Public Property FederalTaxWithheld As Decimal?
        Public Property FishingBoatProceeds As Decimal?
        Public Property PmtMedicalAndHealthCare As Decimal?
        Public Property NonEmployeeCompensation As Decimal?
        Public Property PmtSubstituteInLieuOfDivOrInt As Decimal?
        Public Property CropInsuranceProceeds As Decimal?
        Public Property PmtExcessGoldenParachute As Decimal?
        Public Property PmtGrossProceedsToAttorney As Decimal?
        Public Property Section409ADeferrals As Decimal?
        Public Property Section409AIncome As Decimal?
        ''' <summary>
        ''' Set 1 fills StateCode01, PayerStateCode01, AmtIncomeState01 and AmtTaxWithheldState01;
        ''' set 2 fills the matching 02 columns.
        ''' </summary>
        Public Property StateCode1 As String
        Public Property StateCode2 As String
        Public Property StateId1 As String
        Public Property StateId2 As String
        Public Property StateIncome1 As Decimal?
        Public Property StateIncome2 As Decimal?
        Public Property StateTaxWithheld1 As Decimal?
        Public Property StateTaxWithheld2 As Decimal?

        Public ReadOnly Property F1099MiscInstruction As String
            Get
                Return "i1099msc.pdf"
            End Get
        End Property

        Public Sub New(currentRecipientVm As RecipientVM)
            ' No table is passed here; the base learns it from TaxTable.
            MyBase.New(currentRecipientVm)
        End Sub

        ''' <summary>
        ''' The table that SaveTaxData writes to.
        ''' </summary>
        Protected Overrides ReadOnly Property TaxTable As String
            Get
                Return "IrsFormData1099Misc"
            End Get
        End Property

        ''' <summary>
        ''' Saves the form (a new one when TransId is empty). Empty result = saved.
        ''' </summary>
        Public Overrides Function UpdateTaxData() As Dictionary(Of String, String)
            ' Maps each property to its column, and many names differ, such as Rents to AmtRent
            ' and StateId1 to PayerStateCode01. A new box therefore needs an entry here as well as
            ' a property. Every amount, text or Decimal?, goes through Amount before it is saved.
            Return SaveTaxData(New Dictionary(Of String, Object) From {
                {"IsFATCA", IsFatcaFilingRequirement}, {"IsSecondTaxIdNoted", IsSecondTaxIdNotice},
                {"IsSoldResaleProducts5000Plus", HasPayerMadeDirectSalesGt5000},
                {"AmtRent", Amount(Rents)}, {"AmtRoyalties", Amount(Royalties)}, {"AmtOtherIncome", Amount(OtherIncome)},
                {"AmtFederalIncomeTaxWithheld", Amount(FederalTaxWithheld)}, {"AmtFishingBoatProceeds", Amount(FishingBoatProceeds)},
                {"AmtMedicalPayments", Amount(PmtMedicalAndHealthCare)}, {"AmtNonEeCompensation", Amount(NonEmployeeCompensation)},
                {"AmtSubstitutePayInLieuDivOrInt", Amount(PmtSubstituteInLieuOfDivOrInt)},
                {"AmtCropInsuranceProceeds", Amount(CropInsuranceProceeds)}, {"AmtExcessGoldParachutePmt", Amount(PmtExcessGoldenParachute)},
                {"AmtGrossProceedsPaidAttorney", Amount(PmtGrossProceedsToAttorney)},
                {"AmtSection409ADeferrals", Amount(Section409ADeferrals)}, {"AmtSection409AIncome", Amount(Section409AIncome)},
                {"StateCode01", StateCode1}, {"StateCode02", StateCode2}, {"PayerStateCode01", StateId1}, {"PayerStateCode02", StateId2},
                {"AmtIncomeState01", Amount(StateIncome1)}, {"AmtIncomeState02", Amount(StateIncome2)},
                {"AmtTaxWithheldState01", Amount(StateTaxWithheld1)}, {"AmtTaxWithheldState02", Amount(StateTaxWithheld2)}})
        End Function
    End Class
End Namespace
