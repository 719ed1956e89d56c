' Runs a three-step e-file account wizard on a form that holds three step panels. The captions of
' its two buttons are the only record of which step is showing. Each Next click reads the preparer
' row through a stored procedure and makes sure an install GUID is stored. It then branches on the
' caption pair to validate input, call the e-file web service, save the returned user ID and link
' locally, and move panels and captions forward. The Previous button undoes those caption and
' visibility changes, and the public getLoginin field is the only outcome the caller can read.
Imports System.Data.SqlClient
Imports System.ServiceModel
Imports LanraNix.Utilities
Imports System.Configuration
Imports System.Text.RegularExpressions
Imports LanraNix.TaxSoftware.ViewModel
Imports System.IO

Public Class CreateAcount
	Private changeCode As Integer
	''' <summary>
	''' Set to getLoginin or getchange as the wizard ends; it stays unset when the user cancels at
	''' step one.
	''' </summary>
	Public getLoginin As String
	''' <summary>
	''' Passed on to the InvalidMessage dialog shown when an existing account's password does not
	''' match.
	''' </summary>
	Public ReadOnly _currMdiHostVm As MdiHostVM

    Public Sub New(currentMdiHostVm As MdiHostVM)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _currMdiHostVm = currentMdiHostVm
    End Sub

