Imports System.Reflection

''' <summary>
''' The ACA and transmittal forms and the eleven plain form screens: each
''' refuses a harmless mistake with its message, saves, reopens and deletes.
''' </summary>
Public Class AcaTests

    ''' <summary>
    ''' The test runs once per row. Each screen is a user control created by name from the View
    ''' namespace of the assembly that holds DataList, and it is checked against its own table
    ''' through one amount box found by property name.
    ''' </summary>
    <Theory>
    <InlineData("IrsForm1098EUC", "IrsFormData1098E", "AmtLoanInterest")>
    <InlineData("IrsForm1099AUC", "IrsFormData1099A", "AmtBalance")>
    <InlineData("IrsForm1099CUC", "IrsFormData1099c", "AmtDebt")>
    <InlineData("IrsForm1099CAPUC", "IrsFormData1099Cap", "AmtAggregate")>
    <InlineData("IrsForm1099QUC", "IrsFormData1099Q", "AmtGrossDistribution")>
    <InlineData("IrsForm1099SUC", "IrsFormData1099S", "AmtGrossProceeds")>
    <InlineData("IrsForm1099SaUC", "IrsFormData1099Sa", "AmtGrossDistribution")>
    <InlineData("IrsForm3921UC", "IrsFormData3921", "AmtExercisePrice")>
    <InlineData("IrsForm3922UC", "IrsFormData3922", "AmtFairMarketGrant")>
    <InlineData("IrsForm5498ESAUC", "IrsFormData5498Esa", "AmtContributions")>
    <InlineData("IrsForm5498SaUC", "IrsFormData5498Sa", "AmtContributions")>
    Public Sub PlainScreenRefusesAMistakeSavesReopensAndDeletes(screen As String, table As String, amount As String)
        ' Each case gets a fresh payer and recipient, so the final row count for this recipient
        ' covers only this screen's table.
        Dim payer = PayersTests.NewPayer(screen & " Payer")
        Dim recipient = PayersTests.NewRecipient(payer, screen)
        Dim shown As New List(Of String)
        UiThread.Run(Sub(closed)
                         ' CreateInstance returns Object, and the Using assigns it to
                         ' IrsFormFieldsUC, so each listed screen has to convert to that control
                         ' type.
                         Using host As New Form, uc As IrsFormFieldsUC = Activator.CreateInstance(GetType(DataList).Assembly.GetType("LanraNix.TaxSoftware.View." & screen))
                             host.Controls.Add(uc)
                             host.Show()
                             ' With nothing typed, Save returns its errors keyed by field; the
                             ' empty form yields only the key "[Amount]".
                             uc.SetNewViewModel(recipient.Id, payer.Id)
                             shown.Add(String.Join(",", uc.Save().Keys))
                             ' The value "1,250", with a thousands separator, has to pass
                             ' validation. The second Save returns no errors, recorded as "0".
                             FormScreensTests.Box(uc, amount).Text = "1,250"
                             shown.Add(uc.Save().Count.ToString())
                             ' TransId is read before the reset, which is what lets SetViewModel
                             ' reload the same saved row.
                             Dim trans = uc._VM.TransId
                             uc.ResetWithoutRecipient()
                             uc.SetViewModel(recipient.Id, payer.Id, trans)
                             ' The reopened screen shows the recipient as "Ann " plus the name
                             ' given to NewRecipient. It shows the amount with two decimals, so
                             ' "1,250" becomes "1,250.00".
                             shown.AddRange({uc.txtRecipientName.Text, FormScreensTests.Box(uc, amount).Text})
                             uc.Delete()
                         End Using
                     End Sub)
        Assert.Equal({"[Amount]", "0", "Ann " & screen, "1,250.00"}, shown)
        ' After Delete, no rows for this recipient may remain in the screen's table.
        Assert.Equal(0, DatabaseTests.Count(table, "RecipientId", recipient.Id))
    End Sub

    <Fact>
    Public Sub Statements1095BAnd1095CKeepCoverageAndCoveredIndividuals()
        Dim payer = PayersTests.NewPayer("1095 Payer")
        Dim recipient = PayersTests.NewRecipient(payer, "Covered")
        Dim shown As New List(Of String)
        UiThread.Run(Sub(closed)
                         Using host As New Form, b As New IrsForm1095BUC, c As New IrsForm1095CUC
                             host.Controls.Add(b)
                             host.Controls.Add(c)
                             host.Show()
                             b.SetNewViewModel(recipient.Id, payer.Id)
                             b.lblL17_FirstName.Text = "Kid"
                             b.lblL17_LastName.Text = "Covered"
                             b.chkIs17AllMonths.Checked = True
                             ' Month 13 and day 45 make an invalid date, so the first Save reports
                             ' the key "L17_Dob". After that, "01/02/2010" saves with no errors.
                             b.DtpL17_Dob.Text = "13/45/2010"
                             shown.Add(String.Join(",", b.Save().Keys))
                             b.DtpL17_Dob.Text = "01/02/2010"
                             shown.Add(b.Save().Count.ToString())
                             Dim trans = b._VM.TransId
                             b.ResetWithoutRecipient()
                             ' After the reset, the saved first and last names come back joined in
                             ' txtL17_Name as "Kid Covered", and the all-months box is still
                             ' checked.
                             b.SetViewModel(recipient.Id, payer.Id, trans)
                             shown.AddRange({b.txtL17_Name.Text, b.chkIs17AllMonths.Checked.ToString()})
                             b.Delete()
                             c.SetNewViewModel(recipient.Id, payer.Id)
                             c.cbbCoverageAllMonths.Text = "1E"
                             ' "ten" is not a number, so Save reports "ContributionAllMonths"
                             ' while the coverage code "1E" passes.
                             c.txtContributionAllMonths.Text = "ten"
                             shown.Add(String.Join(",", c.Save().Keys))
                             c.txtContributionAllMonths.Text = "99.50"
                             shown.Add(c.Save().Count.ToString())
                             trans = c._VM.TransId
                             c.ResetWithoutRecipient()
                             c.SetViewModel(recipient.Id, payer.Id, trans)
                             ' The 1095-C is left in place, unlike the 1095-B, so the payer still
                             ' has one 1095-C when it is counted below.
                             shown.AddRange({c.cbbCoverageAllMonths.Text, c.txtContributionAllMonths.Text, c.txtRecipientNameLast.Text})
                         End Using
                     End Sub)
        Assert.Equal({"L17_Dob", "0", "Kid Covered", "True", "ContributionAllMonths", "0", "1E", "99.50", "Covered"}, shown)
        Assert.Equal(0, DatabaseTests.Count("IrsFormData1095B", "RecipientId", recipient.Id))
        Dim vm As New IrsForm1094CVM(Nothing)
        ' Get1095CTotalNumber takes the payer id as a string and returns a table whose first row
        ' has CountTotal 1: the single 1095-C kept above.
        Assert.Equal("1", vm.Get1095CTotalNumber(payer.Id.ToString()).Rows(0)("CountTotal").ToString())
    End Sub

    <Fact>
    Public Sub Transmittal1094CRefusesAnUntypedPhoneSavesReopensAndDeletes()
        Dim payer = PayersTests.NewPayer("1094C Payer")
        Dim shown As New List(Of String)
        ' The value UiThread.Run returns is checked below to contain "1094-C".
        Dim dialogs = UiThread.Run(Sub(closed)
                                       Using host As New Form, uc As New IrsForm1094CUC With {.CurrentMDIHostVM = New MdiHostVM()}
                                           host.Controls.Add(uc)
                                           host.Show()
                                           uc.SetViewModel(payer.Id)
                                           ' SetViewModel fills the name box from the payer, so it
                                           ' shows "1094C Payer".
                                           shown.Add(uc.FName.Text.Trim())
                                           ' Six digits are too short, so Save returns Nothing
                                           ' instead of an error dictionary, recorded as
                                           ' "refused".
                                           uc.PPhone.Text = "512555"
                                           shown.Add(If(uc.Save() Is Nothing, "refused", "saved"))
                                           uc.PPhone.Text = "5125550100"
                                           ' The EIN box gets "12-3456789" and each other listed
                                           ' box gets "X1". After that, Save returns no errors.
                                           For Each c In {uc.PName, uc.PEIN, uc.PStreet, uc.PCity, uc.PState, uc.PPostal, uc.PContactName}
                                               c.Text = If(c Is uc.PEIN, "12-3456789", "X1")
                                           Next
                                           uc.TotalALE.Text = "3"
                                           uc.IsAuthoritative.Checked = True
                                           uc.IsALEYes.Checked = True
                                           uc.AllEssentialOfferYes.Checked = True
                                           uc.Is98percent.Checked = True
                                           ' By this point the ten digits read "(512) 555-0100",
                                           ' so the box has formatted the number before Save runs.
                                           shown.Add(uc.PPhone.Text)
                                           shown.Add(uc.Save().Count.ToString())
                                           uc.ResetWithoutRecipient()
                                           uc.SetViewModel(payer.Id)
                                           ' The reopened transmittal keeps the ALE total, the
                                           ' formatted phone and both checked options.
                                           shown.AddRange({uc.TotalALE.Text, uc.PPhone.Text, uc.Is98percent.Checked.ToString(), uc.AllEssentialOfferYes.Checked.ToString()})
                                           uc.Delete()
                                       End Using
                                   End Sub)
        Assert.Equal({"1094C Payer", "refused", "(512) 555-0100", "0", "3", "(512) 555-0100", "True", "True"}, shown)
        Assert.Contains("1094-C", dialogs)
        Assert.Equal(0, DatabaseTests.Count("IrsFormData1094C", "FilerId", payer.Id))
    End Sub

    <Fact>
    Public Sub Summary1096TotalsAFormTypeAndKeepsPaperAmountsWithCents()
        Dim payer = PayersTests.NewPayer("1096 Payer")
        ' Two 1099-A rows for the same payer: 100.25 + 200.50 gives the expected total 300.75 with
        ' a form count of 2.
        For Each amount In {"100.25", "200.50"}
            Dim form As New IrsForm1099AVM(Nothing) With {.RecipientId = PayersTests.NewRecipient(payer, "A").Id}
            form.Values("AmtBalance") = amount
            ' UpdateTaxData returns its errors, and an empty result is the passing case.
            Assert.Empty(form.UpdateTaxData())
        Next
        Dim vm As New IrsForm1096VM(Nothing)
        ' With 2 as the last argument the row holds the counted and summed figures. After the
        ' update, 1 returns the stored 1300.55 and 0 returns no rows.
        Dim totals = vm.RetrieveTaxData("IrsFormData1099A", payer.Id.ToString(), 2)
        Assert.Equal({"2", "300.75"}, {totals.Rows(0)("TotalFormCount").ToString(), totals.Rows(0)("TotalReportedAmount").ToString()})
        vm.RetrieveTaxData("IrsFormData1099A", payer.Id.ToString(), 1)
        ' "3OO" has letters in place of zeros, so _1096Validator reports the key "TotalAmout".
        vm.TotalAmout = "3OO"
        Assert.Contains("TotalAmout", New _1096Validator().ValidForm(vm).Keys)
        ' A separator and cents are accepted here, and the saved value reads back as 1300.55,
        ' without the comma.
        vm.TotalAmout = "1,300.55"
        Assert.Empty(New _1096Validator().ValidForm(vm))
        Assert.Empty(vm.UpdateTaxData("IrsFormData1099A"))
        Assert.Equal("1300.55", vm.RetrieveTaxData("IrsFormData1099A", payer.Id.ToString(), 1).Rows(0)("TotalReportedAmount").ToString())
        Assert.Empty(vm.RetrieveTaxData("IrsFormData1099A", payer.Id.ToString(), 0).Rows)
    End Sub

    <Fact>
    Public Sub Transmittal1094BAndW3CAreKeptPerPayer()
        Dim payer = PayersTests.NewPayer("W3C Payer")
        Dim shown As New List(Of String)
        UiThread.Run(Sub(closed)
                         Using host As New Form, w3c As New IrsFormW3cUC, b As New IrsForm1094Bvb
                             host.Controls.Add(w3c)
                             host.Controls.Add(b)
                             host.Show()
                             w3c.SetViewModel(payer.Id, 2)
                             shown.Add(w3c.txtFilerName.Text)
                             ' "20x6" is not a year, so the W-3c Save reports only
                             ' "YearCorrected". Then "2016" saves without errors and reappears
                             ' after reopening.
                             w3c.Boxes("YearCorrected").Text = "20x6"
                             shown.Add(String.Join(",", w3c.Save().Keys))
                             w3c.Boxes("YearCorrected").Text = "2016"
                             shown.Add(w3c.Save().Count.ToString())
                             w3c.ResetWithoutRecipient()
                             w3c.SetViewModel(payer.Id, 2)
                             shown.Add(w3c.Boxes("YearCorrected").Text)
                             ' The two-argument If yields "rows" only when SetTaxForm returns
                             ' Nothing; the assertion expects "1" here.
                             shown.Add(If(b.SetTaxForm(b.GetFormType, payer.Id.ToString()), "rows"))
                             b.SetViewModel(payer.Id)
                             b.Boxes("ContactTitle").Text = "HR"
                             shown.Add(b.Save().Count.ToString())
                             b.ResetWithoutRecipient()
                             b.SetViewModel(payer.Id)
                             ' The contact title survives the reopen, and TotalFormCount shows "0"
                             ' for this new payer.
                             shown.AddRange({b.Boxes("ContactTitle").Text, b.Boxes("TotalFormCount").Text})
                         End Using
                     End Sub)
        Assert.Equal({"W3C Payer", "YearCorrected", "0", "2016", "1", "0", "HR", "0"}, shown)
    End Sub
End Class
