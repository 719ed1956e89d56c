Imports System.Reflection

''' <summary>
''' The form screens of 1098 to W-3: each refuses a harmless mistake with its
''' message, saves, reopens and deletes a form for a recipient.
''' </summary>
Public Class FormScreensTests

    ''' <summary>
    ''' Searches the whole control tree by name and returns the first match. A missing name throws,
    ''' because element 0 of an empty array is read.
    ''' </summary>
    Friend Shared Function Box(uc As Control, name As String) As Control
        Return uc.Controls.Find(name, True)(0)
    End Function

    Private Shared Function FormVm(uc As Control) As _BaseIrsFormVM
        ' The view model is read through the field "_VM", looking at both public and non-public
        ' fields, so it is found whichever access the control gives that field.
        Return uc.GetType().GetField("_VM", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(uc)
    End Function

    ''' <summary>
    ''' The columns are: screen class name, form table, amount box, an optional "box=value" pair
    ''' needed for a valid save, and the single key a blank save must be refused with.
    ''' </summary>
    <Theory>
    <InlineData("IrsForm1098UC", "IrsFormData1098", "txtMortage", "", "Amounts")>
    <InlineData("IrsForm1098TUC", "IrsFormData1098t", "txtQualifiledReceived", "", "Amounts")>
    <InlineData("IrsForm1099BUC", "IrsFormData1099b", "txtAmtProceeds", "txtPropertyDescription=100 sh. XYZ", "Amounts")>
    <InlineData("IrsForm1099divUC", "IrsFormData1099Div", "txtAmtTotalDividends", "", "Amounts")>
    <InlineData("IrsForm1099GUC", "IrsFormData1099G", "txtAmtUnemployment", "", "Amounts")>
    <InlineData("IrsForm1099intUC", "IrsFormData1099Int", "txtInterestIncome", "txtTaxExemptAndCUSIPNo=38259P508", "Amounts")>
    <InlineData("IrsForm1099LtcUC", "IrsFormData1099Ltc", "txtAmtGrossBenefits", "", "Amounts")>
    <InlineData("IrsForm1099oidUC", "IrsFormData1099Oid", "txtAmtOriginalIssue", "", "Amounts")>
    <InlineData("IrsForm1099PATRUC", "IrsFormData1099Patr", "txtAmtPatronage", "", "Amounts")>
    <InlineData("IrsForm1099RUC", "IrsFormData1099R", "txtAmtGrossDistribution", "txtDistributionCode=7", "Box 7")>
    <InlineData("IrsForm5498UC", "IrsFormData5498", "txtAmtIraContributions", "", "Amounts")>
    <InlineData("IrsFormw2UC", "IrsFormDataW2", "txtWages", "", "Amounts")>
    <InlineData("IrsFormW2gUC", "IrsFormDataW2g", "txtAmtReportWinnings", "", "Box 1")>
    <InlineData("IrsFormW2CUC", "IrsFormDataW2c", "txtWagesCorrect", "txtYearCorrected=2016", "Box c Tax year corrected")>
    Public Sub ScreenRefusesAMistakeSavesReopensAndDeletes(screen As String, table As String, amountBox As String, extra As String, mistake As String)
        Dim payer = PayersTests.NewPayer(screen & " Payer")
        Dim recipient = PayersTests.NewRecipient(payer, screen)
        Dim shown As New List(Of String)
        UiThread.Run(Sub(closed)
                         ' The control is created by its class name from the assembly that holds
                         ' DataList, in the View namespace.
                         Using host As New Form, uc As UserControl = Activator.CreateInstance(GetType(DataList).Assembly.GetType("LanraNix.TaxSoftware.View." & screen))
                             host.Controls.Add(uc)
                             host.Show()
                             CallByName(uc, "SetNewViewModel", CallType.Method, recipient.Id, payer.Id)
                             Dim refused As Dictionary(Of String, String) = CallByName(uc, "Save", CallType.Method)
                             ' Joining the keys with commas must equal the expected mistake, so a
                             ' blank form is refused under exactly one key.
                             shown.Add(String.Join(",", refused.Keys))
                             Box(uc, amountBox).Text = "1,250"
                             ' The extra pair splits on "=" into a box name and its text; for
                             ' example, "txtDistributionCode=7" puts 7 in that box.
                             If extra <> "" Then Box(uc, extra.Split("="c)(0)).Text = extra.Split("="c)(1)
                             Dim saved As Dictionary(Of String, String) = CallByName(uc, "Save", CallType.Method)
                             shown.Add(saved.Count.ToString())
                             Dim trans = FormVm(uc).TransId
                             ' The screen is reset before it is reopened, so the text read back
                             ' comes from storage and not from what was typed.
                             uc.GetType().GetMethod("ResetWithoutRecipient").Invoke(uc, Nothing)
                             CallByName(uc, "SetViewModel", CallType.Method, recipient.Id, payer.Id, trans)
                             shown.Add(Box(uc, amountBox).Text)
                             If extra <> "" Then shown.Add(Box(uc, extra.Split("="c)(0)).Text)
                             CallByName(uc, "Delete", CallType.Method)
                         End Using
                     End Sub)
        Assert.Equal({mistake, "0"}, shown.Take(2))
        ' "1,250" typed is expected back as "1,250.00" or "1250.00", depending on how the screen
        ' formats its amounts.
        Assert.Contains(shown(2), {"1,250.00", "1250.00"})
        If extra <> "" Then Assert.Equal(extra.Split("="c)(1), shown(3))
        Assert.Equal(0, CInt(_BaseVM.GetTable("SELECT COUNT(*) FROM " & table & " WHERE RecipientId = @R", "@R", recipient.Id).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub TheLastBoxOfTheW2ScreenLiesWhereItsTabScrolls()
        Dim bottoms As Integer() = Nothing
        UiThread.Run(Sub(closed)
                         Using screen As New DataList(New MdiHostVM(), IrsFormType.IrsFormW2)
                             bottoms = {screen.ucIrsFormw2.cbIsVoid.Bottom, screen.ucIrsFormw2.Height}
                         End Using
                     End Sub)
        ' The void check box must end inside the W-2 control's height. The message shows both
        ' numbers when it does not.
        Assert.True(bottoms(0) <= bottoms(1), String.Join(" > ", bottoms))
    End Sub

    <Fact>
    Public Sub AMistypedW2AmountIsLeftEmptyWithoutAnError()
        Dim text As String = Nothing
        UiThread.Run(Sub(closed)
                         Using screen As New DataList(New MdiHostVM(), IrsFormType.IrsFormW2)
                             screen.Show()
                             Dim box = screen.ucIrsFormw2.txtSSTWH
                             ' The text holds two decimal points. The protected OnLeave is invoked
                             ' by reflection to run the box's leave handling, which must clear it
                             ' to an empty string.
                             box.Text = "1,860.031860.03"
                             GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
                             text = box.Text
                         End Using
                     End Sub)
        Assert.Equal("", text)
    End Sub

    <Fact>
    Public Sub W3SumsThePayersW2sAndReadsBackWhatItSaves()
        Dim payer = PayersTests.NewPayer("W3 Payer")
        For Each wages In {"1000", "2500.50"}
            ' Two recipients get W-2s of 1000 and 2500.50 in NY, so the W-3 is expected to total 2
            ' forms and 3500.50 in wages.
            Dim w2 As New IrsFormW2VM(Nothing) With {.RecipientId = PayersTests.NewRecipient(payer, "W3").Id, .Wages = wages, .StateCode1 = "NY", .StateId1 = "99", .StateWages1 = wages}
            Assert.Empty(w2.UpdateTaxData())
        Next
        Dim vm As New IrsFormW3VM(Nothing)
        vm.RetrieveTaxData(payer.Id, 2, "", "")
        Assert.Equal({"2", "3500.50"}, {_BaseIrsFormVM.DtTax.Rows(0)("W2Num").ToString(), _BaseIrsFormVM.DtTax.Rows(0)("SumWages").ToString()})
        vm.RetrieveTaxStates(payer.Id, 2)
        ' Row 1 of dtTaxStates, not row 0, holds the NY state wage total of 3500.50.
        Assert.Equal("3500.50", vm.dtTaxStates.Rows(1)("StateWagesTotal").ToString())
        vm.ControlNo = "C-7"
        ' A control number alone does not make the W-3 valid; the kind of payer is still required.
        Assert.Contains("Box b Kind of Payer", New Validation.FormValidation.W3Validator().Valid(vm).Keys)
        vm.KindOfPayer = "941"
        vm.KindOfEmployer = "None apply"
        Assert.Empty(New Validation.FormValidation.W3Validator().Valid(vm))
        ' A malformed state income does not stop UpdateTaxData from returning no errors, and the
        ' control number is read back afterwards.
        vm.StateIncome = "12.5.0"
        Assert.Empty(vm.UpdateTaxData())
        vm.RetrieveTaxData(payer.Id, 2, "", "")
        Assert.Equal("C-7", _BaseIrsFormVM.DtTax.Rows(0)("ControlNo").ToString())
    End Sub
End Class
