' Loads, formats and clears the tax-amount boxes of this form control. SetEventHandlers wires
' edits to the change handlers, reformats amount boxes when focus leaves them, and routes the
' social security and Medicare boxes through AutoBox_Leave, which caps entries and fills the
' matching withheld-tax box. LoadCbbData must fill the four code combos before FillTaxData selects
' stored codes from the first row of _BaseIrsFormVM.DtTax, with GetNumEmpty turning stored amounts
' into display text. BChange is raised by checkbox edits and cleared at the end of
' ResetWithoutRecipient.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

Partial Public Class IrsFormw2UC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' These boxes are declared WithEvents, but the handlers in this class are attached with
    ''' AddHandler in SetEventHandlers rather than Handles clauses.
    ''' </summary>
    Public WithEvents txtNonqualifiedPlans As System.Windows.Forms.TextBox
    Public WithEvents txtRecipientNameMiddleInitial As System.Windows.Forms.TextBox
    Public WithEvents txtRecipientNameLast As System.Windows.Forms.TextBox
    Public WithEvents txtRecipientNameSuffix As System.Windows.Forms.TextBox
    Public WithEvents txtFilerName As System.Windows.Forms.TextBox
    Public WithEvents txtSSWages As System.Windows.Forms.TextBox
    Public WithEvents txtFilerAddressLine1 As System.Windows.Forms.TextBox
    Public WithEvents txtFilerAddressLine2 As System.Windows.Forms.TextBox
    Public WithEvents txtFilerAddressCityStateZip As System.Windows.Forms.TextBox
    Public WithEvents txtControlNumber As System.Windows.Forms.TextBox
    Public WithEvents txtMedicareWagesTips As System.Windows.Forms.TextBox
    Public WithEvents txtDependentCareBenefits As System.Windows.Forms.TextBox
    Public WithEvents txtFilerPhone As System.Windows.Forms.TextBox
    Public WithEvents txtWages As System.Windows.Forms.TextBox
    Public WithEvents txtFilerEIN As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Set event for check is changed
    ''' </summary>
    ''' <param name="e">event argument</param>
    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs)
        ' Any toggle of the three checkboxes wired in SetEventHandlers marks the form as edited.
        ' The flag is cleared again only at the end of ResetWithoutRecipient.
        BChange = True
    End Sub

    ''' <summary>
    ''' Event leave amount textbox, format text
    ''' </summary>
    Private Sub AmtBox_Leave(sender As Object, e As EventArgs)
        ' The handler is only attached to TextBox controls, so the cast holds for every sender
        ' wired here.
        Dim txtOnBox As TextBox = CType(sender, TextBox)
        Dim num As String = txtOnBox.Text
        ' MaxLength only limits what the user types, so setting it on each leave caps later typing
        ' at 16 characters without cutting the formatted text set below.
        txtOnBox.MaxLength = 16
        ' Commas from an earlier format are stripped first, so re-leaving an already formatted box
        ' such as "1,234.00" reformats the plain "1234.00" instead of a grouped string.
        num = Replace(num, ",", String.Empty)
        txtOnBox.Text = ValidationList.FormatNumber(num, False)
    End Sub

    ''' <summary>
    ''' Event leave amount textbox, check limits and set withheld tax amounts
    ''' </summary>
    Private Sub AutoBox_Leave(sender As Object, e As EventArgs)
        ' The sender is read late-bound as .text and .name, so this handler works out which of its
        ' three boxes fired by the control name rather than by reference.
        Dim num As Decimal

        ' Blank input is treated as zero, and no limit check or withheld-tax fill follows, because
        ' the check at the next block needs a non-blank formatted value.
        If String.IsNullOrWhiteSpace(sender.text) Then
            num = 0
        Else
            Dim tmp As String = ValidationList.FormatNumber(sender.text.Replace(",", String.Empty), False)
            If Not String.IsNullOrWhiteSpace(tmp) Then
                num = CType(ValidationList.FormatNumber(sender.text, False).Replace(",", String.Empty), Decimal)
            Else
                num = 0
            End If
        End If

        ' If formatting yields blank text, the whole block below is skipped and neither the cap
        ' nor the withheld-tax box is touched.
        Dim amtStr As String = ValidationList.FormatNumber(sender.text.Replace(",", String.Empty), False)
        If Not String.IsNullOrWhiteSpace(amtStr) Then
            amtStr = CStr(num)
            Dim tamp As String = ValidationList.FormatNumber(amtStr, False)
            num = CDec(amtStr)
            Dim s As String = tamp
            ' Entries above 127,200 are capped to that amount with a reminder. Box 4 is then
            ' always set to wages times 0.062, so 50,000 gives 3,100.00 and the cap gives
            ' 7,886.40.
            If sender.name = "txtSSWages" Then
                If Not String.IsNullOrEmpty(sender.text) Then
                    If (Not String.IsNullOrWhiteSpace(s) AndAlso CDbl(s) > 127200) Then
                        MsgBox("Year 2017 Maximum Social security Earnings Taxable is $127,200.00", MsgBoxStyle.Information, "Reminder")
                        txtSSWages.Text = ValidationList.FormatNumber("127200", False)
                    End If
                    ' Setting Text here raises the TextChanged handler registered on txtSSTWH, but
                    ' not its Leave handlers, so the computed tax is not re-checked against the
                    ' box 4 limit.
                    txtSSTWH.Text = ValidationList.FormatNumber(CStr(Convert.ToDouble(Decimal.Parse(txtSSWages.Text.Replace(",", String.Empty))) * CType(0.062, Double)), False)
                End If
            End If
            If sender.name = "txtSSTWH" Then
                If Not String.IsNullOrEmpty(sender.text) Then
                    ' 7,886.40 is the wage cap times the 0.062 rate (127,200 × 0.062). Over the
                    ' limit, box 4 is recomputed from box 3 when box 3 has text, and otherwise
                    ' keeps the user's value after the reminder.
                    If (Not String.IsNullOrWhiteSpace(s) AndAlso CDbl(s) > 7886.4) Then
                        MsgBox("Social security tax withheld (Box 4) cannot exceed $7,886.40", MsgBoxStyle.Information, "Reminder")
                        If Not String.IsNullOrEmpty(txtSSWages.Text) Then
                            txtSSTWH.Text = ValidationList.FormatNumber(CStr(Convert.ToDouble(Decimal.Parse(txtSSWages.Text.Replace(",", String.Empty))) * CType(0.062, Double)), False)
                        End If
                    End If
                End If
            End If

            If sender.name = "txtMedicareWagesTips" Then
                If Not String.IsNullOrEmpty(sender.text) Then
                    ' Medicare withheld is derived as wages times 0.0145 with no cap, so 50,000
                    ' gives 725.00.
                    txtMedicareTWH.Text = ValidationList.FormatNumber(CStr(Convert.ToDouble(Decimal.Parse(txtMedicareWagesTips.Text.Replace(",", String.Empty))) * CType(0.0145, Double)), False)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Call once only, because every AddHandler adds another delegate and a second call would run
    ''' each handler twice per event.
    ''' </summary>
    Private Sub SetEventHandlers()
        AddHandler cbIsStatutoryEmployee.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler cbIsThirdPartySickPay.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler cbIsRetirementPlan.CheckedChanged, AddressOf CheckBox_CheckedChanged

        AddHandler cbbCodeA.SelectedValueChanged, AddressOf ComboBox_SelectedValueChanged
        AddHandler cbbCodeB.SelectedValueChanged, AddressOf ComboBox_SelectedValueChanged
        AddHandler cbbCodeC.SelectedValueChanged, AddressOf ComboBox_SelectedValueChanged
        AddHandler cbbCodeD.SelectedValueChanged, AddressOf ComboBox_SelectedValueChanged

        AddHandler txtControlNumber.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtWages.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtFedIncomeTWH.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtSSWages.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtSSTWH.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtMedicareWagesTips.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtMedicareTWH.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtSSTips.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAllocatedTips.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtVerificationCode.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtDependentCareBenefits.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtNonqualifiedPlans.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtA.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtB.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtC.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtD.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtOtherLine1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtOtherLine2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtOtherLine3.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtOtherLine4.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateCode1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateCode2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateId1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateId2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateWages1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateWages2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateIncomeTax1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateIncomeTax2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtLocalWages1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtLocalWages2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtLocalIncomeTax1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtLocalIncomeTax2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtLocalityName1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtLocalityName2.TextChanged, AddressOf TextBox_TextChanged

        AddHandler txtStateCode1.Leave, AddressOf StateBox_Leave
        AddHandler txtStateCode2.Leave, AddressOf StateBox_Leave

        ' These three boxes also get AmtBox_Leave below. Handlers run in the order they were
        ' added, so AutoBox_Leave does its cap and tax fill on the raw text before AmtBox_Leave
        ' reformats the box itself.
        AddHandler txtSSWages.Leave, AddressOf AutoBox_Leave
        AddHandler txtSSTWH.Leave, AddressOf AutoBox_Leave
        AddHandler txtMedicareWagesTips.Leave, AddressOf AutoBox_Leave

        AddHandler txtWages.Leave, AddressOf AmtBox_Leave
        AddHandler txtFedIncomeTWH.Leave, AddressOf AmtBox_Leave
        AddHandler txtSSWages.Leave, AddressOf AmtBox_Leave
        AddHandler txtSSTWH.Leave, AddressOf AmtBox_Leave
        AddHandler txtMedicareWagesTips.Leave, AddressOf AmtBox_Leave
        AddHandler txtMedicareTWH.Leave, AddressOf AmtBox_Leave
        AddHandler txtSSTips.Leave, AddressOf AmtBox_Leave
        AddHandler txtAllocatedTips.Leave, AddressOf AmtBox_Leave
        AddHandler txtDependentCareBenefits.Leave, AddressOf AmtBox_Leave
        AddHandler txtNonqualifiedPlans.Leave, AddressOf AmtBox_Leave

        AddHandler txtAmtA.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtB.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtC.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtD.Leave, AddressOf AmtBox_Leave

        AddHandler txtStateWages1.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateWages2.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateIncomeTax1.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateIncomeTax2.Leave, AddressOf AmtBox_Leave
        AddHandler txtLocalWages1.Leave, AddressOf AmtBox_Leave
        AddHandler txtLocalWages2.Leave, AddressOf AmtBox_Leave
        AddHandler txtLocalIncomeTax1.Leave, AddressOf AmtBox_Leave
        AddHandler txtLocalIncomeTax2.Leave, AddressOf AmtBox_Leave
    End Sub

    ''' <summary>
    ''' Upper-cases the state code on leave, matching how FillTaxData upper-cases stored codes on
    ''' load.
    ''' </summary>
    Private Sub StateBox_Leave(sender As Object, e As EventArgs)
        Dim txtOnBox As TextBox = CType(sender, TextBox)
        Dim s As String = txtOnBox.Text
        txtOnBox.Text = UCase(s)
    End Sub

    ''' <summary>
    ''' Fill tax data.
    ''' </summary>
    Private Sub FillTaxData()

        ' With no rows nothing is loaded and cbIsVoid keeps its current enabled state. Only the
        ' first row is ever read.
        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            cbIsVoid.Enabled = True
            _VM.TransId = _BaseIrsFormVM.DtTax.Rows(0)("ClientId").ToString()
            ' IsVoid is parsed from its string form, so the stored value must read as "True" or
            ' "False" (or a number) for CBool to accept it.
            cbIsVoid.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsVoid").ToString()), CheckState.Checked, CheckState.Unchecked)

            ' Setting Text in code raises TextChanged but never Leave, so loaded amounts skip the
            ' cap and withheld-tax logic in AutoBox_Leave.
            txtControlNumber.Text = _BaseIrsFormVM.DtTax.Rows(0)("ControlNo").ToString
            txtWages.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtWages").ToString)
            txtFedIncomeTWH.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtFedIncomeTWH").ToString)

            txtSSWages.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtSSWages").ToString)
            txtSSTWH.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtSSTWH").ToString)

            txtMedicareWagesTips.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtMedicareWagesTips").ToString)
            txtMedicareTWH.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtMedicareTWH").ToString)
            txtSSTips.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtSSTips").ToString)
            txtAllocatedTips.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtAllocatedTips").ToString)
            txtVerificationCode.Text = _BaseIrsFormVM.DtTax.Rows(0)("VerificationCode").ToString
            txtDependentCareBenefits.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtDependentCareBenefits").ToString)
            txtNonqualifiedPlans.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtNonqualifiedPlans").ToString)

            ' FindString matches on the displayed Value text as a case-insensitive prefix and
            ' returns -1 when nothing matches, which leaves the combo with no selection. The
            ' combos must already be filled by LoadCbbData.
            cbbCodeA.SelectedItem = Nothing
            cbbCodeA.SelectedIndex = cbbCodeA.FindString(_BaseIrsFormVM.DtTax.Rows(0)("CodeA").ToString)
            txtAmtA.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtA").ToString)
            cbbCodeB.SelectedIndex = cbbCodeB.FindString(_BaseIrsFormVM.DtTax.Rows(0)("CodeB").ToString)
            txtAmtB.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtB").ToString)
            cbbCodeC.SelectedIndex = cbbCodeC.FindString(_BaseIrsFormVM.DtTax.Rows(0)("CodeC").ToString)
            txtAmtC.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtC").ToString)
            cbbCodeD.SelectedIndex = cbbCodeD.FindString(_BaseIrsFormVM.DtTax.Rows(0)("CodeD").ToString)
            txtAmtD.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtD").ToString)
            ' Unlike IsVoid, these flags are converted from the raw column value without going
            ' through a string.
            cbIsStatutoryEmployee.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsStatutoryEmployee")) = True, CheckState.Checked, CheckState.Unchecked)
            cbIsRetirementPlan.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsRetirementPlan")) = True, CheckState.Checked, CheckState.Unchecked)
            cbIsThirdPartySickPay.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsThirdPartySickPay")) = True, CheckState.Checked, CheckState.Unchecked)

            txtOtherLine1.Text = (_BaseIrsFormVM.DtTax.Rows(0)("OtherLine1").ToString).Trim
            txtOtherLine2.Text = (_BaseIrsFormVM.DtTax.Rows(0)("OtherLine2").ToString).Trim
            txtOtherLine3.Text = (_BaseIrsFormVM.DtTax.Rows(0)("OtherLine3").ToString).Trim
            txtOtherLine4.Text = (_BaseIrsFormVM.DtTax.Rows(0)("OtherLine4").ToString).Trim

            ' Stored state codes are upper-cased so they look the same as codes typed and then
            ' passed through StateBox_Leave.
            txtStateCode1.Text = (_BaseIrsFormVM.DtTax.Rows(0)("StateCode1").ToString).ToUpper
            txtStateCode2.Text = (_BaseIrsFormVM.DtTax.Rows(0)("StateCode2").ToString).ToUpper
            txtStateId1.Text = _BaseIrsFormVM.DtTax.Rows(0)("StateId1").ToString
            txtStateId2.Text = _BaseIrsFormVM.DtTax.Rows(0)("StateId2").ToString
            txtStateWages1.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtStateWages1").ToString)
            txtStateWages2.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtStateWages2").ToString)
            txtStateIncomeTax1.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtStateIncome1").ToString)
            txtStateIncomeTax2.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtStateIncome2").ToString)

            txtLocalWages1.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtLocalWages1").ToString)
            txtLocalWages2.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtLocalWages2").ToString)
            txtLocalIncomeTax1.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtLocalIncome1").ToString)
            txtLocalIncomeTax2.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtLocalIncome2").ToString)
            txtLocalityName1.Text = _BaseIrsFormVM.DtTax.Rows(0)("LocalityName1").ToString
            txtLocalityName2.Text = _BaseIrsFormVM.DtTax.Rows(0)("LocalityName2").ToString
        End If
    End Sub

    ''' <summary>
    ''' Check number null
    ''' </summary>
    ''' <param name="dbDataNum" >number</param>
    Public Function GetNumEmpty(dbDataNum As String) As String
        ' A DBNull column reaches here as the empty string through ToString, so missing amounts
        ' show as blank boxes instead of 0.00.
        Dim result As String
        ' Check number null.
        If String.IsNullOrEmpty(dbDataNum) Then
            result = ""
        Else
            ' Commas are removed before CDec so grouped text can be parsed. Text that is not a
            ' number is not caught here, and CDec raises an exception.
            dbDataNum = Replace(dbDataNum, ",", String.Empty)
            ' The commas in the pattern turn on digit grouping and the fixed "0.00" forces two
            ' decimals, so "1234567.5" becomes "1,234,567.50" and "0" becomes "0.00" under a
            ' culture that groups with commas.
            result = CDec(dbDataNum).ToString("#,###,###,##0.00")
        End If
        Return result
    End Function

    Public Sub ResetWithoutRecipient()
        ' Disabling the control also disables its child boxes, so nothing can be edited until it
        ' is enabled again.
        Me.Enabled = False
        ResetPayerAndRecipientData()
        ResetTaxData()
        ' The flag is cleared after both resets so the control counts as unedited afterwards,
        ' whatever the change handlers did while the boxes were being cleared.
        BChange = False
    End Sub

    ''' <summary>
    ''' None of these filer and recipient boxes are wired to TextChanged in SetEventHandlers, so
    ''' clearing them raises no change handler from this class.
    ''' </summary>
    Private Sub ResetPayerAndRecipientData()
        txtFilerEIN.Text = String.Empty
        txtFilerName.Text = String.Empty
        txtFilerAddressLine1.Text = String.Empty
        txtFilerAddressLine2.Text = String.Empty
        txtFilerAddressCityStateZip.Text = String.Empty
        txtFilerPhone.Text = String.Empty
        txtRecipientAddressLine1.Text = String.Empty
        txtRecipientAddressLine2.Text = String.Empty
        txtRecipientSSN.Text = String.Empty
        txtRecipientNameFirst.Text = String.Empty
        txtRecipientNameMiddleInitial.Text = String.Empty
        txtRecipientNameLast.Text = String.Empty
        txtRecipientNameSuffix.Text = String.Empty
        txtFilerAddressLine1.Text = String.Empty
        txtFilerAddressLine2.Text = String.Empty
        txtRecipientAddressCityStateZip.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Load data combobox.
    ''' </summary>
    Private Sub LoadCbbData()
        ' Each combo is bound to the result of a separate call rather than one shared list,
        ' because combos bound to one list instance share a current position through their binding
        ' context and would change together.
        cbbCodeA.DataSource = EnumUtil.GetListEnumDescriptions(Of W2Box12CodesEnum)()
        ' Items are shown by Value and keyed by Key, and FillTaxData's FindString searches this
        ' displayed Value text, not the Key.
        cbbCodeA.DisplayMember = "Value"
        cbbCodeA.ValueMember = "Key"

        cbbCodeB.DataSource = EnumUtil.GetListEnumDescriptions(Of W2Box12CodesEnum)()
        cbbCodeB.DisplayMember = "Value"
        cbbCodeB.ValueMember = "Key"
        cbbCodeC.DataSource = EnumUtil.GetListEnumDescriptions(Of W2Box12CodesEnum)()
        cbbCodeC.DisplayMember = "Value"
        cbbCodeC.ValueMember = "Key"
        cbbCodeD.DataSource = EnumUtil.GetListEnumDescriptions(Of W2Box12CodesEnum)()
        cbbCodeD.DisplayMember = "Value"
        cbbCodeD.ValueMember = "Key"
    End Sub
End Class
