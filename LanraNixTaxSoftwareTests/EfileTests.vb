Imports System.Net
Imports LanraNix.TaxSoftware.EfileService

''' <summary>
''' E-filing against the vendor-server stand-in on https://localhost:8443/.
''' </summary>
Public Class EfileTests
    ''' <summary>
    ''' The web service and the portal pages are both reached under this local https site.
    ''' </summary>
    Private Const Site As String = "https://localhost:8443"
    Private Const Service As String = Site & "/WebService/TaxFormImportService.svc"
    ''' <summary>
    ''' All created accounts share one password, so PortalPage can sign in as whichever preparer
    ''' NewAccount wrote last.
    ''' </summary>
    Private Const Password As String = "abc123!x"

    ''' <summary>
    ''' Only email and password are sent; with no name given, an unknown email is looked up but no
    ''' account is created.
    ''' </summary>
    Private Shared Function SignIn(email As String, pass As String) As CreateOrGetAccountResponse
        Return New EfileServiceClient(Service).GetCreateOrGetAccountResponse("", "LaserLink", "guid", email, pass, "", "", "", "", "", "", "", "", "", "", "")
    End Function

    ''' <summary>Creates an account and records it in the Preparer row as sign-in does; returns its user id.</summary>
    Friend Shared Function NewAccount(email As String) As String
        ' Sending name, address and phone along with the credentials is what makes the call create
        ' the account.
        Dim created = New EfileServiceClient(Service).GetCreateOrGetAccountResponse("", "LaserLink", "guid", email, Password, "Ann", "Lee", "", "1 Main St", "", "Albany", "NY", "12207", "5185550100", "", "")
        Assert.True(created.AccountCreated)
        ' UpdateGuid stores the install id, user id and email in Preparer, where PortalPage and
        ' the e-file screens read them.
        DBUtils.ExecuteNonQuery(_BaseVM.ConnectionString, CommandType.StoredProcedure, "UpdateGuid",
                                {New SqlClient.SqlParameter("@InstallGuid", "guid"), New SqlClient.SqlParameter("@Userid", created.UserId),
                                 New SqlClient.SqlParameter("@ErrorLink", ""), New SqlClient.SqlParameter("@UserEmail", email)})
        Return created.UserId
    End Function

    Private Shared Function PortalPage(userId As String, page As String) As String
        ' The sign-in uses the Preparer email that NewAccount last wrote, and it supplies the
        ' token pair the portal login needs.
        Dim tokens = SignIn(_BaseVM.GetTable("SELECT PreparerEmail FROM Preparer LIMIT 1").Rows(0)(0).ToString, Password).TokenPair
        ' ReturnUrl is the URL-encoded form of ~/Secure/<page>.aspx, and the token pair is
        ' appended as further query parameters.
        Return New WebClient().DownloadString(Site & "/WS/LoginAs.aspx?UID=" & userId & "&ReturnUrl=%7e%2fSecure%2f" & page & ".aspx&" & tokens & "&fn=CSData")
    End Function

    <Fact>
    Public Sub AccountIsCreatedAWrongPasswordRefusedAndTheRightOneSignsIn()
        Dim email = "new" & Guid.NewGuid.ToString("N").Substring(0, 8) & "@example.com"
        Dim lookUp = SignIn(email, Password)
        ' An unknown email is neither found nor created, because SignIn sends no name.
        Assert.False(lookUp.AccountAlreadyExists)
        Assert.False(lookUp.AccountCreated)
        Dim userId = NewAccount(email)
        Dim wrong = SignIn(email, "wrong123!")
        Assert.True(wrong.AccountAlreadyExists)
        Assert.False(wrong.CorrectPassword)
        ' A wrong password still reports the account as existing and returns a reset link.
        Assert.Contains("/General/ForgotPassword.aspx", wrong.PasswordResetLink)
        Dim right = SignIn(email, Password)
        Assert.True(right.CorrectPassword)
        Assert.Equal(userId, right.UserId)
        Assert.StartsWith("t1=", right.TokenPair)
        ' The account page shows the email, which shows that the token pair opened this account.
        Assert.Contains(email, PortalPage(userId, "UpdateAccountInfo"))
    End Sub

    <Fact>
    Public Sub TheWizardCreatesAnAccountAndSignInRefusesAWrongPasswordThenOpensEfileMyForms()
        Dim email = "wiz" & Guid.NewGuid.ToString("N").Substring(0, 8) & "@example.com"
        Dim result As String = Nothing
        Dim dialogs = UiThread.Run(Sub(closed)
                                       Dim wizard As New CreateAcount(New MdiHostVM())
                                       wizard.Show()
                                       wizard.CreateAccountStep11.txtEmail.Text = email
                                       wizard.CreateAccountStep11.txtPassword.Text = Password
                                       wizard.CreateAccountStep11.txtConfirmPass.Text = Password
                                       ' The first Next leaves the credential step. The details
                                       ' below are then filled, and two more clicks take the
                                       ' wizard to its end.
                                       wizard.btnNextStep.PerformClick()
                                       With wizard.CreateAccountStep21
                                           .txtName1.Text = "Ann"
                                           .txtName2.Text = "Lee"
                                           .txtAddress1.Text = "1 Main St"
                                           .txtCity.Text = "Albany"
                                           .cbbState.SelectedIndex = 1
                                           .txtZip.Text = "12207"
                                           .txtPhone.Text = "5185550100"
                                       End With
                                       wizard.btnNextStep.PerformClick()
                                       wizard.btnNextStep.PerformClick()
                                       result = wizard.getLoginin
                                       wizard.Dispose()
                                   End Sub)
        Assert.Equal("getchange", result)
        Assert.Contains("Create E-file Account", dialogs)
        ' Signing in with the same password confirms the wizard created the account on the server.
        Assert.True(SignIn(email, Password).CorrectPassword)

        Dim errorText As String = Nothing
        Dim opened As String = Nothing
        UiThread.Run(Sub(closed)
                         ' The host is an MDI container because a successful login opens the
                         ' e-file windows as its children.
                         Dim host As New Form With {.IsMdiContainer = True}
                         host.Show()
                         Dim login As New LoginIn(New MdiHostVM(), host, "ElectronicFiling")
                         login.Show()
                         login.txtEmail.Text = email
                         login.txtPassword.Text = "wrong123!"
                         ' The first click with the wrong password leaves its error text; the
                         ' second click, with the right one, goes on to open the windows.
                         login.Button1.PerformClick()
                         errorText = login.txtError.Text
                         login.txtPassword.Text = Password
                         login.Button1.PerformClick()
                         ' DoEvents lets the queued opening of the child windows finish before
                         ' they are listed.
                         Application.DoEvents()
                         opened = String.Join("|", host.MdiChildren.Select(Function(f) f.GetType.Name))
                         host.Dispose()
                     End Sub)
        Assert.StartsWith("Invalid password entered.", errorText)
        Assert.Contains("EfileForms", opened)
        Assert.Contains("EFIleOnScreen", opened)
        Assert.Contains("EfileNote", opened)
    End Sub

    <Fact>
    Public Sub FormsOfTwoKindsAreEfiledSeenAtTheSiteListedAsEfiledAndReset()
        Dim userId = NewAccount("forms" & Guid.NewGuid.ToString("N").Substring(0, 8) & "@example.com")
        Dim payer = PayersTests.NewPayer("Efile Payer")
        Dim recipient = PayersTests.NewRecipient(payer, "Efiled")
        Form1099MiscTests.SaveMisc(recipient, "250")
        ' The W-2 row is inserted directly with only its recipient, ClientId and tax year, which
        ' is enough for it to be listed and sent.
        _BaseVM.GetTable("INSERT INTO IrsFormDataW2 (RecipientId, ClientId, TaxYear) VALUES (@R, 'W2EFILETEST', 2017); SELECT 1", "@R", recipient.Id)
        For Each form In {"1099-MISC", "W-2"}
            Dim vm As New EfileFormsVM With {.CdSoftware = "LL", .SelectedItem = form}
            Assert.Contains(vm.GetFilterByFormType(form, 0).Rows.Cast(Of DataRow), Function(r) CInt(r("Id")) = payer.Id)
            ' The second argument picks the list: 0 gives forms not yet e-filed and 1 gives
            ' e-filed ones, as the checks after Submit show.
            Dim toFile = vm.GetEmployeeByFormType(form, 0, payer.Id.ToString, "Last Name")
            Assert.Equal("212-45-6789  Ann Efiled", toFile.Rows(0)("TaxIdAndEntityName"))
            ' The recipient's tax data is loaded into the view model, and Submit sends that data.
            vm.GetTaxDataByRecipient(form, toFile.Rows(0)("fid").ToString)
            Dim sent As New List(Of Integer)
            ' Submit reports through the callback; a single call with 1 means one form was sent.
            vm.Submit(Sub(n) sent.Add(n))
            Assert.Equal({1}, sent)
            Assert.Empty(vm.GetEmployeeByFormType(form, 0, payer.Id.ToString, "TIN").Rows)
            Assert.Equal(1, vm.GetEmployeeByFormType(form, 1, payer.Id.ToString, "TIN").Rows.Count)
            Assert.Equal("Ann Efiled", New EfileReportVm().GetEmployeeEfileByFilter(form, payer.Id.ToString).Rows(0)("Recipient Name"))
        Next
        Dim status = PortalPage(userId, "PrintForms")
        Assert.Contains("1099-MISC", status)
        Assert.Contains("W-2", status)
        ' The portal masks the TIN except its last four digits.
        Assert.Contains("*****6789", status)

        Dim reset As New EfileFormsVM
        reset.GetTaxDataByFilter("W-2", payer.Id.ToString, 1)
        ' Resetting the W-2 puts the form back in the not-yet-filed list, which the count of 1
        ' confirms.
        reset.Reset(reset.TableList, "W-2", "")
        Assert.Equal(1, reset.GetEmployeeByFormType("W-2", 0, payer.Id.ToString, "TIN").Rows.Count)

        ' A company recipient has IsTaxIdSsn False and is listed by its EntityName2.
        Dim company As New RecipientVM(New MdiHostVM(), payer, 0) With {.TaxId = "46-1112223", .IsTaxIdSsn = False, .EntityName2 = "Rope Works LLC", .EntityAddress = recipient.EntityAddress}
        Assert.Empty(company.Update())
        Form1099MiscTests.SaveMisc(company, "500")
        ' The first recipient's 1099-MISC stays e-filed because only the W-2 was reset, so the
        ' company's form is the only one listed.
        Assert.Equal("46-1112223  Rope Works LLC", New EfileFormsVM().GetEmployeeByFormType("1099-MISC", 0, payer.Id.ToString, "TIN").Rows(0)("TaxIdAndEntityName"))
    End Sub

    <Fact>
    Public Sub TheEfileWindowSendsTheChosenRecipientsAndMovesThemToTheEfiledList()
        NewAccount("window" & Guid.NewGuid.ToString("N").Substring(0, 8) & "@example.com")
        Dim payer = PayersTests.NewPayer("Window Payer")
        Form1099MiscTests.SaveMisc(PayersTests.NewRecipient(payer, "Window"), "75")
        Dim counts As String = Nothing
        Dim firstListed As Integer
        Dim printedIds As String = Nothing
        Dim dialogs = UiThread.Run(Sub(closed)
                                       Dim host As New Form With {.IsMdiContainer = True}
                                       host.Show()
                                       Dim window As New EfileForms(New MdiHostVM(), host) With {.MdiParent = host}
                                       window.Show()
                                       window.SinglePayer.Checked = True
                                       window.cboForm.SelectedItem = "1099-MISC"
                                       ' This count is taken before a payer is chosen, so it
                                       ' covers every payer's recipients.
                                       firstListed = window.RecipientsToEfile.Items.Count + window.RecipientsEfiled.Items.Count
                                       window.cboPayer.SelectedValue = payer.Id
                                       window.RecipientsToEfile.SetSelected(0, True)
                                       window.btnEfile.PerformClick()
                                       Dim until = Date.Now.AddSeconds(20)
                                       ' The e-file run disables the host while it works; the loop
                                       ' pumps messages for up to 20 seconds until the host is
                                       ' enabled again.
                                       Do While Not host.Enabled AndAlso Date.Now < until
                                           Application.DoEvents()
                                       Loop
                                       Application.DoEvents()
                                       ' With one recipient, a successful run moves it across,
                                       ' which gives 0/1.
                                       counts = window.RecipientsToEfile.Items.Count & "/" & window.RecipientsEfiled.Items.Count
                                       host.Dispose()
                                       Using report As New EfileReport("1099-MISC")
                                           report.Show()
                                           report.cboPayer.SelectedValue = payer.Id
                                           counts &= "/" & report.dgvEfile.Rows.Count
                                           report.cmdPrint.PerformClick()
                                           ' CrystalViewerVM.Dt holds the data handed to the
                                           ' report viewer, and its first row gives the payer and
                                           ' recipient TINs.
                                           printedIds = CrystalViewerVM.Dt.Rows(0)("FEDERALID") & " " & CrystalViewerVM.Dt.Rows(0)("R_SSN")
                                       End Using
                                       ' There are no e-filed 1099-R forms, so the payer list is
                                       ' empty, and printing must still go through without a
                                       ' payer.
                                       Using noPayers As New EfileReport("1099-R")
                                           noPayers.Show()
                                           noPayers.cmdPrint.PerformClick()
                                           counts &= "/" & noPayers.cboPayer.Items.Count
                                       End Using
                                   End Sub)
        Assert.True(dialogs.Contains("E-file My Forms"), "dialogs: " & String.Join(" | ", dialogs))
        Assert.Contains("Import Efile List", dialogs)
        ' The parts are: 0 left to file, 1 e-filed, 1 report row, and 0 payers for 1099-R.
        Assert.Equal("0/1/1/0", counts)
        Assert.True(firstListed > 0)
        Assert.Equal("12-3456789 212-45-6789", printedIds)
    End Sub

    <Fact>
    Public Sub AStoppedServiceGivesTheConnectionMessage()
        ' Nothing listens on port 8449, so the client call throws EndpointNotFoundException.
        Assert.Throws(Of ServiceModel.EndpointNotFoundException)(Function() New EfileServiceClient("https://localhost:8449/WebService/TaxFormImportService.svc").
                                                                   GetCreateOrGetAccountResponse("", "", "", "a@b.cd", "x", "", "", "", "", "", "", "", "", "", "", ""))
        Dim payer = PayersTests.NewPayer("Offline Payer")
        Form1099MiscTests.SaveMisc(PayersTests.NewRecipient(payer, "Offline"), "10")
        Dim site = _BaseVM.GetTable("SELECT PartnerSite FROM Preparer LIMIT 1").Rows(0)(0).ToString
        ' PartnerSite is pointed at the same closed port, so the window's service calls fail; the
        ' old value is restored in Finally.
        _BaseVM.GetTable("UPDATE Preparer SET PartnerSite = 'localhost:8449'; SELECT 1")
        Try
            Dim dialogs = UiThread.Run(Sub(closed)
                                           Dim host As New Form With {.IsMdiContainer = True}
                                           Dim efileForms As New EfileForms(New MdiHostVM(), host)
                                           ' The payer's unfiled forms are loaded straight into
                                           ' the window's view model, without going through the
                                           ' form's controls.
                                           efileForms._VM.GetTaxDataByFilter("1099-MISC", payer.Id.ToString, 0)
                                           efileForms._VM.SelectedItem = "1099-MISC"
                                           ' EfileProgress starts sending once shown, and the loop
                                           ' waits up to 20 seconds for it to close itself.
                                           Dim progress As New EfileProgress(efileForms._VM, efileForms)
                                           progress.Show()
                                           Dim until = Date.Now.AddSeconds(20)
                                           Do While Not progress.IsDisposed AndAlso Date.Now < until
                                               Application.DoEvents()
                                           Loop
                                           host.Dispose()
                                       End Sub)
            Assert.True(dialogs.Contains("Connection Error"), "dialogs: " & String.Join(" | ", dialogs))
        Finally
            _BaseVM.GetTable("UPDATE Preparer SET PartnerSite = @S; SELECT 1", "@S", site)
        End Try
        ' The failed send leaves the form in the not-yet-filed list.
        Assert.Equal(1, New EfileFormsVM().GetEmployeeByFormType("1099-MISC", 0, payer.Id.ToString, "TIN").Rows.Count)
    End Sub
End Class
