' Stand-in for the vendor's servers, for this machine only (the real ones cannot be had). One
' HttpListener serves: the e-file web service (accounts kept, forms received, answers built from
' what was sent), the e-file portal pages, the update service and the registration/licence and
' purchase services, which always refuse. Data is kept in VendorServer.data.xml in the data folder.
' Usage: mono VendorServer.exe [prefix] [data folder]   (default https://localhost:8443/ and the exe's folder)
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Web

Module Program
    Private _data As New DataSet("VendorServer")
    Private _dataFile As String
    Private _updates As String

    Sub Main(args As String())
        Dim prefix = If(args.Length > 0, args(0), "https://localhost:8443/")
        Dim folder = If(args.Length > 1, args(1), AppDomain.CurrentDomain.BaseDirectory)
        _dataFile = Path.Combine(folder, "VendorServer.data.xml")
        _updates = Path.Combine(folder, "updates")
        Dim accounts = _data.Tables.Add("Account")
        For Each c In {"Email", "Password", "UserId", "FirstName", "LastName", "Company", "Address1", "Address2", "City", "State", "Zip", "Phone", "PhoneExt", "Fax", "InstallGuid", "Token"}
            accounts.Columns.Add(c)
        Next
        Dim forms = _data.Tables.Add("Form")
        For Each c In {"UserId", "Submission", "Received", "FormType", "Software", "Payer", "RecipientTin", "RecipientName", "Status"}
            forms.Columns.Add(c)
        Next
        If File.Exists(_dataFile) Then _data.ReadXml(_dataFile)
        Dim listener As New HttpListener
        listener.Prefixes.Add(prefix)
        listener.Start()
        Console.WriteLine("Vendor server stand-in listening on " & prefix)
        Do
            Dim context = listener.GetContext()
            Try
                Handle(context)
            Catch ex As Exception
                Console.WriteLine(ex.ToString)
                Reply(context, 500, "text/plain", ex.Message)
            End Try
        Loop
    End Sub

    Private Sub Handle(ByVal context As HttpListenerContext)
        Dim request = context.Request
        Dim route = request.Url.AbsolutePath.TrimEnd("/"c).ToLowerInvariant
        Dim body = New StreamReader(request.InputStream, Encoding.UTF8).ReadToEnd()
        Console.WriteLine(request.HttpMethod & " " & request.Url.PathAndQuery)
        Dim site = "https://" & request.Url.Authority
        Select Case True
            Case route = "/webservice/taxformimportservice.svc/createorgetaccount"
                Reply(context, 200, "text/plain", CreateOrGetAccount(HttpUtility.ParseQueryString(body), site))
            Case route = "/webservice/taxformimportservice.svc/submitforms"
                Reply(context, 200, "text/plain", SubmitForms(request.QueryString, body))
            Case route = "/ws/loginas.aspx"
                Reply(context, 200, "text/html", Portal(request.QueryString))
            Case route = "/general/forgotpassword.aspx"
                Reply(context, 200, "text/html", Page("Forgot Password", "<p>A password reset link would be mailed to " & Html(If(request.QueryString("email"), "your e-mail address")) & ". (Stand-in: no mail is sent.)</p>"))
            Case route = "/update/latest"
                Reply(context, 200, "text/plain", LatestUpdate(request.QueryString("version")))
            Case route.StartsWith("/update/files/")
                Dim file = Path.Combine(_updates, Path.GetFileName(request.Url.AbsolutePath))
                If IO.File.Exists(file) Then Reply(context, 200, "application/octet-stream", IO.File.ReadAllBytes(file)) Else Reply(context, 404, "text/plain", "Not found")
            Case route.StartsWith("/registration")
                Reply(context, 403, "text/plain", "Registered=False&Message=" & Uri.EscapeDataString("Registration refused: the stand-in server registers no product."))
            Case route.StartsWith("/purchase")
                Reply(context, 200, "text/plain", "Paid=False")
            Case route = ""
                Reply(context, 200, "text/html", Page("E-file", "<p>E-file site stand-in.</p>"))
            Case Else
                Reply(context, 404, "text/plain", "Not found")
        End Select
    End Sub

    Private Function Pairs(ParamArray nameValues() As Object) As String
        Dim parts As New List(Of String)
        For i = 0 To nameValues.Length - 1 Step 2
            parts.Add(nameValues(i).ToString & "=" & Uri.EscapeDataString(nameValues(i + 1).ToString))
        Next
        Return String.Join("&", parts)
    End Function

    Private Function Find(ByVal column As String, ByVal value As String) As DataRow
        Return _data.Tables("Account").Rows.Cast(Of DataRow).FirstOrDefault(Function(r) String.Equals(r(column).ToString, value, StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>
    ''' Without contact details: look-up and sign-in. With them: creates the account when it is new.
    ''' </summary>
    Private Function CreateOrGetAccount(ByVal q As Specialized.NameValueCollection, ByVal site As String) As String
        Dim account = Find("Email", q("Email"))
        Dim reset = site & "/General/ForgotPassword.aspx?email=" & Uri.EscapeDataString(q("Email"))
        If account IsNot Nothing Then
            Dim correct = account("Password").ToString = q("Password")
            Dim token = ""
            If correct Then
                token = "t1=" & Guid.NewGuid.ToString("N") & "&t2=" & Guid.NewGuid.ToString("N")
                account("Token") = token
                account("InstallGuid") = q("InstallGuid")
                Save()
            End If
            Return Pairs("AccountAlreadyExists", True, "CorrectPassword", correct, "AccountCreated", False, "UserId", If(correct, account("UserId"), ""),
                         "TokenPair", token, "PasswordResetLink", reset, "FreeFilingCredits", 10)
        End If
        Dim required = {"Email", "Password", "FirstName", "LastName", "Address1", "City", "State", "Zip", "Phone"}
        Dim created = required.All(Function(n) Not String.IsNullOrWhiteSpace(q(n)))
        Dim userId = ""
        If created Then
            Dim row = _data.Tables("Account").NewRow
            For Each c As DataColumn In row.Table.Columns
                row(c) = If(q(c.ColumnName), "")
            Next
            userId = (_data.Tables("Account").Rows.Count + 1001).ToString
            row("UserId") = userId
            _data.Tables("Account").Rows.Add(row)
            Save()
        End If
        Return Pairs("AccountAlreadyExists", False, "CorrectPassword", False, "AccountCreated", created, "UserId", userId, "TokenPair", "", "PasswordResetLink", reset, "FreeFilingCredits", 10)
    End Function

    ''' <summary>
    ''' Keeps every form of the posted data set (tables Forms, Payer and, for 1095-Cs, Form1094C).
    ''' </summary>
    Private Function SubmitForms(ByVal q As Specialized.NameValueCollection, ByVal xml As String) As String
        If Find("UserId", q("UserId")) Is Nothing Then Return Pairs("Error", "Unknown e-file account " & q("UserId"))
        Dim sent As New DataSet
        sent.ReadXml(New StringReader(xml), XmlReadMode.ReadSchema)
        Dim payer = If(sent.Tables.Contains("Payer") AndAlso sent.Tables("Payer").Rows.Count > 0, sent.Tables("Payer").Rows(0)("EntityName1").ToString, "")
        Dim submission = (_data.Tables("Form").Rows.Cast(Of DataRow).Select(Function(r) r("Submission").ToString).Distinct.Count + 1).ToString
        Dim count = 0
        For Each f As DataRow In sent.Tables("Forms").Rows
            Dim name = f("EntityName1").ToString
            If name.Trim = "" Then name = (f("PersNameFirst").ToString & " " & f("PersNameLast").ToString).Trim
            If name = "" Then name = f("EntityName2").ToString.Trim
            _data.Tables("Form").Rows.Add(q("UserId"), submission, Date.Now.ToString("s"), q("FormType"), q("Software"), payer, f("RecipientTaxId"), name, "Received")
            count += 1
        Next
        If sent.Tables.Contains("Form1094C") Then
            _data.Tables("Form").Rows.Add(q("UserId"), submission, Date.Now.ToString("s"), "1094-C", q("Software"), payer, "", "", "In progress: complete the 1094-C")
        End If
        Save()
        Return Pairs("Received", count, "Submission", submission)
    End Function

    Private Function Portal(ByVal q As Specialized.NameValueCollection) As String
        Dim account = Find("UserId", q("UID"))
        If account Is Nothing OrElse account("Token").ToString = "" OrElse account("Token").ToString <> "t1=" & q("t1") & "&t2=" & q("t2") Then
            Return Page("Sign-in refused", "<p>The sign-in link is not valid or was already used.</p>")
        End If
        account("Token") = ""
        Save()
        Dim returnUrl = If(q("ReturnUrl"), "").ToLowerInvariant
        Dim mine = _data.Tables("Form").Rows.Cast(Of DataRow).Where(Function(r) r("UserId").ToString = q("UID")).ToList
        If returnUrl.Contains("updateaccountinfo") Then
            Dim sb As New StringBuilder("<table>")
            For Each c As DataColumn In account.Table.Columns
                If c.ColumnName <> "Password" AndAlso c.ColumnName <> "Token" Then sb.Append("<tr><th>" & c.ColumnName & "</th><td>" & Html(account(c).ToString) & "</td></tr>")
            Next
            Return Page("Account Settings", sb.ToString & "</table>")
        End If
        If returnUrl.Contains("formsinprogress") Then mine = mine.Where(Function(r) r("Status").ToString.StartsWith("In progress")).ToList
        Dim rows As New StringBuilder("<table border=""1""><tr><th>Submission</th><th>Received</th><th>Form</th><th>Payer</th><th>Recipient TIN</th><th>Recipient</th><th>Status</th></tr>")
        For Each r In mine
            Dim tin = r("RecipientTin").ToString
            rows.Append("<tr>" & String.Concat({"Submission", "Received", "FormType", "Payer"}.Select(Function(c) "<td>" & Html(r(c).ToString) & "</td>")) &
                        "<td>" & Html(If(tin.Length > 4, "*****" & tin.Substring(tin.Length - 4), tin)) & "</td><td>" & Html(r("RecipientName").ToString) & "</td><td>" & Html(r("Status").ToString) & "</td></tr>")
        Next
        Return Page(If(returnUrl.Contains("formsinprogress"), "Forms In Progress", "Status of E-filed Forms"), "<p>Account " & Html(account("Email").ToString) & "</p>" & rows.ToString & "</table>")
    End Function

    ''' <summary>
    ''' The newest file in the updates folder named Product_Version_Md5.ext (version with "-" for
    ''' "." since the program reads the MD5 before the first dot) above the caller's version, or nothing.
    ''' </summary>
    Private Function LatestUpdate(ByVal version As String) As String
        If Not Directory.Exists(_updates) Then Return ""
        Dim current As Version = Nothing
        If Not System.Version.TryParse(If(version, ""), current) Then current = New Version(0, 0)
        Dim best = ""
        Dim bestVersion = current
        For Each f In Directory.GetFiles(_updates).Select(Function(p) Path.GetFileName(p))
            Dim parts = f.Split("_"c)
            Dim v As Version = Nothing
            If parts.Length >= 3 AndAlso System.Version.TryParse(parts(1).Replace("-", "."), v) AndAlso v > bestVersion Then
                best = f
                bestVersion = v
            End If
        Next
        Return best
    End Function

    Private Sub Save()
        _data.WriteXml(_dataFile)
    End Sub

    Private Function Html(ByVal text As String) As String
        Return WebUtility.HtmlEncode(text)
    End Function

    Private Function Page(ByVal title As String, ByVal content As String) As String
        Return "<!DOCTYPE html><html><head><title>" & title & "</title></head><body><h1>" & title & "</h1>" & content & "</body></html>"
    End Function

    Private Sub Reply(ByVal context As HttpListenerContext, ByVal status As Integer, ByVal contentType As String, ByVal content As Object)
        Dim bytes = If(TypeOf content Is Byte(), CType(content, Byte()), Encoding.UTF8.GetBytes(content.ToString))
        context.Response.StatusCode = status
        context.Response.ContentType = contentType & If(TypeOf content Is String, "; charset=utf-8", "")
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub
End Module
