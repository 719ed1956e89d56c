Imports System.IO
Imports System.Net
Imports System.ServiceModel
Imports System.Text

Namespace EfileService
    ''' <summary>
    ''' Client of the e-file web service at the address the caller passes. Requests are form posts
    ''' to "address/operation"; answers are name=value pairs joined with "&amp;". Faults come back
    ''' as the exceptions the callers catch: TimeoutException, EndpointNotFoundException and
    ''' CommunicationException.
    ''' </summary>
    Public Class EfileServiceClient
        ''' <summary>
        ''' Holds the service root without trailing slashes, so Post can add exactly one "/" before
        ''' the operation; "svc/" and "svc" both give "svc/SubmitForms".
        ''' </summary>
        Private ReadOnly _address As String

        ''' <summary>
        ''' Set as HttpWebRequest.Timeout on every Post, so a change applies to later requests;
        ''' 100000 ms is 100 seconds.
        ''' </summary>
        Public Property TimeoutMilliseconds As Integer = 100000

        Public Sub New(ByVal address As String)
            _address = address.TrimEnd("/"c)
        End Sub

        ''' <summary>
        ''' Sends all sixteen arguments in one form-encoded body with an empty query; a Nothing
        ''' argument is sent as an empty value.
        ''' </summary>
        Public Function GetCreateOrGetAccountResponse(ByVal productKey As String, ByVal productName As String, ByVal installGuid As String, ByVal email As String, ByVal password As String,
                                                      ByVal firstName As String, ByVal lastName As String, ByVal company As String, ByVal address1 As String, ByVal address2 As String,
                                                      ByVal city As String, ByVal state As String, ByVal zip As String, ByVal phone As String, ByVal phoneExt As String, ByVal fax As String) As CreateOrGetAccountResponse
            Dim body = EncodePairs("ProductKey", productKey, "ProductName", productName, "InstallGuid", installGuid, "Email", email, "Password", password,
                                   "FirstName", firstName, "LastName", lastName, "Company", company, "Address1", address1, "Address2", address2,
                                   "City", city, "State", state, "Zip", zip, "Phone", phone, "PhoneExt", phoneExt, "Fax", fax)
            Dim answer = Post("CreateOrGetAccount", String.Empty, body, "application/x-www-form-urlencoded")
            ' A flag is True only when its name comes back with the text "True"; an absent name
            ' gives False for a flag and String.Empty for a text field.
            Return New CreateOrGetAccountResponse With {
                .AccountAlreadyExists = Value(answer, "AccountAlreadyExists") = "True",
                .CorrectPassword = Value(answer, "CorrectPassword") = "True",
                .AccountCreated = Value(answer, "AccountCreated") = "True",
                .UserId = Value(answer, "UserId"),
                .TokenPair = Value(answer, "TokenPair"),
                .PasswordResetLink = Value(answer, "PasswordResetLink"),
                .FreeFilingCredits = Value(answer, "FreeFilingCredits")}
        End Function

        ''' <summary>
        ''' Sends the tables of one form type for the signed-in user; returns the number of forms
        ''' the service received.
        ''' </summary>
        Public Function SubmitForms(ByVal userId As String, ByVal installGuid As String, ByVal software As String, ByVal formType As String, ByVal forms As DataSet) As Integer
            Dim xml As New StringWriter
            ' WriteSchema puts the XSD before the rows, so the body carries table and column
            ' definitions along with the data.
            forms.WriteXml(xml, XmlWriteMode.WriteSchema)
            ' The leading "?" is needed because Post appends the query right after the operation
            ' name.
            Dim query = "?" & EncodePairs("UserId", userId, "InstallGuid", installGuid, "Software", software, "FormType", formType)
            Dim answer = Post("SubmitForms", query, xml.ToString, "text/xml")
            ' FaultException derives from CommunicationException, so callers that catch the latter
            ' also get errors the service reports.
            If Value(answer, "Error") <> String.Empty Then Throw New FaultException(Value(answer, "Error"))
            ' Val reads only a leading number: a missing or non-numeric Received gives 0, and "3"
            ' gives 3. Beyond Integer range, CInt throws OverflowException.
            Return CInt(Val(Value(answer, "Received")))
        End Function

        Private Function Post(ByVal operation As String, ByVal query As String, ByVal body As String, ByVal contentType As String) As Dictionary(Of String, String)
            Try
                Dim request = CType(WebRequest.Create(_address & "/" & operation & query), HttpWebRequest)
                request.Method = "POST"
                request.ContentType = contentType
                request.Timeout = TimeoutMilliseconds
                Dim bytes = Encoding.UTF8.GetBytes(body)
                ' ContentLength is the UTF-8 byte count, not the character count; one "é" counts
                ' as two bytes.
                request.ContentLength = bytes.Length
                ' Closing the request stream first means the whole body is written before
                ' GetResponse is called.
                Using stream = request.GetRequestStream()
                    stream.Write(bytes, 0, bytes.Length)
                End Using
                Using response = request.GetResponse(), reader As New StreamReader(response.GetResponseStream(), Encoding.UTF8)
                    Return DecodePairs(reader.ReadToEnd())
                End Using
            Catch ex As WebException
                ' Maps timeouts, connect and name-resolution failures, and HTTP 404 to specific
                ' exceptions. Any other status falls through to CommunicationException, and errors
                ' that are not WebException pass through unchanged.
                Select Case ex.Status
                    Case WebExceptionStatus.Timeout
                        Throw New TimeoutException(ex.Message, ex)
                    Case WebExceptionStatus.ConnectFailure, WebExceptionStatus.NameResolutionFailure
                        Throw New EndpointNotFoundException(ex.Message, ex)
                    Case WebExceptionStatus.ProtocolError
                        If CType(ex.Response, HttpWebResponse).StatusCode = HttpStatusCode.NotFound Then Throw New EndpointNotFoundException(ex.Message, ex)
                End Select
                Throw New CommunicationException(ex.Message, ex)
            End Try
        End Function

        ''' <summary>
        ''' Takes names and values alternately and needs an even count. Only values are escaped,
        ''' with Nothing sent as empty, so ("Email","a b") gives "Email=a%20b".
        ''' </summary>
        Private Shared Function EncodePairs(ParamArray nameValues() As String) As String
            Dim sb As New StringBuilder
            For i = 0 To nameValues.Length - 1 Step 2
                If sb.Length > 0 Then sb.Append("&")
                sb.Append(nameValues(i)).Append("=").Append(Uri.EscapeDataString(If(nameValues(i + 1), String.Empty)))
            Next
            Return sb.ToString
        End Function

        ''' <summary>
        ''' Keys ignore case. A part with no "=" or starting with "=" is skipped, only the first "="
        ''' splits, a repeated name keeps its last value, and "+" becomes a space before unescaping;
        ''' "Received=3&amp;x" gives only Received "3".
        ''' </summary>
        Private Shared Function DecodePairs(ByVal text As String) As Dictionary(Of String, String)
            Dim pairs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each part In text.Trim().Split("&"c)
                Dim at = part.IndexOf("="c)
                If at > 0 Then pairs(part.Substring(0, at)) = Uri.UnescapeDataString(part.Substring(at + 1).Replace("+", " "))
            Next
            Return pairs
        End Function

        ''' <summary>
        ''' An absent name yields String.Empty, never Nothing, so callers compare results without
        ''' null checks.
        ''' </summary>
        Private Shared Function Value(ByVal pairs As Dictionary(Of String, String), ByVal name As String) As String
            Dim text As String = Nothing
            Return If(pairs.TryGetValue(name, text), text, String.Empty)
        End Function
    End Class
End Namespace
