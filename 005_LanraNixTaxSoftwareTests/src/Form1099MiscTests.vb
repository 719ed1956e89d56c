''' <summary>
''' The form entry screen's view models (issue 5): DataListVm's grids and 1099-MISC.
''' </summary>
Public Class Form1099MiscTests

    Friend Shared Function SaveMisc(recipient As RecipientVM, rents As String) As IrsForm1099miscVM
        Dim vm As New IrsForm1099miscVM(Nothing) With {.RecipientId = recipient.Id, .Rents = rents, .StateCode1 = "NY"}
        Assert.Empty(New Validation.FormValidation._1099MISCValidator().Valid(vm))
        Assert.Empty(vm.UpdateTaxData())
        Return vm
    End Function

    <Fact>
    Public Sub ValidatorRefusesANegativeAmountAndAFormWithoutPayments()
        Dim vm As New IrsForm1099miscVM(Nothing) With {.Rents = "-5"}
        Assert.Contains("Box 1 Rents|amount", New Validation.FormValidation._1099MISCValidator().Valid(vm).Keys)
        vm.Rents = ""
        Assert.Contains("Amounts|required", New Validation.FormValidation._1099MISCValidator().Valid(vm).Keys)
    End Sub

    <Fact>
    Public Sub FormIsSavedReopenedCorrectedAndDeleted()
        Dim payer = PayersTests.NewPayer("Misc Payer")
        Dim recipient = PayersTests.NewRecipient(payer, "Misc")
        Dim vm = SaveMisc(recipient, "1,234.50")
        vm.RetrieveTaxData(recipient.Id, payer.Id, vm.TransId)
        Assert.Equal(1234.5D, CDec(_BaseIrsFormVM.DtTax.Rows(0)("AmtRent")))
        vm.IsCorrected = True
        vm.Royalties = "20"
        Assert.Empty(vm.UpdateTaxData())
        vm.RetrieveTaxData(recipient.Id, payer.Id, vm.TransId)
        Assert.Equal(20D, CDec(_BaseIrsFormVM.DtTax.Rows(0)("AmtRoyalties")))
        Assert.True(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsCorrected")))
        vm.Delete()
        vm.RetrieveTaxData(recipient.Id, payer.Id, vm.TransId)
        Assert.Equal(0, _BaseIrsFormVM.DtTax.Rows.Count)
    End Sub

    <Fact>
    Public Sub GridsSplitRecipientsByFormAndSearchByNameOrTaxId()
        Dim payer = PayersTests.NewPayer("Grid Payer")
        SaveMisc(PayersTests.NewRecipient(payer, "Ready"), "10")
        PayersTests.NewRecipient(payer, "Waiting")
        Dim notReady As New DataGridView, ready As New DataGridView, count1 As New Label, count2 As New Label
        Dim vm As New DataListVm(New MdiHostVM(), IrsFormType.Irs1099Misc)
        vm.PopulateNotFillRecipients(payer.Id, notReady)
        vm.PopulateFilledRecipients(payer.Id, ready, 2)
        Assert.Equal("Waiting", CType(notReady.DataSource, DataTable).Rows.Cast(Of DataRow).Single()("RecipientLastName"))
        Assert.Equal("212-45-6789", CType(ready.DataSource, DataTable).Rows.Cast(Of DataRow).Single()("RecipientTIN"))
        vm.PopulateFilledRecipients(payer.Id, ready, 0)
        Assert.Empty(CType(ready.DataSource, DataTable).Rows)
        vm.PopulateFilledRecipientsChange(payer.Id, ready, "ready")
        Assert.Single(CType(ready.DataSource, DataTable).Rows)
        vm.PopulateNotFillRecipientsChange(payer.Id, notReady, "nobody")
        Assert.Empty(CType(notReady.DataSource, DataTable).Rows)
    End Sub
End Class
