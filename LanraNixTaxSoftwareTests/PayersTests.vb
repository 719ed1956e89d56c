''' <summary>
''' Payers, recipients and their state ids, through their view models and dialogs.
''' </summary>
Public Class PayersTests

    ''' <summary>
    ''' Saves a payer with a fixed EIN, office code and NY address, and asserts that Update returns
    ''' no errors. After the save, payer.Id is no longer the 0 that an unsaved payer keeps.
    ''' </summary>
    Friend Shared Function NewPayer(name As String) As FilerVm
        Dim payer As New FilerVm(New MdiHostVM(), 0) With {.EntityName1 = name, .TaxId = "12-3456789", .OfficeLocationCode = "0001", .ContactPerson = "Pat"}
        payer.EntityAddress = New AddressInfo With {.AddressLine1 = "1 Main St", .City = "Albany", .StateOrProvince = "NY", .PostalCode = "12207", .CountryCode = "US"}
        Assert.Empty(payer.Update())
        Return payer
    End Function

    Friend Shared Function NewRecipient(payer As FilerVm, last As String) As RecipientVM
        ' Every recipient made here shares the SSN 212-45-6789 and differs only by last name.
        ' Other tests look for that TIN in grids and on screens.
        Dim recipient As New RecipientVM(New MdiHostVM(), payer, 0) With {.TaxId = "212-45-6789", .IsTaxIdSsn = True, .PersonNameFirst = "Ann", .PersonNameLast = last}
        recipient.EntityAddress = New AddressInfo With {.AddressLine1 = "2 Oak St", .City = "Troy", .StateOrProvince = "NY", .PostalCode = "12180", .CountryCode = "US"}
        Assert.Empty(recipient.Update())
        Return recipient
    End Function

    <Fact>
    Public Sub PayerWithoutNameIsRefusedAndSavedOneHasItsTaxIdEncrypted()
        Dim payer As New FilerVm(New MdiHostVM(), 0) With {.TaxId = "12-3456789"}
        payer.EntityAddress = New AddressInfo With {.AddressLine1 = "1 Main St", .City = "Albany", .StateOrProvince = "NY", .PostalCode = "12207", .CountryCode = "US"}
        ' Without EntityName1 the save is refused under "EntityName1|required", and Id stays 0, so
        ' nothing was written.
        Assert.Contains("EntityName1|required", payer.Update().Keys)
        Assert.Equal(0, payer.Id)

        payer = NewPayer("Encrypted Payer")
        ' The BusinessEntity row holds the TaxId in a form different from the entered text, and
        ' DataEncryption.Decrypt turns it back into 12-3456789.
        Dim stored = _BaseVM.GetTable("SELECT TaxId FROM BusinessEntity WHERE Id = @Id", "@Id", payer.BusinessEntityId).Rows(0)(0).ToString()
        Assert.NotEqual("12-3456789", stored)
        Assert.Equal("12-3456789", DataEncryption.Decrypt(stored))
        Dim reloaded As New FilerVm(New MdiHostVM(), payer.Id)
        Assert.Equal("Encrypted Payer", reloaded.EntityName1)
        ' LocationAndName joins the office location code and the name with " - ", for example
        ' "0001 - Encrypted Payer".
        Assert.Equal("0001 - Encrypted Payer", reloaded.LocationAndName)
        Assert.Contains(FilerVm.GetFilers(New MdiHostVM()), Function(f) f.Id = payer.Id)
    End Sub

    <Fact>
    Public Sub PayerWithAnEinPrefixTheIrsDoesNotAssignIsRefused()
        Dim payer As New FilerVm(New MdiHostVM(), 0) With {.EntityName1 = "Bad Ein", .TaxId = "00-1234567", .OfficeLocationCode = "0001", .ContactPerson = "Pat"}
        payer.EntityAddress = New AddressInfo With {.AddressLine1 = "1 Main St", .City = "Albany", .StateOrProvince = "NY", .PostalCode = "12207", .CountryCode = "US"}
        ' The EIN 00-1234567 is refused under "TaxId|invalid", and the payer stays unsaved with Id
        ' 0.
        Assert.Contains("TaxId|invalid", payer.Update().Keys)
        Assert.Equal(0, payer.Id)
    End Sub

    <Fact>
    Public Sub RecipientWithBadTaxIdIsRefusedAndFoundByTaxIdOnceSaved()
        Dim payer = NewPayer("Recipient Payer")
        Dim recipient As New RecipientVM(New MdiHostVM(), payer, 0) With {.TaxId = "666-12-3456", .IsTaxIdSsn = True, .PersonNameFirst = "Bo", .PersonNameLast = "Bad"}
        recipient.EntityAddress = New AddressInfo With {.AddressLine1 = "2 Oak St", .City = "Troy", .CountryCode = "US", .StateOrProvince = "NY", .PostalCode = "12180"}
        ' The SSN 666-12-3456 is refused under "TaxId|invalid".
        Assert.Contains("TaxId|invalid", recipient.Update().Keys)

        recipient = NewRecipient(payer, "Good")
        ' A recipient can be reloaded by Id alone, with Nothing passed for the payer.
        Assert.Equal("Good", New RecipientVM(New MdiHostVM(), Nothing, recipient.Id).PersonNameLast)
        Assert.Single(RecipientVM.GetRecipients(New MdiHostVM(), payer))
        ' GetRecipientByTaxId is given the encrypted TIN, matching how TaxIds are stored.
        Assert.Equal(1, New RecipientVM().GetRecipientByTaxId(DataEncryption.Encrypt("212-45-6789")).Rows.Count)
    End Sub

    <Fact>
    Public Sub StateIdsAreListedUpdatedWrittenToFormsAndDeleted()
        Dim payer = NewPayer("State Payer")
        Dim form = Form1099MiscTests.SaveMisc(NewRecipient(payer, "State"), "100")
        Dim vm As New StateCodeVM With {.Filerld = payer.Id, .StateCode = "NY", .StateID = "111"}
        ' The state id is first saved as "111", then changed to "222" with UpdateStateCode.
        ' UpdateStateIdTaxForms copies the new id into the payer's existing forms, so the
        ' 1099-MISC saved above reads "222" in PayerStateCode01.
        vm.SaveStateCode()
        vm.StateID = "222"
        vm.UpdateStateCode()
        vm.UpdateStateIdTaxForms()
        Assert.Equal("222", vm.GetStateByStateCode("NY", payer.Id).Rows(0)("StateID"))
        ' Forms are looked up by ClientId, which holds the TransId returned by SaveMisc.
        Assert.Equal("222", _BaseVM.GetTable("SELECT PayerStateCode01 FROM IrsFormData1099Misc WHERE ClientId = @C", "@C", form.TransId).Rows(0)(0))
        ' SId must be set from the listed row before Delete, so that Delete removes that row and
        ' the list becomes empty.
        vm.SId = CInt(vm.GetStateCode().Rows(0)("Id"))
        vm.Delete()
        Assert.Equal(0, vm.GetStateCode().Rows.Count)
    End Sub

    <Fact>
    Public Sub DeletingAPayerDeletesItsRecipientsFormsAndStateIds()
        Dim payer = NewPayer("Deleted Payer")
        Dim form = Form1099MiscTests.SaveMisc(NewRecipient(payer, "Gone"), "50")
        Dim stateIds As New StateCodeVM With {.Filerld = payer.Id, .StateCode = "NY", .StateID = "1"}
        stateIds.SaveStateCode()
        ' Deleting the payer must also remove its recipients, their forms, its state ids and its
        ' BusinessEntity row, as the four counts below check.
        payer.Delete()
        Assert.Equal(0, CInt(_BaseVM.GetTable("SELECT COUNT(*) FROM Recipient WHERE FilerId = @F", "@F", payer.Id).Rows(0)(0)))
        Assert.Equal(0, CInt(_BaseVM.GetTable("SELECT COUNT(*) FROM IrsFormData1099Misc WHERE ClientId = @C", "@C", form.TransId).Rows(0)(0)))
        Assert.Equal(0, CInt(_BaseVM.GetTable("SELECT COUNT(*) FROM StateCode WHERE FilerId = @F", "@F", payer.Id).Rows(0)(0)))
        Assert.Equal(0, CInt(_BaseVM.GetTable("SELECT COUNT(*) FROM BusinessEntity WHERE Id = @B", "@B", payer.BusinessEntityId).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub FilerDialogReportsAnInvalidSsnAsAnError()
        Dim payer = NewPayer("Dialog Payer")
        Dim result As Dictionary(Of String, String) = Nothing
        UiThread.Run(Sub(closed)
                         Using dialog As New Filer(New MdiHostVM(), payer, Nothing, Filer.EntityTypeEnum.Recipient)
                             ' The TIN is set both before and after optSSN is checked, so the box
                             ' holds 666-12-3456 while the SSN option is active.
                             dialog.txtTaxId.Text = "666-12-3456"
                             dialog.optSSN.Checked = True
                             dialog.txtTaxId.Text = "666-12-3456"
                             ' SaveData returns the errors, which must not be empty, and no
                             ' recipient may be saved for the payer.
                             result = dialog.SaveData()
                         End Using
                     End Sub)
        Assert.NotEmpty(result)
        Assert.Empty(RecipientVM.GetRecipients(New MdiHostVM(), payer))
    End Sub

    <Fact>
    Public Sub ManageWindowListsPayersAndTheirRecipients()
        Dim payer = NewPayer("Listed Payer")
        NewRecipient(payer, "Listed")
        Dim recipients = -1
        UiThread.Run(Sub(closed)
                         Using window As New ManagePayersAndRecipients(New MdiHostVM())
                             window.Show()
                             ' Selecting the payer in lstPayers fills lstRecipients with that
                             ' payer's one recipient.
                             window.lstPayers.SelectedItem = window.lstPayers.Items.Cast(Of FilerVm).First(Function(f) f.Id = payer.Id)
                             recipients = window.lstRecipients.Items.Count
                         End Using
                     End Sub)
        Assert.Equal(1, recipients)
    End Sub
    <Fact>
    Public Sub ManageWindowOpensTheDialogAsCompanyInTheAcaEdition()
        ' SoftwareVersion is shared, so the current edition is kept here and restored in Finally,
        ' so that later tests see the original edition even if an assertion fails.
        Dim edition = _BaseVM.SoftwareVersion
        _BaseVM.SoftwareVersion = ApplicationPermissionEnum.ACA
        Try
            Dim dialogs = UiThread.Run(Sub(closed)
                                           Using window As New ManagePayersAndRecipients(New MdiHostVM() With {.TaxSoftware = "2017 ACA Software by LanraNix"})
                                               window.Show()
                                               window.btnNewPayer.PerformClick()
                                           End Using
                                       End Sub)
            ' In the ACA edition the new payer button is expected to open a dialog with the
            ' caption "New Company".
            Assert.Contains("New Company", dialogs)
        Finally
            _BaseVM.SoftwareVersion = edition
        End Try
    End Sub
    <Fact>
    Public Sub StateIdDialogSavesUpdatesAndDeletesAStateId()
        Dim payer = NewPayer("Dialog State Payer")
        Dim rows As New List(Of Integer)
        UiThread.Run(Sub(closed)
                         Using dialog As New StateId(payer.Id)
                             dialog.Show()
                             dialog.cboState.ValueMember = "StateOrProvinceCode"
                             dialog.cboState.DisplayMember = "StateOrProvinceCode"
                             ' The state combo is bound by hand to the stored procedure's list,
                             ' using the code as both value and display text, so that
                             ' SelectedValue "NY" can pick the state.
                             dialog.cboState.DataSource = DBUtils.ExecuteDataset(_BaseVM.ConnectionString, CommandType.StoredProcedure, "GetUsStateCodeList").Tables(0)
                             dialog.cboState.SelectedValue = "NY"
                             dialog.txtStateId.Text = "NY-1"
                             dialog.BtSave.PerformClick()
                             dialog.txtStateId.Text = "NY-2"
                             ' A second save for the same state replaces its id instead of adding
                             ' a row, so the grid holds 1 row; after Delete it holds 0.
                             dialog.BtSave.PerformClick()
                             rows.Add(dialog.GrideList.Rows.Count)
                             dialog.btDelete.PerformClick()
                             rows.Add(dialog.GrideList.Rows.Count)
                             For Each code In {"NY", "CA"}
                                 dialog.cboState.SelectedValue = code
                                 dialog.txtStateId.Text = code & "-1"
                                 dialog.BtSave.PerformClick()
                             Next
                             ' The NY row is chosen by the state code in cell 1 and deleted. The
                             ' combo still shows CA, the last state saved in the loop, so saving
                             ' "CA-2" changes the CA row and leaves 1 row.
                             dialog.GrideList.CurrentCell = dialog.GrideList.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(1).Value.ToString = "NY").Cells(1)
                             dialog.btDelete.PerformClick()
                             dialog.txtStateId.Text = "CA-2"
                             dialog.BtSave.PerformClick()
                             rows.Add(dialog.GrideList.Rows.Count)
                         End Using
                     End Sub)
        Assert.Equal({1, 0, 1}, rows)
    End Sub
    <Fact>
    Public Sub FilerDialogSavesANewRecipientAndItsAlternateNameAndMailAddress()
        Dim payer = NewPayer("Dialog Recipient Payer")
        UiThread.Run(Sub(closed)
                         Dim dialog As New Filer(New MdiHostVM(), payer, Nothing, Filer.EntityTypeEnum.Recipient)
                         dialog.Show()
                         dialog.optSSN.Checked = True
                         dialog.txtTaxId.Text = "212-45-6789"
                         dialog.txtRecipientNameFirst.Text = "Cy"
                         dialog.txtRecipientNameLast.Text = "Dialog"
                         dialog.txtAddressLine1.Text = "3 Elm St"
                         dialog.txtCity.Text = "Utica"
                         dialog.cboCountry.SelectedValue = "US"
                         dialog.cboStateOrProvince.SelectedValue = "NY"
                         dialog.txtPostalCode.Text = "13501"
                         dialog.txtEmail.Text = "cy@example.com"
                         dialog.btnSave.PerformClick()
                         dialog.Dispose()
                     End Sub)
        Dim saved = RecipientVM.GetRecipients(New MdiHostVM(), payer).Single()
        ' The dialog's values, including state, country and email, must come back on the saved
        ' recipient. Its Description is the TIN followed by first and last name.
        Assert.Equal({"Cy", "Dialog", "NY", "US", "cy@example.com", "212-45-6789 Cy Dialog"},
                     {saved.PersonNameFirst, saved.PersonNameLast, saved.EntityAddress.StateOrProvince, saved.EntityAddress.CountryCode, saved.Email, saved.Description})
    End Sub
    <Fact>
    Public Sub FilerDialogRefusesAPayerWithoutNameThenSavesIt()
        Dim shown As New List(Of String)
        Dim dialogs = UiThread.Run(Sub(closed)
                                       Dim dialog As New Filer(New MdiHostVM(), Nothing, Nothing, Filer.EntityTypeEnum.Filer)
                                       dialog.Show()
                                       shown.Add(dialog.Text)
                                       dialog.optEIN.Checked = True
                                       dialog.txtTaxId.Text = "98-7654321"
                                       dialog.txtAddressLine1.Text = "9 Pine St"
                                       dialog.txtCity.Text = "Buffalo"
                                       dialog.cboCountry.SelectedValue = "US"
                                       dialog.cboStateOrProvince.SelectedValue = "NY"
                                       dialog.txtPostalCode.Text = "14201"
                                       dialog.txtContactName.Text = "Pat"
                                       ' The first save lacks the payer name and must not store
                                       ' anything. closed.Count is expected to be 1 after it, and
                                       ' the second save, with the name filled in, stores the
                                       ' payer.
                                       dialog.btnSave.PerformClick()
                                       shown.Add(closed.Count.ToString())
                                       dialog.txtFilerName1.Text = "Dialog Payer Inc"
                                       dialog.btnSave.PerformClick()
                                       dialog.Dispose()
                                   End Sub)
        Assert.Equal({"New Payer/Company", "1"}, shown)
        Assert.Contains(FilerVm.GetFilers(New MdiHostVM()), Function(f) f.EntityName1 = "Dialog Payer Inc" AndAlso f.TaxId = "98-7654321")
    End Sub
    <Fact>
    Public Sub FilerDialogClosedAfterARefusedSaveGivesBackTheStoredPayer()
        Dim payer = NewPayer("Stored Payer")
        Dim edited As New FilerVm(New MdiHostVM(), payer.Id)
        UiThread.Run(Sub(closed)
                         Dim dialog As New Filer(New MdiHostVM(), edited, Nothing, Filer.EntityTypeEnum.Filer)
                         dialog.Show()
                         dialog.txtFilerName1.Text = ""
                         dialog.btnSave.PerformClick()
                         ' Closing after a refused save must leave the view model with its stored
                         ' name, not the empty text typed into the dialog.
                         dialog.Close()
                         dialog.Dispose()
                     End Sub)
        Assert.Equal("Stored Payer", edited.EntityName1)
    End Sub
    <Fact>
    Public Sub FilerDialogSaveAndAddAnotherStartsAFreshRecipientAndCancelDisposesIt()
        Dim payer = NewPayer("Add Another Payer")
        Dim shown As New List(Of String)
        UiThread.Run(Sub(closed)
                         Dim dialog As New Filer(New MdiHostVM(), payer, Nothing, Filer.EntityTypeEnum.Recipient)
                         dialog.Show()
                         dialog.optSSN.Checked = True
                         dialog.txtTaxId.Text = "312-45-6789"
                         dialog.txtRecipientNameFirst.Text = "Di"
                         dialog.txtRecipientNameLast.Text = "Another"
                         dialog.txtAddressLine1.Text = "4 Ash St"
                         dialog.txtCity.Text = "Rome"
                         dialog.cboCountry.SelectedValue = "US"
                         dialog.cboStateOrProvince.SelectedValue = "NY"
                         dialog.txtPostalCode.Text = "13440"
                         ' Save and add another saves the recipient, then clears the TIN and last
                         ' name and disables Delete for the next entry. Cancel then disposes the
                         ' dialog, and only the one recipient is stored.
                         dialog.btnSaveAndSetNew.PerformClick()
                         shown.AddRange({dialog.txtTaxId.Text, dialog.txtRecipientNameLast.Text, dialog.btnDelete.Enabled.ToString()})
                         dialog.btnCancel.PerformClick()
                         shown.Add(dialog.IsDisposed.ToString())
                     End Sub)
        Assert.Equal({"", "", "False", "True"}, shown)
        Assert.Equal("Another", RecipientVM.GetRecipients(New MdiHostVM(), payer).Single().PersonNameLast)
    End Sub
End Class
