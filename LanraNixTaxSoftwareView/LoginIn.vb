' Presents a sign-in dialog for the partner e-file site, prefilled from the local preparer record
' returned by the GetPreparer stored procedure. When the user submits, the credentials, product
' key, site prefix and install GUID go to the site's web service. On a match, the GUID and
' returned user id are saved locally through UpdateGuid, and the title given at construction picks
' the destination: a browser page on the partner site that carries the returned token pair, or the
' EfileForms MDI child. The constructor fills the fields the click handler reads, and failures
' appear in message boxes, with unexpected exceptions appended to efile.log.
Imports System.Configuration
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports LanraNix.TaxSoftware.EfileService
Imports LanraNix.TaxSoftware.Enums
Public Class LoginIn
    ''' <summary>
    ''' Read from the first GetPreparer row in the constructor and sent unchanged with every login
    ''' attempt.
    ''' </summary>
    Public ProductKey As String
    ''' <summary>
    ''' Keeps only the text before the first dot of the stored site host, so a stored value
    ''' "abc.def.ghi" yields "abc". The full host is reread from the database wherever a URL is
    ''' built.
    ''' </summary>
    Public PartnerSite As String
    ''' <summary>
    ''' Forgot-password address built from the full stored host; the link label opens it.
    ''' </summary>
    Public GetWebsite As String
    ''' <summary>
    ''' InstallGuid as stored at construction, possibly empty; it is sent to the service as is, even
    ''' though the click handler may generate a fresh GUID for the local update.
    ''' </summary>
    Public NewGuid As String
    ''' <summary>
    ''' Chooses the post-login destination: "EfileProgress", "EfileSite" and "EfileSettings" open
    ''' partner-site pages in the browser, and any other value opens EfileForms.
    ''' </summary>
    Public munTitle As String
    ''' <summary>
    ''' Host view model; its SoftwareVersion decides whether EfileForms is relabelled for companies
    ''' and employees.
    ''' </summary>
    Private ReadOnly _currMdiHostVm As MdiHostVM
    ''' <summary>
    ''' MDI parent assigned to the EfileForms window opened after login or by the test button.
    ''' </summary>
    Private _host As Form

    ''' <summary>
    ''' InitializeComponent has to run before the text boxes are touched. Only row 0 of GetPreparer
    ''' is read, so an empty result throws here and the dialog is never created.
    ''' </summary>
    Public Sub New(ByVal currentMdiHostVm As MdiHostVM, ByVal host As Form, ByVal muneTitle As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' The single preparer row supplies the product key, site host, install GUID and default
        ' email used throughout the dialog.
        Dim ds As DataSet = DBUtils.ExecuteDataset(ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString, CommandType.StoredProcedure, "GetPreparer")
        _currMdiHostVm = currentMdiHostVm
        _host = host
        ProductKey = ds.Tables(0).Rows(0).Item("ProductKey").ToString()
        ' Split on "." with index 0 returns the whole string when there is no dot, and an empty
        ' string when the stored value is empty.
        PartnerSite = Split(ds.Tables(0).Rows(0).Item("PartnerSite").ToString, ".")(0).ToString
        NewGuid = ds.Tables(0).Rows(0).Item("InstallGuid").ToString()
        GetWebsite = "https://" + ds.Tables(0).Rows(0).Item("PartnerSite").ToString + "/General/ForgotPassword.aspx"
        ' Prefills the stored preparer email, but the box stays editable so a different account
        ' can sign in.
        txtEmail.Text = ds.Tables(0).Rows(0).Item("PreparerEmail").ToString()
        txtEmail.ReadOnly = False
        txtPassword.UseSystemPasswordChar = True
        munTitle = muneTitle
    End Sub
    ''' <summary>
    ''' Validates input, calls the account service, records the GUID and user id, then routes by
    ''' munTitle. A wrong password or unknown email keeps the dialog open with a red message, while
    ''' a successful login always ends by closing it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'get the Web service to pull information from Partner Site Database
        If Trim(txtEmail.Text) = "" Then
            MsgBox("Please enter a valid email address.", vbInformation, "Email Required")
            Exit Sub
        End If

        If Trim(txtPassword.Text) = "" Then
            MsgBox("Please enter a valid password.", vbInformation, "Password Required")
            Exit Sub
        End If
        ' Queried again rather than reusing the constructor's values, so the endpoint and page
        ' URLs use the host as currently stored.
        Dim ds As DataSet = DBUtils.ExecuteDataset(ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString, CommandType.StoredProcedure, "GetPreparer")
        Try

            'pass the PartnerSite and ProductKey to the Webservice
            Dim siteURLString As String = "https://" + ds.Tables(0).Rows(0).Item("PartnerSite").ToString + "/WebService/TaxFormImportService.svc"
            Dim client As New EfileServiceClient(siteURLString)
            ' Apart from the key, site prefix, GUID, email and password, the remaining eleven
            ' arguments are passed as empty strings.
            Dim CreateOrGetAccountResponses As CreateOrGetAccountResponse = client.GetCreateOrGetAccountResponse(ProductKey, PartnerSite, NewGuid, txtEmail.Text, txtPassword.Text, "", "", "", "", "", "", "", "", "", "", "")
            'call the Webservice having login method from the portal 

            If CreateOrGetAccountResponses.AccountAlreadyExists = True Then
                If CreateOrGetAccountResponses.CorrectPassword = True Then
                    'response is a one time token pair for user

                    Dim szGuid As String
                    ' A missing stored InstallGuid is replaced with a freshly generated one, so
                    ' UpdateGuid always receives a non-empty value.
                    If String.IsNullOrEmpty(ds.Tables(0).Rows(0).Item("InstallGuid").ToString()) Then
                        szGuid = Guid.NewGuid().ToString
                    Else
                        szGuid = ds.Tables(0).Rows(0).Item("InstallGuid").ToString
                    End If

                    'Add the new Guid and UserID
                    Dim sqlParams(3) As SqlClient.SqlParameter
                    sqlParams(0) = New SqlClient.SqlParameter("@InstallGuid", szGuid)
                    sqlParams(1) = New SqlClient.SqlParameter("@Userid", CreateOrGetAccountResponses.UserId.ToString())
                    sqlParams(2) = New SqlClient.SqlParameter("@ErrorLink", "https://" + ds.Tables(0).Rows(0).Item("PartnerSite").ToString + "/General/ForgotPassword.aspx")
                    sqlParams(3) = New SqlClient.SqlParameter("@UserEmail", txtEmail.Text)

                    ' Runs before the browser or form opens, so the GUID and user mapping are
                    ' already saved even if the later launch fails.
                    DBUtils.ExecuteNonQuery(ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString, CommandType.StoredProcedure, "UpdateGuid", sqlParams)

                    'Open the browser window
                    Me.Hide()
                    ' Me.Hide has already run, and every branch falls through to Me.Close, so the
                    ' dialog closes even after an error message in a branch.
                    Select Case munTitle
                        Case "EfileProgress"

                            ' The ReturnUrl is percent-encoded as ~/Secure/FormsInProgress.aspx,
                            ' and the service's TokenPair string is appended directly as further
                            ' query text.
                            Dim siteUrl As String = "https://" + ds.Tables(0).Rows(0).Item("PartnerSite").ToString + "/WS/LoginAs.aspx?UID=" + CreateOrGetAccountResponses.UserId.ToString() + "&ReturnUrl=%7e%2fSecure%2fFormsInProgress.aspx&" + CreateOrGetAccountResponses.TokenPair + "&fn=CSData"
                            Try
                                ' Process.Start with a URL hands it to the default browser.
                                Process.Start(siteUrl)
                            Catch ex As TimeoutException
                                ' The partner host for the message is reread from the database.
                                Dim ds1 As DataSet = DBUtils.ExecuteDataset(ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString, CommandType.StoredProcedure, "GetPreparer")
                                MsgBox("Your forms are in import queue. Visit https://" + ds1.Tables(0).Rows(0).Item("PartnerSite").ToString + " to check their status.", vbOKOnly, "Time Out")
                            Catch ex As ServiceModel.EndpointNotFoundException
                                MsgBox("Cannot connect to the service.", vbOKOnly, "Connection Error")
                            Catch ex As ServiceModel.CommunicationException
                                MsgBox("Cannot connect to E-file site. Please check your network connection.", vbOKOnly, "Connection Error")
                            Catch ex As Exception
                                Dim ee As String = "Unknown Efiling Error."

                                ' The E-file folder under the application base must already exist,
                                ' since StreamWriter does not create directories. The log is
                                ' opened in append mode.
                                Dim applicationPath As String = AppDomain.CurrentDomain.SetupInformation.ApplicationBase + "E-file"
                                Dim sw As New System.IO.StreamWriter(applicationPath + "\efile.log", True)
                                sw.WriteLine(ex.Message)
                                sw.WriteLine(ex.StackTrace)
                                sw.WriteLine(ex.GetType())
                                sw.Flush()
                                ' Inner exceptions are written after the outer message, stack
                                ' trace and type, following the whole chain.
                                If Not ex.InnerException Is Nothing Then
                                    GetInnerExcetionMessage(ex.InnerException, sw)
                                End If
                                sw.Close()
                                sw = Nothing

                                MsgBox(ee, vbOKOnly, "Efiling Error")
                            End Try
                        Case "EfileSite"
                            ' Same flow as EfileProgress, but returning to the PrintForms page.
                            Dim siteUrl As String = "https://" + ds.Tables(0).Rows(0).Item("PartnerSite").ToString + "/WS/LoginAs.aspx?UID=" + CreateOrGetAccountResponses.UserId.ToString() + "&ReturnUrl=%7e%2fSecure%2fPrintForms.aspx&" + CreateOrGetAccountResponses.TokenPair + "&fn=CSData"
                            Try
                                Process.Start(siteUrl)
                            Catch ex As TimeoutException
                                Dim ds1 As DataSet = DBUtils.ExecuteDataset(ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString, CommandType.StoredProcedure, "GetPreparer")
                                MsgBox("Your forms are in import queue. Visit https://" + ds1.Tables(0).Rows(0).Item("PartnerSite").ToString + " to check their status.", vbOKOnly, "Time Out")
                            Catch ex As ServiceModel.EndpointNotFoundException
                                MsgBox("Cannot connect to the service.", vbOKOnly, "Connection Error")
                            Catch ex As ServiceModel.CommunicationException
                                MsgBox("Cannot connect to E-file site. Please check your network connection.", vbOKOnly, "Connection Error")
                            Catch ex As Exception
                                Dim ee As String = "Unknown Efiling Error."

                                Dim applicationPath As String = AppDomain.CurrentDomain.SetupInformation.ApplicationBase + "E-file"
                                Dim sw As New System.IO.StreamWriter(applicationPath + "\efile.log", True)
                                sw.WriteLine(ex.Message)
                                sw.WriteLine(ex.StackTrace)
                                sw.WriteLine(ex.GetType())
                                sw.Flush()
                                If Not ex.InnerException Is Nothing Then
                                    GetInnerExcetionMessage(ex.InnerException, sw)
                                End If
                                sw.Close()
                                sw = Nothing

                                MsgBox(ee, vbOKOnly, "Efiling Error")
                            End Try
                        Case "EfileSettings"
                            ' Same flow again, landing on the account-information page.
                            Dim siteUrl As String = "https://" + ds.Tables(0).Rows(0).Item("PartnerSite").ToString + "/WS/LoginAs.aspx?UID=" + CreateOrGetAccountResponses.UserId.ToString() + "&ReturnUrl=%7e%2fSecure%2fUpdateAccountInfo.aspx&" + CreateOrGetAccountResponses.TokenPair + "&fn=CSData"
                            Try
                                Process.Start(siteUrl)
                            Catch ex As TimeoutException
                                Dim ds1 As DataSet = DBUtils.ExecuteDataset(ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString, CommandType.StoredProcedure, "GetPreparer")
                                MsgBox("Your forms are in import queue. Visit https://" + ds1.Tables(0).Rows(0).Item("PartnerSite").ToString + " to check their status.", vbOKOnly, "Time Out")
                            Catch ex As ServiceModel.EndpointNotFoundException
                                MsgBox("Cannot connect to the service.", vbOKOnly, "Connection Error")
                            Catch ex As ServiceModel.CommunicationException
                                MsgBox("Cannot connect to E-file site. Please check your network connection.", vbOKOnly, "Connection Error")
                            Catch ex As Exception
                                Dim ee As String = "Unknown Efiling Error."

                                Dim applicationPath As String = AppDomain.CurrentDomain.SetupInformation.ApplicationBase + "E-file"
                                Dim sw As New System.IO.StreamWriter(applicationPath + "\efile.log", True)
                                sw.WriteLine(ex.Message)
                                sw.WriteLine(ex.StackTrace)
                                sw.WriteLine(ex.GetType())
                                sw.Flush()
                                If Not ex.InnerException Is Nothing Then
                                    GetInnerExcetionMessage(ex.InnerException, sw)
                                End If
                                sw.Close()
                                sw = Nothing

                                MsgBox(ee, vbOKOnly, "Efiling Error")
                            End Try

                        ' Any other title, including an empty one, opens the local e-file window
                        ' instead of a browser page.
                        Case Else
                            Try
                                Dim ef = New EfileForms(_currMdiHostVm, _host)
                                ' MultiForm installs relabel the payer and recipient captions as
                                ' companies and employees before the window is shown.
                                If _currMdiHostVm.SoftwareVersion = ApplicationPermissionEnum.MultiForm Then
                                    ef.MultiplePayer.Text = "Multiple Companies"
                                    ef.SinglePayer.Text = "Single Company"
                                    ef.lbPayer.Text = "Select Company: "
                                    ef.cboPayer.Text = "Select Company"
                                    ef.labSelectToEfile.Text = "Select Employees to E-file"
                                    ef.labSelectEfiled.Text = "Employees E-filed"
                                    ef.labRecipentOrPayers.Text = "Employees"
                                    ef.labRecipentsOrPayers.Text = "Employees"
                                End If

                                ' Shown as an MDI child of the host form given to the constructor.
                                ef.MdiParent = _host
                                ef.Show()
                            Catch ex As TimeoutException
                                Dim ds1 As DataSet = DBUtils.ExecuteDataset(ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString, CommandType.StoredProcedure, "GetPreparer")

                                MsgBox("Your forms are in import queue. Visit https://" + ds.Tables(0).Rows(0).Item("PartnerSite").ToString + " to check their status.", vbOKOnly, "Time Out")
                            Catch ex As ServiceModel.EndpointNotFoundException
                                MsgBox("Cannot connect to the service.", vbOKOnly, "Connection Error")
                            Catch ex As ServiceModel.CommunicationException
                                MsgBox("Cannot connect to E-file site. Please check your network connection.", vbOKOnly, "Connection Error")
                            Catch ex As Exception
                                Dim ee As String = "Unknown Efiling Error."

                                Dim applicationPath As String = AppDomain.CurrentDomain.SetupInformation.ApplicationBase + "E-file"
                                Dim sw As New System.IO.StreamWriter(applicationPath + "\efile.log", True)
                                sw.WriteLine(ex.Message)
                                sw.WriteLine(ex.StackTrace)
                                sw.WriteLine(ex.GetType())
                                sw.Flush()
                                If Not ex.InnerException Is Nothing Then
                                    GetInnerExcetionMessage(ex.InnerException, sw)
                                End If
                                sw.Close()
                                sw = Nothing

                                MsgBox(ee, vbOKOnly, "Efiling Error")
                            End Try
                    End Select
                    ' The dialog is already hidden, and closing it here ends the login flow
                    ' whatever the branch did.
                    Me.Close()
                    Exit Sub
                Else
                    ' The dialog stays open so the user can retry or follow the forgot-password
                    ' link.
                    txtError.Text = "Invalid password entered.  Re-enter the correct password or click Forgot Password to reset your password."
                    txtError.ForeColor = Color.Red
                    Exit Sub
                End If
            Else
                txtError.Text = "No account was found for this email address."
                txtError.ForeColor = Color.Red
                Exit Sub
            End If
        Catch ex As TimeoutException
            Dim ds1 As DataSet = DBUtils.ExecuteDataset(ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString, CommandType.StoredProcedure, "GetPreparer")
            MsgBox("Your forms are in import queue. Visit https://" + ds1.Tables(0).Rows(0).Item("PartnerSite").ToString + " to check their status.", vbOKOnly, "Time Out")
        Catch ex As ServiceModel.EndpointNotFoundException
            MsgBox("Cannot connect to the service.", vbOKOnly, "Connection Error")
        Catch ex As ServiceModel.CommunicationException
            MsgBox("Cannot connect to E-file site. Please check your network connection.", vbOKOnly, "Connection Error")
        Catch ex As Exception
            Dim ee As String = "Unknown Efiling Error."

            Dim applicationPath As String = AppDomain.CurrentDomain.SetupInformation.ApplicationBase + "E-file"
            Dim sw As New System.IO.StreamWriter(applicationPath + "\efile.log", True)
            sw.WriteLine(ex.Message)
            sw.WriteLine(ex.StackTrace)
            sw.WriteLine(ex.GetType())
            sw.Flush()
            If Not ex.InnerException Is Nothing Then
                GetInnerExcetionMessage(ex.InnerException, sw)
            End If
            sw.Close()
            sw = Nothing

            MsgBox(ee, vbOKOnly, "Efiling Error")
        End Try
    End Sub

    ''' <summary>
    ''' Walks the InnerException chain recursively, writing the type and then the message for each
    ''' level without stack traces. It flushes after each level so earlier levels reach the file
    ''' even if a later write fails.
    ''' </summary>
    Private Sub GetInnerExcetionMessage(ByVal innerEx As Exception, ByVal sw As System.IO.StreamWriter)
        sw.WriteLine(innerEx.GetType())
        sw.WriteLine(innerEx.Message)
        sw.Flush()
        If Not innerEx.InnerException Is Nothing Then
            GetInnerExcetionMessage(innerEx.InnerException, sw)
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens the forgot-password URL built in the constructor from the full stored host.
        Process.Start(GetWebsite)
    End Sub

    Private Sub txtPassword_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPassword.KeyPress
        ' Enter in the password box submits the login. Nothing is passed as the event args because
        ' the click handler ignores them.
        If e.KeyChar = CType(ChrW(Keys.Enter), Char) Then Button1_Click(sender, Nothing)
    End Sub

    Private Sub txtEmail_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtEmail.KeyPress
        ' Enter in the email box moves focus to the password box rather than submitting.
        If e.KeyChar = CType(ChrW(Keys.Enter), Char) Then txtPassword.Focus()
    End Sub

    ''' <summary>
    ''' Opens EfileForms directly, with the same MultiForm relabelling, without calling the web
    ''' service or UpdateGuid, then closes the dialog.
    ''' </summary>
    Private Sub TestBtn_Click(sender As Object, e As EventArgs) Handles TestBtn.Click
        Dim ef = New EfileForms(_currMdiHostVm, _host)
        If _currMdiHostVm.SoftwareVersion = ApplicationPermissionEnum.MultiForm Then
            ef.MultiplePayer.Text = "Multiple Companies"
            ef.SinglePayer.Text = "Single Company"
            ef.lbPayer.Text = "Select Company: "
            ef.cboPayer.Text = "Select Company"
            ef.labSelectToEfile.Text = "Select Employees to E-file"
            ef.labSelectEfiled.Text = "Employees E-filed"
            ef.labRecipentOrPayers.Text = "Employees"
            ef.labRecipentsOrPayers.Text = "Employees"
        End If

        ef.MdiParent = _host
        ef.Show()
        Me.Close()
    End Sub

    Private Sub LoginIn_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