#Region " Methods "

    Private Function viliadateEmail(ByVal Email As String) As Boolean
        If String.IsNullOrWhiteSpace(Email) Then
            Return False
        End If

        'http://www.qtptutorials.net/2011/03/28/regular-expressions-email-pattern-checking/
        'Regular expressions email pattern checking
        'Description : This regular expression is used to validate an email address.
        'Regular expression : '^([0-9a-zA-Z]+[-._+&])*[0-9a-zA-Z]+@([-0-9a-zA-Z]+[.])+[a-zA-Z]{2,}$'

        Dim strRegex As String = "^([0-9a-zA-Z]+[-._+&])*[0-9a-zA-Z]+@([-0-9a-zA-Z]+[.])+[a-zA-Z]{2,}$"

        ' Any exception from building or matching the regex counts as an invalid address rather
        ' than propagating.
        Try
            Dim re As New Regex(strRegex)

            If Not re.IsMatch(Email) Then
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Accepts a password of 8 to 14 characters with at least one digit, one ASCII letter and one
    ''' non-word character or underscore. For example, abc12345 fails with no symbol, abc1234!
    ''' passes, and abc1234!abc1234 fails at 15 characters.
    ''' </summary>
    Private Function viliadate(ByVal password As String, ByVal Email As String) As Boolean
        ' Short inputs are turned away before the regex runs; the 14-character maximum is enforced
        ' only by the regex.
        If String.IsNullOrWhiteSpace(password) Or password.Length < 8 Then
            Return False
        End If

        Dim strRegex As String = "^((?=.*\d)(?=.*[a-zA-Z])(?=.*[\W_|]).{8,14})$"

        Try
            Dim re As New Regex(strRegex)

            If Not re.IsMatch(password) Then
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Acts on the current caption pair. Cancel/Continue is step one (email and password), and
    ''' Back/Continue is step two (contact details). Back/Create Account is step three (review and
    ''' create), and Close/E-file My Forms is the finished state.
    ''' </summary>
    Private Sub btnNextStep_Click(sender As Object, e As EventArgs) Handles btnNextStep.Click
        Dim SqlConnection As String
        Try
            ' The connection string and the preparer data are fetched again on every click,
            ' whatever the step, and only row 0 of table 0 is read.
            SqlConnection = ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString()
            Dim dsPreparer As DataSet = DBUtils.ExecuteDataset(SqlConnection, CommandType.StoredProcedure, "GetPreparer")
            Dim PartnerSite As String
            Dim TaxFormImportServiceClient As LanraNix.TaxSoftware.EfileService.EfileServiceClient
            Dim InstallGuid As String
            ' The service endpoint is built from the stored PartnerSite host plus a fixed service
            ' path.
            PartnerSite = "https://" & dsPreparer.Tables(0).Rows(0)("PartnerSite").ToString & "/WebService/TaxFormImportService.svc"
            TaxFormImportServiceClient = New LanraNix.TaxSoftware.EfileService.EfileServiceClient(PartnerSite)
            ' The first click with no stored GUID creates one and saves it along with the row's
            ' current UserId and ErrorLink, so later clicks reuse the same value.
            If String.IsNullOrEmpty(dsPreparer.Tables(0).Rows(0)("InstallGuid").ToString) Then
                InstallGuid = Guid.NewGuid.ToString
                ' An upper bound of 3 gives the four parameters that UpdateGuid receives.
                Dim sqlParameter(3) As SqlClient.SqlParameter
                sqlParameter(0) = New SqlClient.SqlParameter("@InstallGuid", InstallGuid)
                sqlParameter(1) = New SqlClient.SqlParameter("@Userid", dsPreparer.Tables(0).Rows(0)("UserId").ToString)
                sqlParameter(2) = New SqlClient.SqlParameter("@ErrorLink", dsPreparer.Tables(0).Rows(0)("ErrorLink").ToString)
                sqlParameter(3) = New SqlClient.SqlParameter("@UserEmail", CreateAccountStep11.txtEmail.Text)
                DBUtils.ExecuteNonQuery(SqlConnection, CommandType.StoredProcedure, "UpdateGuid", sqlParameter)
            Else
                InstallGuid = dsPreparer.Tables(0).Rows(0)("InstallGuid").ToString
            End If
            If btnPreStep.Text = "Cancel" AndAlso btnNextStep.Text = "Continue to Next Step" Then
                ' A mismatched or empty confirmation shows the same message as a password that
                ' fails the rules.
                If CreateAccountStep11.txtPassword.Text = CreateAccountStep11.txtConfirmPass.Text AndAlso Not String.IsNullOrEmpty(CreateAccountStep11.txtPassword.Text) Then
                    If (viliadateEmail(CreateAccountStep11.txtEmail.Text) = True) Then
                        If viliadate(CreateAccountStep11.txtPassword.Text, CreateAccountStep11.txtEmail.Text) Then
                            ' This first call sends only the email and password, with blanks for
                            ' the eleven contact fields. The response says whether an account
                            ' already exists for that email.
                            Dim createOrGetAccountResponse As LanraNix.TaxSoftware.EfileService.CreateOrGetAccountResponse = TaxFormImportServiceClient.GetCreateOrGetAccountResponse(dsPreparer.Tables(0).Rows(0)("ProductKey").ToString, dsPreparer.Tables(0).Rows(0)("ProductName").ToString, InstallGuid, CreateAccountStep11.txtEmail.Text, CreateAccountStep11.txtPassword.Text, "", "", "", "", "", "", "", "", "", "", "")
                            If createOrGetAccountResponse.AccountAlreadyExists = True Then
                                Dim LinkWebSite As String
                                ' An existing account with the right password marks the preparer
                                ' as used and stores the account's user ID with the
                                ' forgot-password page as the error link. It then closes the
                                ' wizard without going through steps two and three.
                                If createOrGetAccountResponse.CorrectPassword = True Then
                                    LinkWebSite = "https://" & dsPreparer.Tables(0).Rows(0)("PartnerSite").ToString & "/General/ForgotPassword.aspx"
                                    Dim SqlParameterN(1) As SqlClient.SqlParameter
                                    SqlParameterN(0) = New SqlClient.SqlParameter("@IsUsed", True)
                                    DBUtils.ExecuteNonQuery(SqlConnection, CommandType.StoredProcedure, "UpdatePreparer", SqlParameterN)
                                    Dim sqlParameter(3) As SqlClient.SqlParameter
                                    sqlParameter(0) = New SqlClient.SqlParameter("@InstallGuid", InstallGuid)
                                    sqlParameter(1) = New SqlClient.SqlParameter("@Userid", createOrGetAccountResponse.UserId.ToString)
                                    sqlParameter(2) = New SqlClient.SqlParameter("@ErrorLink", LinkWebSite)
                                    sqlParameter(3) = New SqlClient.SqlParameter("@UserEmail", CreateAccountStep11.txtEmail.Text)
                                    DBUtils.ExecuteNonQuery(SqlConnection, CommandType.StoredProcedure, "UpdateGuid", sqlParameter)
                                    ' Close disposes a form shown modelessly, but not one shown
                                    ' with ShowDialog, so getLoginin is set only when the form
                                    ' outlives Close.
                                    Me.Close()
                                    If Me.IsDisposed = False Then
                                        getLoginin = "getLoginin"
                                    End If
                                Else
                                    ' With a wrong password, the reset link from the service is
                                    ' stored and shown in a modal dialog, and the wizard stays on
                                    ' step one.
                                    LinkWebSite = createOrGetAccountResponse.PasswordResetLink.ToString
                                    Dim sqlParameter(3) As SqlClient.SqlParameter
                                    sqlParameter(0) = New SqlClient.SqlParameter("@InstallGuid", InstallGuid)
                                    sqlParameter(1) = New SqlClient.SqlParameter("@Userid", createOrGetAccountResponse.UserId.ToString)
                                    sqlParameter(2) = New SqlClient.SqlParameter("@ErrorLink", LinkWebSite)
                                    sqlParameter(3) = New SqlClient.SqlParameter("@UserEmail", CreateAccountStep11.txtEmail.Text)
                                    DBUtils.ExecuteNonQuery(SqlConnection, CommandType.StoredProcedure, "UpdateGuid", sqlParameter)
                                    Dim InvalidMessage As New InvalidMessage(_currMdiHostVm)
                                    InvalidMessage.GetWebsite = createOrGetAccountResponse.PasswordResetLink.ToString
                                    InvalidMessage.StartPosition = FormStartPosition.CenterParent
                                    InvalidMessage.ShowDialog()
                                End If
                            Else
                                ' No account yet: the state list is filled from the enum
                                ' descriptions, the step-two panel is shown, and the email is
                                ' carried over.
                                CreateAccountStep21.cbbState.DataSource = EnumUtil.GetListEnumDescriptions(Of Enums.UsaStateEnum)()
                                CreateAccountStep21.cbbState.DisplayMember = "Value"
                                CreateAccountStep21.cbbState.ValueMember = "Key"
                                CreateAccountStep11.Visible = False
                                CreateAccountStep21.Visible = True
                                CreateAccountStep21.txtEmail.Text = CreateAccountStep11.txtEmail.Text
                                ' The label's own text is the format string, so the first pass
                                ' fills its placeholder with the credit count. Later passes find
                                ' no placeholder and leave the earlier number in place.
                                CreateAccountStep31.lblEfileCost.Text = String.Format(CreateAccountStep31.lblEfileCost.Text, createOrGetAccountResponse.FreeFilingCredits.ToString)
                                btnPreStep.Text = "Back to Previous Step"
                            End If
                        Else
                            MsgBox("The password entered dose not meet the requirements. Please enter another password.", MsgBoxStyle.Information, "Invalid Password Entered")
                        End If
                    Else
                        MsgBox("The email you entered is not a valid email.", MsgBoxStyle.Information, "Email Error")
                    End If

                Else
                    MsgBox("The password entered dose not meet the requirements. Please enter another password.", MsgBoxStyle.Information, "Invalid Password Entered")
                End If
            ElseIf btnPreStep.Text = "Back to Previous Step" AndAlso btnNextStep.Text = "Continue to Next Step" Then
                ' Each missing required field adds one line, so the user sees every gap in a
                ' single message box.
                Dim text As String = String.Empty
                If String.IsNullOrEmpty(CreateAccountStep21.txtName1.Text) Then
                    text = text & "*First Name is required." & vbCrLf
                End If
                If String.IsNullOrEmpty(CreateAccountStep21.txtName2.Text) Then
                    text = text & "*Last Name is required." & vbCrLf
                End If
                If String.IsNullOrEmpty(CreateAccountStep21.txtAddress1.Text) Then
                    text = text & "*Address Line 1 is required." & vbCrLf
                End If
                If String.IsNullOrEmpty(CreateAccountStep21.txtCity.Text) Then
                    text = text & "*City is required." & vbCrLf
                End If
                If String.IsNullOrEmpty(CreateAccountStep21.cbbState.SelectedValue.ToString) Then
                    text = text & "*State is required." & vbCrLf
                End If
                If String.IsNullOrEmpty(CreateAccountStep21.txtZip.Text) Then
                    text = text & "*Zip is required." & vbCrLf
                End If

                If String.IsNullOrEmpty(CreateAccountStep21.txtPhone.Text) Then
                    text = text & "*Phone is required." & vbCrLf
                End If
                If (String.IsNullOrEmpty(text)) Then
                    CreateAccountStep21.Visible = False
                    CreateAccountStep31.Visible = True
                    ' The labels are cleared and then overwritten, so step three always mirrors
                    ' the current step-two entries, even after going back and editing.
                    CreateAccountStep31.lbAddress1.Text = String.Empty
                    CreateAccountStep31.lbAddress2.Text = String.Empty
                    CreateAccountStep31.lbCity.Text = String.Empty
                    CreateAccountStep31.lbCompany.Text = String.Empty
                    CreateAccountStep31.lbEmail.Text = String.Empty
                    CreateAccountStep31.lbFax.Text = String.Empty
                    CreateAccountStep31.lbName1.Text = String.Empty
                    CreateAccountStep31.lbName2.Text = String.Empty
                    CreateAccountStep31.lbPhone.Text = String.Empty
                    CreateAccountStep31.lbPhoneExt.Text = String.Empty
                    CreateAccountStep31.lbState.Text = String.Empty
                    CreateAccountStep31.lbZip.Text = String.Empty

                    CreateAccountStep31.lbAddress1.Text = CreateAccountStep21.txtAddress1.Text
                    CreateAccountStep31.lbAddress2.Text = CreateAccountStep21.txtAddress2.Text
                    CreateAccountStep31.lbCity.Text = CreateAccountStep21.txtCity.Text
                    CreateAccountStep31.lbCompany.Text = CreateAccountStep21.txtCompany.Text
                    CreateAccountStep31.lbEmail.Text = CreateAccountStep21.txtEmail.Text
                    CreateAccountStep31.lbFax.Text = CreateAccountStep21.txtFax.Text
                    CreateAccountStep31.lbName1.Text = CreateAccountStep21.txtName1.Text
                    CreateAccountStep31.lbName2.Text = CreateAccountStep21.txtName2.Text
                    CreateAccountStep31.lbPhone.Text = CreateAccountStep21.txtPhone.Text
                    CreateAccountStep31.lbPhoneExt.Text = CreateAccountStep21.txtPhoneExt.Text
                    CreateAccountStep31.lbState.Text = CreateAccountStep21.cbbState.SelectedValue.ToString
                    CreateAccountStep31.lbZip.Text = CreateAccountStep21.txtZip.Text
                    ' Products whose name contains ACA hide the e-file cost label on the review
                    ' step.
                    If dsPreparer.Tables(0).Rows(0)("ProductName").ToString.Contains("ACA") Then
                        CreateAccountStep31.lblEfileCost.Visible = False
                    End If
                    btnNextStep.Text = "Create Account"
                Else
                    MsgBox(text, MsgBoxStyle.Information, "Invalid Password Entered")
                End If
            ElseIf btnPreStep.Text = "Back to Previous Step" AndAlso btnNextStep.Text = "Create Account" Then
                ' The second call sends the reviewed label values with the step-one password,
                ' which step two never changes.
                Dim createOrGetAccountResponse As LanraNix.TaxSoftware.EfileService.CreateOrGetAccountResponse = TaxFormImportServiceClient.GetCreateOrGetAccountResponse(dsPreparer.Tables(0).Rows(0)("ProductKey").ToString, dsPreparer.Tables(0).Rows(0)("ProductName").ToString, InstallGuid, CreateAccountStep31.lbEmail.Text, CreateAccountStep11.txtPassword.Text, CreateAccountStep31.lbName1.Text, CreateAccountStep31.lbName2.Text, CreateAccountStep31.lbCompany.Text, CreateAccountStep31.lbAddress1.Text, CreateAccountStep31.lbAddress2.Text, CreateAccountStep31.lbCity.Text, CreateAccountStep31.lbState.Text, CreateAccountStep31.lbZip.Text, CreateAccountStep31.lbPhone.Text, CreateAccountStep31.lbPhoneExt.Text, CreateAccountStep31.lbFax.Text)
                ' When AccountCreated is False the wizard stays on step 3 and shows a
                ' message.
                If createOrGetAccountResponse.AccountCreated Then
                    ' Local database failures here are caught and ignored, so the success message
                    ' and the move to the finished state still happen.
                    Try
                        Dim sqlParameter(3) As SqlClient.SqlParameter
                        sqlParameter(0) = New SqlClient.SqlParameter("@InstallGuid", InstallGuid)
                        sqlParameter(1) = New SqlClient.SqlParameter("@Userid", createOrGetAccountResponse.UserId.ToString)
                        sqlParameter(2) = New SqlClient.SqlParameter("@ErrorLink", "https://" & dsPreparer.Tables(0).Rows(0)("PartnerSite").ToString & "/General/ForgotPassword.aspx")
                        sqlParameter(3) = New SqlClient.SqlParameter("@UserEmail", CreateAccountStep11.txtEmail.Text)
                        DBUtils.ExecuteNonQuery(SqlConnection, CommandType.StoredProcedure, "UpdateGuid", sqlParameter)
                        Dim SqlParameterN(1) As SqlClient.SqlParameter
                        SqlParameterN(0) = New SqlClient.SqlParameter("@IsUsed", True)
                        DBUtils.ExecuteNonQuery(SqlConnection, CommandType.StoredProcedure, "UpdatePreparer", SqlParameterN)
                    Catch ex As Exception
                    End Try
                    ' Marks a newly created account for the caller; the final Next click may
                    ' replace it with getLoginin, while closing via the other button keeps it.
                    getLoginin = "getchange"
                    MsgBox("Your account is successfully created.", MsgBoxStyle.Information, "Create E-file Account")
                    CreateAccountStep31.Label6.Text = "Account Successfully Created!"
                    CreateAccountStep31.lblAccountMsg.Visible = False
                    CreateAccountStep31.lbCreateAcct.Visible = False
                    ' This caption pair is the finished state that both click handlers test for.
                    btnNextStep.Text = "E-file My Forms"
                    btnPreStep.Text = "Close"
                Else
                    MsgBox("Your account could not be created. Please try again.", MsgBoxStyle.Information, "Create E-file Account")
                End If
            ElseIf btnPreStep.Text = "Close" AndAlso btnNextStep.Text = "E-file My Forms" Then
                ' Same Close and IsDisposed pattern as the existing-account path.
                Me.Close()
                If Me.IsDisposed = False Then
                    getLoginin = "getLoginin"
                End If
            End If
        Catch ex As TimeoutException
            Dim SqlConnectionString As String
            SqlConnectionString = ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString()
            Dim dsPreparer As DataSet = DBUtils.ExecuteDataset(SqlConnectionString, CommandType.StoredProcedure, "GetPreparer")
            MsgBox("Your forms are in import queue. Visit https://" & dsPreparer.Tables(0).Rows(0)("PartnerSite").ToString & " to check their status.", MsgBoxStyle.OkOnly, "Time Out")
        Catch ex As EndpointNotFoundException
            MsgBox("Cannot connect to the service.", MsgBoxStyle.OkOnly, "Connection Error")
        Catch ex As CommunicationException
            MsgBox("Cannot connect to E-file site. Please check your network connection.", MsgBoxStyle.OkOnly, "Connection Error")
        Catch ex As Exception
            ' Unexpected errors are appended to efile.log in the E-file folder under the
            ' application base. The log holds message, stack trace and type, then each inner
            ' exception, and the user sees only a generic message.
            Dim messageString As String = "Unknown Efiling Error."
            Dim path As String = AppDomain.CurrentDomain.SetupInformation.ApplicationBase & "E-file"
            Dim sw As StreamWriter = New StreamWriter(path & "\efile.log", True)
            sw.WriteLine(ex.Message)
            sw.WriteLine(ex.StackTrace)
            sw.WriteLine(ex.[GetType]())
            sw.Flush()
            ' Inner exceptions are logged by recursion, one level per call.
            If (ex.InnerException IsNot Nothing) Then
                GetInnerExcetionMessage(ex.InnerException, sw)
            End If
            sw.Close()
            sw = Nothing
            MsgBox(messageString, MsgBoxStyle.OkOnly, "Efiling Error")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the type and then the message for each inner exception, flushing after each level so
    ''' partial logs survive. It recurses until InnerException is Nothing, so the depth equals the
    ''' length of the chain.
    ''' </summary>
    Private Sub GetInnerExcetionMessage(ByVal innerEx As Exception, ByVal sw As StreamWriter)
        sw.WriteLine(innerEx.[GetType]())
        sw.WriteLine(innerEx.Message)
        sw.Flush()
        If (innerEx.InnerException IsNot Nothing) Then
            GetInnerExcetionMessage(innerEx.InnerException, sw)
        End If
    End Sub

    ''' <summary>
    ''' Reverses the Next transitions using the same caption pairs; Cancel and Close both just close
    ''' the form and leave getLoginin unchanged.
    ''' </summary>
    Private Sub btnPreStep_Click(sender As Object, e As EventArgs) Handles btnPreStep.Click
        If btnPreStep.Text = "Cancel" AndAlso btnNextStep.Text = "Continue to Next Step" Then
            Me.Close()
        ElseIf btnPreStep.Text = "Back to Previous Step" AndAlso btnNextStep.Text = "Continue to Next Step" Then
            btnPreStep.Text = "Cancel"
            CreateAccountStep11.Visible = True
            CreateAccountStep21.Visible = False
        ElseIf btnPreStep.Text = "Back to Previous Step" AndAlso btnNextStep.Text = "Create Account" Then
            btnNextStep.Text = "Continue to Next Step"
            CreateAccountStep21.Visible = True
            CreateAccountStep31.Visible = False
        ElseIf btnPreStep.Text = "Close" AndAlso btnNextStep.Text = "E-file My Forms" Then
            Me.Close()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' No setup runs on load, so the starting step comes only from the initial captions and panel
    ''' visibility.
    ''' </summary>
    Private Sub CreateAcount_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub CreateAccountStep11_Load(sender As Object, e As EventArgs) Handles CreateAccountStep11.Load

    End Sub

End Class
