Partial Public Class IrsFormW2CUC

    Friend WithEvents Label24_8 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents Label85 As Label
    Friend WithEvents Label87 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents Label89 As Label
    Friend WithEvents Label90 As Label
    Friend WithEvents Label92 As Label
    Friend WithEvents Label94 As Label
    Friend WithEvents Label95 As Label
    Friend WithEvents Label96 As Label
    Friend WithEvents Label98 As Label
    Friend WithEvents Label99 As Label
    Friend WithEvents Label100 As Label
    Friend WithEvents Label101 As Label
    Friend WithEvents Label102 As Label
    Friend WithEvents Label103 As Label
    Friend WithEvents Label104 As Label
    Friend WithEvents Label105 As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents Label107 As Label
    Friend WithEvents Label108 As Label
    Friend WithEvents Label109 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents Label111 As Label
    Friend WithEvents Label112 As Label
    Friend WithEvents Label114 As Label
    Friend WithEvents Label115 As Label
    Friend WithEvents Label116 As Label
    Friend WithEvents Label117 As Label
    Friend WithEvents Label118 As Label
    Friend WithEvents Label119 As Label
    Friend WithEvents Label120 As Label
    Friend WithEvents Label121 As Label
    Friend WithEvents Label123 As Label
    Friend WithEvents Label125 As Label
    Friend WithEvents Label126 As Label
    Friend WithEvents Label127 As Label
    Friend WithEvents Label128 As Label
    Friend WithEvents Label129 As Label
    Friend WithEvents Label130 As Label
    Friend WithEvents Label131 As Label
    Friend WithEvents Label132 As Label
    Friend WithEvents Label133 As Label
    Friend WithEvents Label134 As Label
    Friend WithEvents Label139 As Label
    Friend WithEvents Label145 As Label
    Friend WithEvents Label146 As Label
    Friend WithEvents Label147 As Label
    Friend WithEvents Label148 As Label
    Friend WithEvents Label149 As Label
    Friend WithEvents Label150 As Label
    Friend WithEvents Label151 As Label
    Friend WithEvents Label152 As Label
    Friend WithEvents Label153 As Label
    Friend WithEvents Label154 As Label
    Friend WithEvents Label156 As Label
    Friend WithEvents Label157 As Label
    Friend WithEvents Label158 As Label
    Friend WithEvents Label159 As Label
    Friend WithEvents Label160 As Label
    Friend WithEvents Label161 As Label
    Friend WithEvents Label162 As Label
    Friend WithEvents Label170 As Label
    Friend WithEvents Label172 As Label
    Friend WithEvents Label174 As Label
    Friend WithEvents Label175 As Label
    Friend WithEvents Label177 As Label
    Friend WithEvents Label179 As Label
    Friend WithEvents Label181 As Label
    Friend WithEvents Label183 As Label
    Friend WithEvents Label185 As Label
    Friend WithEvents Label195 As Label
    Friend WithEvents Label196 As Label
    Friend WithEvents Label199 As Label
    Friend WithEvents Label201 As Label
    Friend WithEvents Label202 As Label
    Friend WithEvents Label204 As Label
    Friend WithEvents Label205 As Label
    Friend WithEvents Label206 As Label
    Friend WithEvents Label207 As Label
    Friend WithEvents Label208 As Label
    Friend WithEvents Label209 As Label
    Friend WithEvents Label210 As Label
    Friend WithEvents Label211 As Label
    Friend WithEvents Label212 As Label
    Friend WithEvents Label213 As Label
    Friend WithEvents Label214 As Label
    Friend WithEvents Label223 As Label
    Friend WithEvents Label224 As Label
    Friend WithEvents Label226 As Label
    Friend WithEvents Label227 As Label
    Friend WithEvents Label231 As Label
    Friend WithEvents Label232 As Label
    Friend WithEvents Label233 As Label
    Friend WithEvents Label234 As Label
    Friend WithEvents Label235 As Label
    Friend WithEvents Label236 As Label
    Friend WithEvents Label237 As Label
    Friend WithEvents Label238 As Label
    Friend WithEvents Label239 As Label
    Friend WithEvents Label240 As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Panel15 As Panel
    Friend WithEvents Panel17 As Panel
    Friend WithEvents Panel19 As Panel
    Friend WithEvents Panel20 As Panel
    Friend WithEvents Panel21 As Panel
    Friend WithEvents Panel22 As Panel
    Friend WithEvents Panel23 As Panel
    Friend WithEvents Panel24 As Panel
    Friend WithEvents Panel25 As Panel
    Friend WithEvents Panel26 As Panel
    Friend WithEvents Panel28 As Panel
    Friend WithEvents Panel29 As Panel
    Friend WithEvents Panel30 As Panel
    Friend WithEvents Panel31 As Panel
    Friend WithEvents Panel36 As Panel
    Friend WithEvents Panel37 As Panel
    Friend WithEvents Panel38 As Panel
    Friend WithEvents Panel52 As Panel
    Friend WithEvents Panel53 As Panel
    Friend WithEvents Panel54 As Panel
    Friend WithEvents Panel55 As Panel
    Friend WithEvents Panel56 As Panel
    Friend WithEvents Panel57 As Panel
    Friend WithEvents Panel58 As Panel
    Friend WithEvents Panel59 As Panel
    Friend WithEvents Panel60 As Panel
    Friend WithEvents Panel61 As Panel
    Friend WithEvents Panel62 As Panel
    Friend WithEvents Panel63 As Panel
    Friend WithEvents Panel64 As Panel
    Friend WithEvents Panel65 As Panel
    Friend WithEvents Panel66 As Panel
    Friend WithEvents Panel67 As Panel
    Friend WithEvents Panel68 As Panel
    Friend WithEvents Panel69 As Panel
    Friend WithEvents Panel70 As Panel
    Friend WithEvents Panel71 As Panel
    Friend WithEvents Panel72 As Panel
    Friend WithEvents Panel73 As Panel
    Friend WithEvents Panel74 As Panel
    Friend WithEvents Panel75 As Panel
    Friend WithEvents Panel76 As Panel
    Friend WithEvents Panel77 As Panel
    Friend WithEvents Panel78 As Panel
    Friend WithEvents Panel79 As Panel
    Friend WithEvents Panel80 As Panel
    Friend WithEvents Panel81 As Panel
    Friend WithEvents Panel82 As Panel
    Friend WithEvents Panel83 As Panel
    Friend WithEvents Panel85 As Panel
    Friend WithEvents Panel86 As Panel
    Friend WithEvents Panel87 As Panel
    Friend WithEvents Panel88 As Panel
    Friend WithEvents Panel89 As Panel
    Friend WithEvents Panel90 As Panel
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents chkIsRetirementPlanCorrect As CheckBox
    Friend WithEvents chkIsRetirementPlanReported As CheckBox
    Friend WithEvents chkIsStatutoryEmployeeCorrect As CheckBox
    Friend WithEvents chkIsStatutoryEmployeeReported As CheckBox
    Friend WithEvents chkIsThirdPartySickPayCorrect As CheckBox
    Friend WithEvents chkIsThirdPartySickPayReported As CheckBox
    Friend WithEvents txtAmtLocalTax1Correct As TextBox
    Friend WithEvents txtAmtLocalTax1Reported As TextBox
    Friend WithEvents txtAmtLocalTax2Correct As TextBox
    Friend WithEvents txtAmtLocalTax2Reported As TextBox
    Friend WithEvents txtAmtLocalWages1Correct As TextBox
    Friend WithEvents txtAmtLocalWages1Reported As TextBox
    Friend WithEvents txtAmtLocalWages2Correct As TextBox
    Friend WithEvents txtAmtLocalWages2Reported As TextBox
    Friend WithEvents txtAmtStateTax2Correct As TextBox
    Friend WithEvents txtAmtStateTax2Reported As TextBox
    Friend WithEvents txtAmtStateWages2Correct As TextBox
    Friend WithEvents txtAmtStateWages2Reported As TextBox
    Friend WithEvents txtFederalTaxReported As TextBox
    Friend WithEvents txtLocalityName1Correct As TextBox
    Friend WithEvents txtLocalityName1Reported As TextBox
    Friend WithEvents txtLocalityName2Correct As TextBox
    Friend WithEvents txtLocalityName2Reported As TextBox
    Friend WithEvents txtMedicareWagesCorrect As TextBox
    Friend WithEvents txtMedicareWagesReported As TextBox
    Friend WithEvents txtNonqualifiedPlansCorrect As TextBox
    Friend WithEvents txtNonqualifiedPlansReported As TextBox
    Friend WithEvents txtOtherLine1Correct As TextBox
    Friend WithEvents txtOtherLine1Reported As TextBox
    Friend WithEvents txtOtherLine2Correct As TextBox
    Friend WithEvents txtOtherLine2Reported As TextBox
    Friend WithEvents txtOtherLine3Correct As TextBox
    Friend WithEvents txtOtherLine3Reported As TextBox
    Friend WithEvents txtSStaxReported As TextBox
    Friend WithEvents txtSStipsCorrect As TextBox
    Friend WithEvents txtSStipsReported As TextBox
    Friend WithEvents txtSSwagesCorrect As TextBox
    Friend WithEvents txtSSwagesReported As TextBox
    Friend WithEvents txtStateCode2Correct As TextBox
    Friend WithEvents txtStateId2Correct As TextBox
    Friend WithEvents txtWagesCorrect As TextBox
    Friend WithEvents txtWagesReported As TextBox
    Friend WithEvents txtFilerEIN As TextBox
    Friend WithEvents txtFilerName As TextBox
    Friend WithEvents txtFilerAddress As TextBox
    Friend WithEvents txtRecipientSSN As TextBox
    Friend WithEvents txtRecipientName As TextBox
    Friend WithEvents txtRecipientAddress As TextBox
    Friend WithEvents txtYearCorrected As TextBox
    Friend WithEvents chkIsCorrectedNameOrSSN As CheckBox
    Friend WithEvents txtReportedSSN As TextBox
    Friend WithEvents txtReportedName As TextBox
    Friend WithEvents txtFederalTaxCorrect As TextBox
    Friend WithEvents txtSStaxCorrect As TextBox
    Friend WithEvents txtMedicareTaxReported As TextBox
    Friend WithEvents txtMedicareTaxCorrect As TextBox
    Friend WithEvents txtAllocatedTipsReported As TextBox
    Friend WithEvents txtAllocatedTipsCorrect As TextBox
    Friend WithEvents txtDependentCareReported As TextBox
    Friend WithEvents txtDependentCareCorrect As TextBox
    Friend WithEvents txtReportedCodeA As TextBox
    Friend WithEvents txtCorrectCodeA As TextBox
    Friend WithEvents txtReportedCodeB As TextBox
    Friend WithEvents txtCorrectCodeB As TextBox
    Friend WithEvents txtReportedCodeC As TextBox
    Friend WithEvents txtCorrectCodeC As TextBox
    Friend WithEvents txtReportedCodeD As TextBox
    Friend WithEvents txtCorrectCodeD As TextBox
    Friend WithEvents txtReportedAmtA As TextBox
    Friend WithEvents txtCorrectAmtA As TextBox
    Friend WithEvents txtReportedAmtB As TextBox
    Friend WithEvents txtCorrectAmtB As TextBox
    Friend WithEvents txtReportedAmtC As TextBox
    Friend WithEvents txtCorrectAmtC As TextBox
    Friend WithEvents txtReportedAmtD As TextBox
    Friend WithEvents txtCorrectAmtD As TextBox
    Friend WithEvents txtReportedCodeAyear As TextBox
    Friend WithEvents txtCorrectCodeAyear As TextBox
    Friend WithEvents txtReportedCodeBYear As TextBox
    Friend WithEvents txtCorrectCodeBYear As TextBox
    Friend WithEvents txtReportedCodeCYear As TextBox
    Friend WithEvents txtCorrectCodeCYear As TextBox
    Friend WithEvents txtReportedCodeDYear As TextBox
    Friend WithEvents txtCorrectCodeDYear As TextBox
    Friend WithEvents txtStateCode1Reported As TextBox
    Friend WithEvents txtStateCode1Correct As TextBox
    Friend WithEvents txtStateId1Reported As TextBox
    Friend WithEvents txtStateId1Correct As TextBox
    Friend WithEvents txtAmtStateWages1Reported As TextBox
    Friend WithEvents txtAmtStateWages1Correct As TextBox
    Friend WithEvents txtAmtStateTax1Reported As TextBox
    Friend WithEvents txtAmtStateTax1Correct As TextBox
    Friend WithEvents txtStateCode2Reported As TextBox
    Friend WithEvents txtStateId2Reported As TextBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage

    Private Sub InitializeComponent()
        Me.Label24_8 = New Label()
        Me.Label75 = New Label()
        Me.Label79 = New Label()
        Me.Label85 = New Label()
        Me.Label87 = New Label()
        Me.Label88 = New Label()
        Me.Label89 = New Label()
        Me.Label90 = New Label()
        Me.Label92 = New Label()
        Me.Label94 = New Label()
        Me.Label95 = New Label()
        Me.Label96 = New Label()
        Me.Label98 = New Label()
        Me.Label99 = New Label()
        Me.Label100 = New Label()
        Me.Label101 = New Label()
        Me.Label102 = New Label()
        Me.Label103 = New Label()
        Me.Label104 = New Label()
        Me.Label105 = New Label()
        Me.Label106 = New Label()
        Me.Label107 = New Label()
        Me.Label108 = New Label()
        Me.Label109 = New Label()
        Me.Label110 = New Label()
        Me.Label111 = New Label()
        Me.Label112 = New Label()
        Me.Label114 = New Label()
        Me.Label115 = New Label()
        Me.Label116 = New Label()
        Me.Label117 = New Label()
        Me.Label118 = New Label()
        Me.Label119 = New Label()
        Me.Label120 = New Label()
        Me.Label121 = New Label()
        Me.Label123 = New Label()
        Me.Label125 = New Label()
        Me.Label126 = New Label()
        Me.Label127 = New Label()
        Me.Label128 = New Label()
        Me.Label129 = New Label()
        Me.Label130 = New Label()
        Me.Label131 = New Label()
        Me.Label132 = New Label()
        Me.Label133 = New Label()
        Me.Label134 = New Label()
        Me.Label139 = New Label()
        Me.Label145 = New Label()
        Me.Label146 = New Label()
        Me.Label147 = New Label()
        Me.Label148 = New Label()
        Me.Label149 = New Label()
        Me.Label150 = New Label()
        Me.Label151 = New Label()
        Me.Label152 = New Label()
        Me.Label153 = New Label()
        Me.Label154 = New Label()
        Me.Label156 = New Label()
        Me.Label157 = New Label()
        Me.Label158 = New Label()
        Me.Label159 = New Label()
        Me.Label160 = New Label()
        Me.Label161 = New Label()
        Me.Label162 = New Label()
        Me.Label170 = New Label()
        Me.Label172 = New Label()
        Me.Label174 = New Label()
        Me.Label175 = New Label()
        Me.Label177 = New Label()
        Me.Label179 = New Label()
        Me.Label181 = New Label()
        Me.Label183 = New Label()
        Me.Label185 = New Label()
        Me.Label195 = New Label()
        Me.Label196 = New Label()
        Me.Label199 = New Label()
        Me.Label201 = New Label()
        Me.Label202 = New Label()
        Me.Label204 = New Label()
        Me.Label205 = New Label()
        Me.Label206 = New Label()
        Me.Label207 = New Label()
        Me.Label208 = New Label()
        Me.Label209 = New Label()
        Me.Label210 = New Label()
        Me.Label211 = New Label()
        Me.Label212 = New Label()
        Me.Label213 = New Label()
        Me.Label214 = New Label()
        Me.Label223 = New Label()
        Me.Label224 = New Label()
        Me.Label226 = New Label()
        Me.Label227 = New Label()
        Me.Label231 = New Label()
        Me.Label232 = New Label()
        Me.Label233 = New Label()
        Me.Label234 = New Label()
        Me.Label235 = New Label()
        Me.Label236 = New Label()
        Me.Label237 = New Label()
        Me.Label238 = New Label()
        Me.Label239 = New Label()
        Me.Label240 = New Label()
        Me.Panel7 = New Panel()
        Me.Panel8 = New Panel()
        Me.Panel9 = New Panel()
        Me.Panel10 = New Panel()
        Me.Panel12 = New Panel()
        Me.Panel15 = New Panel()
        Me.Panel17 = New Panel()
        Me.Panel19 = New Panel()
        Me.Panel20 = New Panel()
        Me.Panel21 = New Panel()
        Me.Panel22 = New Panel()
        Me.Panel23 = New Panel()
        Me.Panel24 = New Panel()
        Me.Panel25 = New Panel()
        Me.Panel26 = New Panel()
        Me.Panel28 = New Panel()
        Me.Panel29 = New Panel()
        Me.Panel30 = New Panel()
        Me.Panel31 = New Panel()
        Me.Panel36 = New Panel()
        Me.Panel37 = New Panel()
        Me.Panel38 = New Panel()
        Me.Panel52 = New Panel()
        Me.Panel53 = New Panel()
        Me.Panel54 = New Panel()
        Me.Panel55 = New Panel()
        Me.Panel56 = New Panel()
        Me.Panel57 = New Panel()
        Me.Panel58 = New Panel()
        Me.Panel59 = New Panel()
        Me.Panel60 = New Panel()
        Me.Panel61 = New Panel()
        Me.Panel62 = New Panel()
        Me.Panel63 = New Panel()
        Me.Panel64 = New Panel()
        Me.Panel65 = New Panel()
        Me.Panel66 = New Panel()
        Me.Panel67 = New Panel()
        Me.Panel68 = New Panel()
        Me.Panel69 = New Panel()
        Me.Panel70 = New Panel()
        Me.Panel71 = New Panel()
        Me.Panel72 = New Panel()
        Me.Panel73 = New Panel()
        Me.Panel74 = New Panel()
        Me.Panel75 = New Panel()
        Me.Panel76 = New Panel()
        Me.Panel77 = New Panel()
        Me.Panel78 = New Panel()
        Me.Panel79 = New Panel()
        Me.Panel80 = New Panel()
        Me.Panel81 = New Panel()
        Me.Panel82 = New Panel()
        Me.Panel83 = New Panel()
        Me.Panel85 = New Panel()
        Me.Panel86 = New Panel()
        Me.Panel87 = New Panel()
        Me.Panel88 = New Panel()
        Me.Panel89 = New Panel()
        Me.Panel90 = New Panel()
        Me.TabPage3 = New TabPage()
        Me.chkIsRetirementPlanCorrect = New CheckBox()
        Me.chkIsRetirementPlanReported = New CheckBox()
        Me.chkIsStatutoryEmployeeCorrect = New CheckBox()
        Me.chkIsStatutoryEmployeeReported = New CheckBox()
        Me.chkIsThirdPartySickPayCorrect = New CheckBox()
        Me.chkIsThirdPartySickPayReported = New CheckBox()
        Me.txtAmtLocalTax1Correct = New TextBox()
        Me.txtAmtLocalTax1Reported = New TextBox()
        Me.txtAmtLocalTax2Correct = New TextBox()
        Me.txtAmtLocalTax2Reported = New TextBox()
        Me.txtAmtLocalWages1Correct = New TextBox()
        Me.txtAmtLocalWages1Reported = New TextBox()
        Me.txtAmtLocalWages2Correct = New TextBox()
        Me.txtAmtLocalWages2Reported = New TextBox()
        Me.txtAmtStateTax2Correct = New TextBox()
        Me.txtAmtStateTax2Reported = New TextBox()
        Me.txtAmtStateWages2Correct = New TextBox()
        Me.txtAmtStateWages2Reported = New TextBox()
        Me.txtFederalTaxReported = New TextBox()
        Me.txtLocalityName1Correct = New TextBox()
        Me.txtLocalityName1Reported = New TextBox()
        Me.txtLocalityName2Correct = New TextBox()
        Me.txtLocalityName2Reported = New TextBox()
        Me.txtMedicareWagesCorrect = New TextBox()
        Me.txtMedicareWagesReported = New TextBox()
        Me.txtNonqualifiedPlansCorrect = New TextBox()
        Me.txtNonqualifiedPlansReported = New TextBox()
        Me.txtOtherLine1Correct = New TextBox()
        Me.txtOtherLine1Reported = New TextBox()
        Me.txtOtherLine2Correct = New TextBox()
        Me.txtOtherLine2Reported = New TextBox()
        Me.txtOtherLine3Correct = New TextBox()
        Me.txtOtherLine3Reported = New TextBox()
        Me.txtSStaxReported = New TextBox()
        Me.txtSStipsCorrect = New TextBox()
        Me.txtSStipsReported = New TextBox()
        Me.txtSSwagesCorrect = New TextBox()
        Me.txtSSwagesReported = New TextBox()
        Me.txtStateCode2Correct = New TextBox()
        Me.txtStateId2Correct = New TextBox()
        Me.txtWagesCorrect = New TextBox()
        Me.txtWagesReported = New TextBox()
        Me.txtFilerEIN = New TextBox With {.Name = "txtFilerEIN"}
        Me.txtFilerName = New TextBox With {.Name = "txtFilerName"}
        Me.txtFilerAddress = New TextBox With {.Name = "txtFilerAddress"}
        Me.txtRecipientSSN = New TextBox With {.Name = "txtRecipientSSN"}
        Me.txtRecipientName = New TextBox With {.Name = "txtRecipientName"}
        Me.txtRecipientAddress = New TextBox With {.Name = "txtRecipientAddress"}
        Me.txtYearCorrected = New TextBox With {.Name = "txtYearCorrected"}
        Me.chkIsCorrectedNameOrSSN = New CheckBox With {.Name = "chkIsCorrectedNameOrSSN"}
        Me.txtReportedSSN = New TextBox With {.Name = "txtReportedSSN"}
        Me.txtReportedName = New TextBox With {.Name = "txtReportedName"}
        Me.txtFederalTaxCorrect = New TextBox With {.Name = "txtFederalTaxCorrect"}
        Me.txtSStaxCorrect = New TextBox With {.Name = "txtSStaxCorrect"}
        Me.txtMedicareTaxReported = New TextBox With {.Name = "txtMedicareTaxReported"}
        Me.txtMedicareTaxCorrect = New TextBox With {.Name = "txtMedicareTaxCorrect"}
        Me.txtAllocatedTipsReported = New TextBox With {.Name = "txtAllocatedTipsReported"}
        Me.txtAllocatedTipsCorrect = New TextBox With {.Name = "txtAllocatedTipsCorrect"}
        Me.txtDependentCareReported = New TextBox With {.Name = "txtDependentCareReported"}
        Me.txtDependentCareCorrect = New TextBox With {.Name = "txtDependentCareCorrect"}
        Me.txtReportedCodeA = New TextBox With {.Name = "txtReportedCodeA"}
        Me.txtCorrectCodeA = New TextBox With {.Name = "txtCorrectCodeA"}
        Me.txtReportedCodeB = New TextBox With {.Name = "txtReportedCodeB"}
        Me.txtCorrectCodeB = New TextBox With {.Name = "txtCorrectCodeB"}
        Me.txtReportedCodeC = New TextBox With {.Name = "txtReportedCodeC"}
        Me.txtCorrectCodeC = New TextBox With {.Name = "txtCorrectCodeC"}
        Me.txtReportedCodeD = New TextBox With {.Name = "txtReportedCodeD"}
        Me.txtCorrectCodeD = New TextBox With {.Name = "txtCorrectCodeD"}
        Me.txtReportedAmtA = New TextBox With {.Name = "txtReportedAmtA"}
        Me.txtCorrectAmtA = New TextBox With {.Name = "txtCorrectAmtA"}
        Me.txtReportedAmtB = New TextBox With {.Name = "txtReportedAmtB"}
        Me.txtCorrectAmtB = New TextBox With {.Name = "txtCorrectAmtB"}
        Me.txtReportedAmtC = New TextBox With {.Name = "txtReportedAmtC"}
        Me.txtCorrectAmtC = New TextBox With {.Name = "txtCorrectAmtC"}
        Me.txtReportedAmtD = New TextBox With {.Name = "txtReportedAmtD"}
        Me.txtCorrectAmtD = New TextBox With {.Name = "txtCorrectAmtD"}
        Me.txtReportedCodeAyear = New TextBox With {.Name = "txtReportedCodeAyear"}
        Me.txtCorrectCodeAyear = New TextBox With {.Name = "txtCorrectCodeAyear"}
        Me.txtReportedCodeBYear = New TextBox With {.Name = "txtReportedCodeBYear"}
        Me.txtCorrectCodeBYear = New TextBox With {.Name = "txtCorrectCodeBYear"}
        Me.txtReportedCodeCYear = New TextBox With {.Name = "txtReportedCodeCYear"}
        Me.txtCorrectCodeCYear = New TextBox With {.Name = "txtCorrectCodeCYear"}
        Me.txtReportedCodeDYear = New TextBox With {.Name = "txtReportedCodeDYear"}
        Me.txtCorrectCodeDYear = New TextBox With {.Name = "txtCorrectCodeDYear"}
        Me.txtStateCode1Reported = New TextBox With {.Name = "txtStateCode1Reported"}
        Me.txtStateCode1Correct = New TextBox With {.Name = "txtStateCode1Correct"}
        Me.txtStateId1Reported = New TextBox With {.Name = "txtStateId1Reported"}
        Me.txtStateId1Correct = New TextBox With {.Name = "txtStateId1Correct"}
        Me.txtAmtStateWages1Reported = New TextBox With {.Name = "txtAmtStateWages1Reported"}
        Me.txtAmtStateWages1Correct = New TextBox With {.Name = "txtAmtStateWages1Correct"}
        Me.txtAmtStateTax1Reported = New TextBox With {.Name = "txtAmtStateTax1Reported"}
        Me.txtAmtStateTax1Correct = New TextBox With {.Name = "txtAmtStateTax1Correct"}
        Me.txtStateCode2Reported = New TextBox With {.Name = "txtStateCode2Reported"}
        Me.txtStateId2Reported = New TextBox With {.Name = "txtStateId2Reported"}
        Me.TabControl1 = New TabControl With {.Dock = DockStyle.Fill}
        Me.TabPage1 = New TabPage With {.Text = "Employer and Employee", .BackColor = Color.Silver}
        Me.TabPage2 = New TabPage With {.Text = "Federal Data", .BackColor = Color.Silver}
        Me.SuspendLayout()
        InitializeComponentPart3()
        InitializeComponentPart4()
        Me.TabPage2.Controls.AddRange({Me.Panel7, Me.Panel8, Me.Panel9, Me.Panel10, Me.Panel12, Me.Panel15, Me.Panel17, Me.Panel19, Me.Panel20, Me.Panel21, Me.Panel22, Me.Panel23, Me.Panel24, Me.Panel25, Me.Panel26, Me.Panel28, Me.Panel29, Me.Panel30, Me.Panel31, Me.Panel36, Me.Panel37, Me.Panel38})
        PlainLayout.Arrange(Me.TabPage1, Me.txtFilerEIN, "Employer EIN", _
            Me.txtFilerName, "Employer name", _
            Me.txtFilerAddress, "Employer address", _
            Me.txtRecipientSSN, "Employee SSN", _
            Me.txtRecipientName, "Employee name", _
            Me.txtRecipientAddress, "Employee address", _
            Me.txtYearCorrected, "Year Corrected", _
            Me.chkIsCorrectedNameOrSSN, "Is Corrected Name Or SSN", _
            Me.txtReportedSSN, "Reported SSN", _
            Me.txtReportedName, "Reported Name", _
            Me.txtFederalTaxCorrect, "Federal Tax Correct", _
            Me.txtSStaxCorrect, "SStax Correct", _
            Me.txtMedicareTaxReported, "Medicare Tax Reported", _
            Me.txtMedicareTaxCorrect, "Medicare Tax Correct", _
            Me.txtAllocatedTipsReported, "Allocated Tips Reported", _
            Me.txtAllocatedTipsCorrect, "Allocated Tips Correct", _
            Me.txtDependentCareReported, "Dependent Care Reported", _
            Me.txtDependentCareCorrect, "Dependent Care Correct", _
            Me.txtReportedCodeA, "Reported Code A", _
            Me.txtCorrectCodeA, "Correct Code A", _
            Me.txtReportedCodeB, "Reported Code B", _
            Me.txtCorrectCodeB, "Correct Code B", _
            Me.txtReportedCodeC, "Reported Code C", _
            Me.txtCorrectCodeC, "Correct Code C", _
            Me.txtReportedCodeD, "Reported Code D", _
            Me.txtCorrectCodeD, "Correct Code D", _
            Me.txtReportedAmtA, "Reported Amt A", _
            Me.txtCorrectAmtA, "Correct Amt A", _
            Me.txtReportedAmtB, "Reported Amt B", _
            Me.txtCorrectAmtB, "Correct Amt B", _
            Me.txtReportedAmtC, "Reported Amt C", _
            Me.txtCorrectAmtC, "Correct Amt C", _
            Me.txtReportedAmtD, "Reported Amt D", _
            Me.txtCorrectAmtD, "Correct Amt D", _
            Me.txtReportedCodeAyear, "Reported Code Ayear", _
            Me.txtCorrectCodeAyear, "Correct Code Ayear", _
            Me.txtReportedCodeBYear, "Reported Code BYear", _
            Me.txtCorrectCodeBYear, "Correct Code BYear", _
            Me.txtReportedCodeCYear, "Reported Code CYear", _
            Me.txtCorrectCodeCYear, "Correct Code CYear", _
            Me.txtReportedCodeDYear, "Reported Code DYear", _
            Me.txtCorrectCodeDYear, "Correct Code DYear", _
            Me.txtStateCode1Reported, "State Code1 Reported", _
            Me.txtStateCode1Correct, "State Code1 Correct", _
            Me.txtStateId1Reported, "State Id1 Reported", _
            Me.txtStateId1Correct, "State Id1 Correct", _
            Me.txtAmtStateWages1Reported, "Amt State Wages1 Reported", _
            Me.txtAmtStateWages1Correct, "Amt State Wages1 Correct", _
            Me.txtAmtStateTax1Reported, "Amt State Tax1 Reported", _
            Me.txtAmtStateTax1Correct, "Amt State Tax1 Correct", _
            Me.txtStateCode2Reported, "State Code2 Reported", _
            Me.txtStateId2Reported, "State Id2 Reported")
        Me.TabControl1.TabPages.AddRange({Me.TabPage1, Me.TabPage2, Me.TabPage3})
        Me.Controls.Add(Me.TabControl1)
        Me.ResumeLayout(False)
    End Sub

End Class
