''' <summary>
''' Payers, recipients and their state ids (issue 4), through their view models and dialogs.
''' </summary>
Public Class PayersTests

    Friend Shared Function NewPayer(name As String) As FilerVm
        Dim payer As New FilerVm(New MdiHostVM(), 0) With {.EntityName1 = name, .TaxId = "12-3456789", .OfficeLocationCode = "0001"}
        payer.EntityAddress = New AddressInfo With {.AddressLine1 = "1 Main St", .City = "Albany", .StateOrProvince = "NY", .PostalCode = "12207", .CountryCode = "US"}
        Assert.Empty(payer.Update())
        Return payer
    End Function

    Friend Shared Function NewRecipient(payer As FilerVm, last As String) As RecipientVM
        Dim recipient As New RecipientVM(New MdiHostVM(), payer, 0) With {.TaxId = "212-45-6789", .IsTaxIdSsn = True, .PersonNameFirst = "Ann", .PersonNameLast = last}
        recipient.EntityAddress = New AddressInfo With {.AddressLine1 = "2 Oak St", .City = "Troy", .StateOrProvince = "NY", .PostalCode = "12180", .CountryCode = "US"}
        Assert.Empty(recipient.Update())
        Return recipient
    End Function

    <Fact>
    Public Sub PayerWithoutNameIsRefusedAndSavedOneHasItsTaxIdEncrypted()
        Dim payer As New FilerVm(New MdiHostVM(), 0) With {.TaxId = "12-3456789"}
        payer.EntityAddress = New AddressInfo With {.AddressLine1 = "1 Main St", .City = "Albany", .StateOrProvince = "NY", .PostalCode = "12207", .CountryCode = "US"}
        Assert.Contains("EntityName1|required", payer.Update().Keys)
        Assert.Equal(0, payer.Id)

        payer = NewPayer("Encrypted Payer")
        Dim stored = _BaseVM.GetTable("SELECT TaxId FROM BusinessEntity WHERE Id = @Id", "@Id", payer.BusinessEntityId).Rows(0)(0).ToString()
        Assert.NotEqual("12-3456789", stored)
        Assert.Equal("12-3456789", DataEncryption.Decrypt(stored))
        Dim reloaded As New FilerVm(New MdiHostVM(), payer.Id)
        Assert.Equal("Encrypted Payer", reloaded.EntityName1)
        Assert.Equal("0001 - Encrypted Payer", reloaded.LocationAndName)
        Assert.Contains(FilerVm.GetFilers(New MdiHostVM()), Function(f) f.Id = payer.Id)
    End Sub

    <Fact>
    Public Sub RecipientWithBadTaxIdIsRefusedAndFoundByTaxIdOnceSaved()
        Dim payer = NewPayer("Recipient Payer")
        Dim recipient As New RecipientVM(New MdiHostVM(), payer, 0) With {.TaxId = "666-12-3456", .IsTaxIdSsn = True, .PersonNameFirst = "Bo", .PersonNameLast = "Bad"}
        recipient.EntityAddress = New AddressInfo With {.AddressLine1 = "2 Oak St", .City = "Troy", .CountryCode = "US", .StateOrProvince = "NY", .PostalCode = "12180"}
        Assert.Contains("TaxId|invalid", recipient.Update().Keys)

        recipient = NewRecipient(payer, "Good")
        Assert.Equal("Good", New RecipientVM(New MdiHostVM(), Nothing, recipient.Id).PersonNameLast)
        Assert.Single(RecipientVM.GetRecipients(New MdiHostVM(), payer))
        Assert.Equal(1, New RecipientVM().GetRecipientByTaxId(DataEncryption.Encrypt("212-45-6789")).Rows.Count)
    End Sub

    <Fact>
    Public Sub StateIdsAreListedUpdatedWrittenToFormsAndDeleted()
        Dim payer = NewPayer("State Payer")
        Dim form = Form1099MiscTests.SaveMisc(NewRecipient(payer, "State"), "100")
        Dim vm As New StateCodeVM With {.Filerld = payer.Id, .StateCode = "NY", .StateID = "111"}
        vm.SaveStateCode()
        vm.StateID = "222"
        vm.UpdateStateCode()
        vm.UpdateStateIdTaxForms()
        Assert.Equal("222", vm.GetStateByStateCode("NY", payer.Id).Rows(0)("StateID"))
        Assert.Equal("222", _BaseVM.GetTable("SELECT PayerStateCode01 FROM IrsFormData1099Misc WHERE ClientId = @C", "@C", form.TransId).Rows(0)(0))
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
                             dialog.txtTaxId.Text = "666-12-3456"
                             dialog.optSSN.Checked = True
                             dialog.txtTaxId.Text = "666-12-3456"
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
                             window.lstPayers.SelectedItem = window.lstPayers.Items.Cast(Of FilerVm).First(Function(f) f.Id = payer.Id)
                             recipients = window.lstRecipients.Items.Count
                         End Using
                     End Sub)
        Assert.Equal(1, recipients)
    End Sub
End Class
