''' <summary>
''' The form entry screen's view models: DataListVm's grids and 1099-MISC.
''' </summary>
Public Class Form1099MiscTests

    ''' <summary>
    ''' Validates the form, asserts it is valid and saves it, then returns the view model. Its
    ''' TransId identifies the saved row, and PayersTests matches that TransId against the ClientId
    ''' column.
    ''' </summary>
    Friend Shared Function SaveMisc(recipient As RecipientVM, rents As String) As IrsForm1099miscVM
        Dim vm As New IrsForm1099miscVM(Nothing) With {.RecipientId = recipient.Id, .Rents = rents, .StateCode1 = "NY"}
        Assert.Empty(New Validation.FormValidation._1099MISCValidator().Valid(vm))
        Assert.Empty(vm.UpdateTaxData())
        Return vm
    End Function

    <Fact>
    Public Sub ValidatorRefusesANegativeAmountAndAFormWithoutPayments()
        Dim vm As New IrsForm1099miscVM(Nothing) With {.Rents = "-5", .FederalTaxWithheld = -1D}
        ' Validator keys read "label|rule". A negative rent and a negative withholding each give
        ' an "amount" key, in box order.
        Assert.Equal({"Box 1 Rents|amount", "Box 4 Federal income tax withheld|amount"}, New Validation.FormValidation._1099MISCValidator().Valid(vm).Keys)
        vm.FederalTaxWithheld = Nothing
        vm.Rents = ""
        ' With no amounts at all, the form is refused as a whole under "Amounts|required".
        Assert.Contains("Amounts|required", New Validation.FormValidation._1099MISCValidator().Valid(vm).Keys)
    End Sub

    <Fact>
    Public Sub FormIsSavedReopenedCorrectedAndDeleted()
        Dim payer = PayersTests.NewPayer("Misc Payer")
        Dim recipient = PayersTests.NewRecipient(payer, "Misc")
        ' The text "1,234.50" with a thousands separator is saved as 1234.5.
        Dim vm = SaveMisc(recipient, "1,234.50")
        ' RetrieveTaxData fills DtTax, which is read through the type name _BaseIrsFormVM and so
        ' is shared. Each assertion therefore reads it straight after the retrieve it depends on.
        vm.RetrieveTaxData(recipient.Id, payer.Id, vm.TransId)
        Assert.Equal(1234.5D, CDec(_BaseIrsFormVM.DtTax.Rows(0)("AmtRent")))
        vm.IsCorrected = True
        vm.Royalties = "20"
        ' A second save under the same TransId updates the stored row, so the reread shows both
        ' the new royalty and the corrected flag.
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
        ' With 2 as the last argument, the grid shows the recipient that has a saved form; with 0
        ' (below), the grid is empty.
        vm.PopulateFilledRecipients(payer.Id, ready, 2)
        Assert.Equal("Waiting", CType(notReady.DataSource, DataTable).Rows.Cast(Of DataRow).Single()("RecipientLastName"))
        ' The grid shows the TIN in plain form, 212-45-6789, as it was entered.
        Assert.Equal("212-45-6789", CType(ready.DataSource, DataTable).Rows.Cast(Of DataRow).Single()("RecipientTIN"))
        vm.PopulateFilledRecipients(payer.Id, ready, 0)
        Assert.Empty(CType(ready.DataSource, DataTable).Rows)
        ' The search text "ready" finds the recipient named "Ready", so the match ignores case.
        vm.PopulateFilledRecipientsChange(payer.Id, ready, "ready")
        Assert.Single(CType(ready.DataSource, DataTable).Rows)
        vm.PopulateNotFillRecipientsChange(payer.Id, notReady, "nobody")
        Assert.Empty(CType(notReady.DataSource, DataTable).Rows)
    End Sub
    <Fact>
    Public Sub ScreenShowsPayerAndRecipientSavesReopensAndDeletes()
        Dim payer = PayersTests.NewPayer("Screen Payer")
        Dim recipient = PayersTests.NewRecipient(payer, "Screen")
        Dim shown = New List(Of String)
        Dim saved As Dictionary(Of String, String) = Nothing
        UiThread.Run(Sub(closed)
                         Using host As New Form, uc As New IrsForm1099miscUC With {.CurrentMDIHostVM = New MdiHostVM()}
                             host.Controls.Add(uc)
                             host.Show()
                             uc.SetNewViewModel(recipient.Id, payer.Id)
                             shown.AddRange({uc.txtFilerEntityName1.Text, uc.txtRecipientNameLast.Text, uc.txtRecipientTaxId.Text})
                             ' A rent of "-1" makes Save return one refused entry, which is
                             ' recorded as "1".
                             uc.txtRents.Text = "-1"
                             saved = uc.Save()
                             shown.Add(saved.Count.ToString())
                             uc.txtRents.Text = "750"
                             saved = uc.Save()
                             Dim trans = uc._VM.TransId
                             uc.ResetWithoutRecipient()
                             uc.SetViewModel(recipient.Id, payer.Id, trans)
                             ' After reset and reopen, the box reads "750.00", so the stored
                             ' amount comes back with two decimals.
                             shown.Add(uc.txtRents.Text)
                             uc.Delete()
                             ' A new form started from the button keeps the payer name but leaves
                             ' the recipient name empty.
                             uc.SetNewViewModelByBtn(payer.Id)
                             shown.AddRange({uc.txtFilerEntityName1.Text, uc.txtRecipientNameLast.Text})
                         End Using
                     End Sub)
        Assert.Equal({"Screen Payer", "Screen", "212-45-6789", "1", "750.00", "Screen Payer", ""}, shown)
        Assert.Empty(saved)
        Assert.Equal(0, CInt(_BaseVM.GetTable("SELECT COUNT(*) FROM IrsFormData1099Misc WHERE RecipientId = @R", "@R", recipient.Id).Rows(0)(0)))
    End Sub
    <Fact>
    Public Sub CancelOnAnotherFormsScreenResetsThatFormNotTheMisc()
        Dim payer = PayersTests.NewPayer("Cancel Payer")
        Dim shown As New List(Of String)
        UiThread.Run(Sub(closed)
                         Dim host As New MdiHost()
                         host.Show()
                         Application.DoEvents()
                         Dim screen As New DataList(host.CurrMdiHostVm, IrsFormType.Irs1099Interest) With {.MdiParent = host}
                         screen.Show()
                         screen.cboCompany.SelectedItem = screen.cboCompany.Items.Cast(Of FilerVm).First(Function(f) f.Id = payer.Id)
                         screen.cmdNew.PerformClick()
                         ' The 1099-INT screen's filer name is edited, so Cancel must put the
                         ' stored payer name back in that box alone. The misc control's filer name
                         ' stays empty, and the delete button is visible afterwards.
                         screen.IrsForm1099intUC1.txtFilerName.Text = "changed"
                         screen.CmdCancel.PerformClick()
                         shown.AddRange({screen.IrsForm1099intUC1.txtFilerName.Text.Trim(), screen.ucIrsForm1099misc.txtFilerEntityName1.Text, screen.cmdDelete.Visible.ToString()})
                         screen.Dispose()
                         host.Dispose()
                     End Sub)
        Assert.Equal({"Cancel Payer", "", "True"}, shown)
    End Sub
    <Fact>
    Public Sub CapEsaAndW3cMenuItemsOpenTheirEntryScreens()
        PayersTests.NewPayer("Menu Payer")
        Dim opened As New List(Of String)
        UiThread.Run(Sub(closed)
                         Dim host As New MdiHost()
                         host.Show()
                         Application.DoEvents()
                         For Each item In {host.mnu1099Cap, host.mnu5498Esa, host.mnuW3C}
                             item.PerformClick()
                             Application.DoEvents()
                             ' Single requires exactly one DataList child after each click. Its
                             ' SelectedIrsForm description must match the menu item just clicked.
                             opened.Add(EnumUtil.GetEnumDescription(host.MdiChildren.OfType(Of DataList)().Single().SelectedIrsForm))
                         Next
                         host.Dispose()
                     End Sub)
        Assert.Equal({"1099-CAP", "5498-ESA", "W-3C"}, opened)
    End Sub
End Class
