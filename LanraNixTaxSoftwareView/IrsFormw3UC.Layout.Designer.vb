Partial Class IrsFormw3UC
    Private Sub InitializeComponent()
        Me.lblFormYear = New System.Windows.Forms.Label With {.Name = "lblFormYear"}
        Me.lblInstruction = New System.Windows.Forms.Label With {.Name = "lblInstruction"}
        Me.txtFilerEIN = New System.Windows.Forms.TextBox With {.Name = "txtFilerEIN"}
        Me.txtFilerName = New System.Windows.Forms.TextBox With {.Name = "txtFilerName"}
        Me.txtFilerAddressLine1 = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressLine1"}
        Me.txtFilerAddressLine2 = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressLine2"}
        Me.txtFilerAddressCityStateZip = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressCityStateZip"}
        Me.txtFilerPhone = New System.Windows.Forms.TextBox With {.Name = "txtFilerPhone"}
        Me.txtControlNumber = New System.Windows.Forms.TextBox With {.Name = "txtControlNumber"}
        Me.cbIsThirdPartySickPay = New CheckBox With {.Name = "cbIsThirdPartySickPay"}
        Me.cbIs941 = New CheckBox With {.Name = "cbIs941"}
        Me.cbIsMilitary = New CheckBox With {.Name = "cbIsMilitary"}
        Me.cbIs943 = New CheckBox With {.Name = "cbIs943"}
        Me.cbIs944 = New CheckBox With {.Name = "cbIs944"}
        Me.cbIsCT1 = New CheckBox With {.Name = "cbIsCT1"}
        Me.cbIsHshld = New CheckBox With {.Name = "cbIsHshld"}
        Me.cbIsMedicare = New CheckBox With {.Name = "cbIsMedicare"}
        Me.cbIsNoneApply = New CheckBox With {.Name = "cbIsNoneApply"}
        Me.cbIs501c = New CheckBox With {.Name = "cbIs501c"}
        Me.cbIsStateLocalNon501c = New CheckBox With {.Name = "cbIsStateLocalNon501c"}
        Me.cbIsStateLocal501c = New CheckBox With {.Name = "cbIsStateLocal501c"}
        Me.cbIsFederal = New CheckBox With {.Name = "cbIsFederal"}
        Me.txtEstablishmentNumber = New TextBox With {.Name = "txtEstablishmentNumber"}
        Me.txtThirdPartySickPay = New TextBox With {.Name = "txtThirdPartySickPay"}
        Me.txtIncomeBySickPay = New TextBox With {.Name = "txtIncomeBySickPay"}
        Me.txtOtherEIN = New TextBox With {.Name = "txtOtherEIN"}
        Me.txtContactPerson = New TextBox With {.Name = "txtContactPerson"}
        Me.txtPhoneNum = New TextBox With {.Name = "txtPhoneNum"}
        Me.txtFaxNum = New TextBox With {.Name = "txtFaxNum"}
        Me.txtEmail = New TextBox With {.Name = "txtEmail"}
        Me.txtOfficeOnly = New TextBox With {.Name = "txtOfficeOnly"}
        Me.txtWages = New System.Windows.Forms.TextBox With {.Name = "txtWages"}
        Me.txtFedIncomeTWH = New System.Windows.Forms.TextBox With {.Name = "txtFedIncomeTWH"}
        Me.txtSSWages = New System.Windows.Forms.TextBox With {.Name = "txtSSWages"}
        Me.txtSSTWH = New System.Windows.Forms.TextBox With {.Name = "txtSSTWH"}
        Me.txtMedicareWagesTips = New System.Windows.Forms.TextBox With {.Name = "txtMedicareWagesTips"}
        Me.txtMedicareTWH = New System.Windows.Forms.TextBox With {.Name = "txtMedicareTWH"}
        Me.txtSSTips = New System.Windows.Forms.TextBox With {.Name = "txtSSTips"}
        Me.txtAllocatedTips = New System.Windows.Forms.TextBox With {.Name = "txtAllocatedTips"}
        Me.txtDependentCareBenefits = New System.Windows.Forms.TextBox With {.Name = "txtDependentCareBenefits"}
        Me.txtNonqualifiedPlans = New System.Windows.Forms.TextBox With {.Name = "txtNonqualifiedPlans"}
        Me.cbbState = New ComboBox With {.Name = "cbbState"}
        Me.txtStateWages = New TextBox With {.Name = "txtStateWages"}
        Me.txtStateIncome = New TextBox With {.Name = "txtStateIncome"}
        Me.txtLocalWages = New TextBox With {.Name = "txtLocalWages"}
        Me.txtLocalIncome = New TextBox With {.Name = "txtLocalIncome"}
        Me.txtTotalNumber = New TextBox With {.Name = "txtTotalNumber"}
        Me.txtDeferredCompensation = New System.Windows.Forms.TextBox With {.Name = "txtDeferredCompensation"}
        Me.txtStateId = New TextBox With {.Name = "txtStateId"}
        PlainLayout.Arrange(Me, Me.lblFormYear, "Form Year", _
            Me.lblInstruction, "Instruction", _
            Me.txtFilerEIN, "Payer's TIN", _
            Me.txtFilerName, "Filer Name", _
            Me.txtFilerAddressLine1, "Filer Address Line1", _
            Me.txtFilerAddressLine2, "Filer Address Line2", _
            Me.txtFilerAddressCityStateZip, "Filer Address City State Zip", _
            Me.txtFilerPhone, "Filer Phone", _
            Me.txtControlNumber, "Control Number", _
            Me.cbIsThirdPartySickPay, "Is Third Party Sick Pay", _
            Me.cbIs941, "Is941", _
            Me.cbIsMilitary, "Is Military", _
            Me.cbIs943, "Is943", _
            Me.cbIs944, "Is944", _
            Me.cbIsCT1, "Is CT1", _
            Me.cbIsHshld, "Is Hshld", _
            Me.cbIsMedicare, "Is Medicare", _
            Me.cbIsNoneApply, "Is None Apply", _
            Me.cbIs501c, "Is501c", _
            Me.cbIsStateLocalNon501c, "Is State Local Non501c", _
            Me.cbIsStateLocal501c, "Is State Local501c", _
            Me.cbIsFederal, "Is Federal", _
            Me.txtEstablishmentNumber, "Establishment Number", _
            Me.txtThirdPartySickPay, "Third Party Sick Pay", _
            Me.txtIncomeBySickPay, "Income By Sick Pay", _
            Me.txtOtherEIN, "Other EIN", _
            Me.txtContactPerson, "Contact Person", _
            Me.txtPhoneNum, "Phone Num", _
            Me.txtFaxNum, "Fax Num", _
            Me.txtEmail, "Email", _
            Me.txtOfficeOnly, "Office Only", _
            Me.txtWages, "Wages", _
            Me.txtFedIncomeTWH, "Fed Income TWH", _
            Me.txtSSWages, "SSWages", _
            Me.txtSSTWH, "SSTWH", _
            Me.txtMedicareWagesTips, "Medicare Wages Tips", _
            Me.txtMedicareTWH, "Medicare TWH", _
            Me.txtSSTips, "SSTips", _
            Me.txtAllocatedTips, "Allocated Tips", _
            Me.txtDependentCareBenefits, "Dependent Care Benefits", _
            Me.txtNonqualifiedPlans, "Nonqualified Plans", _
            Me.cbbState, "State", _
            Me.txtStateWages, "State Wages", _
            Me.txtStateIncome, "State Income", _
            Me.txtLocalWages, "Local Wages", _
            Me.txtLocalIncome, "Local Income", _
            Me.txtTotalNumber, "Total Number", _
            Me.txtDeferredCompensation, "Deferred Compensation", _
            Me.txtStateId, "State Id")
    End Sub
End Class
