Partial Class IrsFormw2UC
    Private Sub InitializeComponent()
        Me.lblFormYear = New Label With {.Name = "lblFormYear"}
        Me.lblInstruction = New Label With {.Name = "lblInstruction"}
        Me.txtFilerEIN = New System.Windows.Forms.TextBox With {.Name = "txtFilerEIN"}
        Me.txtFilerName = New System.Windows.Forms.TextBox With {.Name = "txtFilerName"}
        Me.txtFilerAddressLine1 = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressLine1"}
        Me.txtFilerAddressLine2 = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressLine2"}
        Me.txtFilerAddressCityStateZip = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressCityStateZip"}
        Me.txtFilerPhone = New System.Windows.Forms.TextBox With {.Name = "txtFilerPhone"}
        Me.txtRecipientSSN = New System.Windows.Forms.TextBox With {.Name = "txtRecipientSSN"}
        Me.txtRecipientNameFirst = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameFirst"}
        Me.txtRecipientNameMiddleInitial = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameMiddleInitial"}
        Me.txtRecipientNameLast = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameLast"}
        Me.txtRecipientNameSuffix = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameSuffix"}
        Me.txtRecipientAddressLine1 = New System.Windows.Forms.TextBox With {.Name = "txtRecipientAddressLine1"}
        Me.txtRecipientAddressLine2 = New System.Windows.Forms.TextBox With {.Name = "txtRecipientAddressLine2"}
        Me.txtRecipientAddressCityStateZip = New System.Windows.Forms.TextBox With {.Name = "txtRecipientAddressCityStateZip"}
        Me.txtControlNumber = New System.Windows.Forms.TextBox With {.Name = "txtControlNumber"}
        Me.txtWages = New System.Windows.Forms.TextBox With {.Name = "txtWages"}
        Me.txtFedIncomeTWH = New System.Windows.Forms.TextBox With {.Name = "txtFedIncomeTWH"}
        Me.txtSSWages = New System.Windows.Forms.TextBox With {.Name = "txtSSWages"}
        Me.txtSSTWH = New System.Windows.Forms.TextBox With {.Name = "txtSSTWH"}
        Me.txtMedicareWagesTips = New System.Windows.Forms.TextBox With {.Name = "txtMedicareWagesTips"}
        Me.txtMedicareTWH = New System.Windows.Forms.TextBox With {.Name = "txtMedicareTWH"}
        Me.txtSSTips = New System.Windows.Forms.TextBox With {.Name = "txtSSTips"}
        Me.txtAllocatedTips = New System.Windows.Forms.TextBox With {.Name = "txtAllocatedTips"}
        Me.txtVerificationCode = New System.Windows.Forms.TextBox With {.Name = "txtVerificationCode"}
        Me.txtDependentCareBenefits = New System.Windows.Forms.TextBox With {.Name = "txtDependentCareBenefits"}
        Me.txtNonqualifiedPlans = New System.Windows.Forms.TextBox With {.Name = "txtNonqualifiedPlans"}
        Me.cbbCodeA = New System.Windows.Forms.ComboBox With {.Name = "cbbCodeA"}
        Me.cbbCodeB = New System.Windows.Forms.ComboBox With {.Name = "cbbCodeB"}
        Me.cbbCodeC = New System.Windows.Forms.ComboBox With {.Name = "cbbCodeC"}
        Me.cbbCodeD = New System.Windows.Forms.ComboBox With {.Name = "cbbCodeD"}
        Me.txtAmtA = New System.Windows.Forms.TextBox With {.Name = "txtAmtA"}
        Me.txtAmtB = New System.Windows.Forms.TextBox With {.Name = "txtAmtB"}
        Me.txtAmtC = New System.Windows.Forms.TextBox With {.Name = "txtAmtC"}
        Me.txtAmtD = New System.Windows.Forms.TextBox With {.Name = "txtAmtD"}
        Me.cbIsStatutoryEmployee = New System.Windows.Forms.CheckBox With {.Name = "cbIsStatutoryEmployee"}
        Me.cbIsRetirementPlan = New System.Windows.Forms.CheckBox With {.Name = "cbIsRetirementPlan"}
        Me.cbIsThirdPartySickPay = New System.Windows.Forms.CheckBox With {.Name = "cbIsThirdPartySickPay"}
        Me.txtOtherLine1 = New System.Windows.Forms.TextBox With {.Name = "txtOtherLine1"}
        Me.txtOtherLine2 = New System.Windows.Forms.TextBox With {.Name = "txtOtherLine2"}
        Me.txtOtherLine3 = New System.Windows.Forms.TextBox With {.Name = "txtOtherLine3"}
        Me.txtOtherLine4 = New System.Windows.Forms.TextBox With {.Name = "txtOtherLine4"}
        Me.txtStateCode1 = New System.Windows.Forms.TextBox With {.Name = "txtStateCode1"}
        Me.txtStateCode2 = New System.Windows.Forms.TextBox With {.Name = "txtStateCode2"}
        Me.txtStateId1 = New System.Windows.Forms.TextBox With {.Name = "txtStateId1"}
        Me.txtStateId2 = New System.Windows.Forms.TextBox With {.Name = "txtStateId2"}
        Me.txtStateWages1 = New System.Windows.Forms.TextBox With {.Name = "txtStateWages1"}
        Me.txtStateWages2 = New System.Windows.Forms.TextBox With {.Name = "txtStateWages2"}
        Me.txtStateIncomeTax1 = New System.Windows.Forms.TextBox With {.Name = "txtStateIncomeTax1"}
        Me.txtStateIncomeTax2 = New System.Windows.Forms.TextBox With {.Name = "txtStateIncomeTax2"}
        Me.txtLocalWages1 = New System.Windows.Forms.TextBox With {.Name = "txtLocalWages1"}
        Me.txtLocalWages2 = New System.Windows.Forms.TextBox With {.Name = "txtLocalWages2"}
        Me.txtLocalIncomeTax1 = New System.Windows.Forms.TextBox With {.Name = "txtLocalIncomeTax1"}
        Me.txtLocalIncomeTax2 = New System.Windows.Forms.TextBox With {.Name = "txtLocalIncomeTax2"}
        Me.txtLocalityName1 = New System.Windows.Forms.TextBox With {.Name = "txtLocalityName1"}
        Me.txtLocalityName2 = New System.Windows.Forms.TextBox With {.Name = "txtLocalityName2"}
        Me.cbIsVoid = New System.Windows.Forms.CheckBox With {.Name = "cbIsVoid"}
        PlainLayout.Arrange(Me, Me.lblFormYear, "Form Year", _
            Me.lblInstruction, "Instruction", _
            Me.txtFilerEIN, "Payer's TIN", _
            Me.txtFilerName, "Filer Name", _
            Me.txtFilerAddressLine1, "Filer Address Line1", _
            Me.txtFilerAddressLine2, "Filer Address Line2", _
            Me.txtFilerAddressCityStateZip, "Filer Address City State Zip", _
            Me.txtFilerPhone, "Filer Phone", _
            Me.txtRecipientSSN, "Recipient's TIN", _
            Me.txtRecipientNameFirst, "Recipient Name First", _
            Me.txtRecipientNameMiddleInitial, "Recipient Name Middle Initial", _
            Me.txtRecipientNameLast, "Recipient Name Last", _
            Me.txtRecipientNameSuffix, "Recipient Name Suffix", _
            Me.txtRecipientAddressLine1, "Recipient Address Line1", _
            Me.txtRecipientAddressLine2, "Recipient Address Line2", _
            Me.txtRecipientAddressCityStateZip, "Recipient Address City State Zip", _
            Me.txtControlNumber, "Control Number", _
            Me.txtWages, "Wages", _
            Me.txtFedIncomeTWH, "Fed Income TWH", _
            Me.txtSSWages, "SSWages", _
            Me.txtSSTWH, "SSTWH", _
            Me.txtMedicareWagesTips, "Medicare Wages Tips", _
            Me.txtMedicareTWH, "Medicare TWH", _
            Me.txtSSTips, "SSTips", _
            Me.txtAllocatedTips, "Allocated Tips", _
            Me.txtVerificationCode, "Verification Code", _
            Me.txtDependentCareBenefits, "Dependent Care Benefits", _
            Me.txtNonqualifiedPlans, "Nonqualified Plans", _
            Me.cbbCodeA, "Code A", _
            Me.cbbCodeB, "Code B", _
            Me.cbbCodeC, "Code C", _
            Me.cbbCodeD, "Code D", _
            Me.txtAmtA, "Amt A", _
            Me.txtAmtB, "Amt B", _
            Me.txtAmtC, "Amt C", _
            Me.txtAmtD, "Amt D", _
            Me.cbIsStatutoryEmployee, "Is Statutory Employee", _
            Me.cbIsRetirementPlan, "Is Retirement Plan", _
            Me.cbIsThirdPartySickPay, "Is Third Party Sick Pay", _
            Me.txtOtherLine1, "Other Line1", _
            Me.txtOtherLine2, "Other Line2", _
            Me.txtOtherLine3, "Other Line3", _
            Me.txtOtherLine4, "Other Line4", _
            Me.txtStateCode1, "State Code1", _
            Me.txtStateCode2, "State Code2", _
            Me.txtStateId1, "State Id1", _
            Me.txtStateId2, "State Id2", _
            Me.txtStateWages1, "State Wages1", _
            Me.txtStateWages2, "State Wages2", _
            Me.txtStateIncomeTax1, "State Income Tax1", _
            Me.txtStateIncomeTax2, "State Income Tax2", _
            Me.txtLocalWages1, "Local Wages1", _
            Me.txtLocalWages2, "Local Wages2", _
            Me.txtLocalIncomeTax1, "Local Income Tax1", _
            Me.txtLocalIncomeTax2, "Local Income Tax2", _
            Me.txtLocalityName1, "Locality Name1", _
            Me.txtLocalityName2, "Locality Name2", _
            Me.cbIsVoid, "Is Void")
    End Sub
End Class
