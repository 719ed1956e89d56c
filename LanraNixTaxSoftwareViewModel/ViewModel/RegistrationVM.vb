Imports System.Collections.Specialized
Imports System.IO
Imports System.Net
Imports System.Text

Namespace ViewModel

    ''' <summary>
    ''' The program's client of the vendor's registration/licence and purchase services
    ''' (https://&lt;Preparer.PartnerSite&gt;/Registration/Register and /Purchase/Upgrade). Both are
    ''' posted as a form and answer name=value pairs joined by &amp;, also with a refusing status.
    ''' </summary>
    Public Class RegistrationVM
        Inherits _BaseVM

        Public Property Message As String = String.Empty

        ''' <summary>
        ''' True when the server registers the key; the Preparer row then keeps it and is marked registered.
        ''' </summary>
        Public Function Register(ByVal productKey As String) As Boolean
            Dim answer = Ask("Registration/Register", "ProductKey", productKey, "ProductName", SoftwareTitle)
            Message = answer("Message")
            If answer("Registered") <> "True" Then Return False
            SqlText.Exec("UPDATE Preparer SET ProductKey = @ProductKey, IsRegistered = 1", "@ProductKey", productKey)
            Return True
        End Function

        ''' <summary>
        ''' True when the server answers that the XL upgrade is paid; the edition's title then carries "XL".
        ''' </summary>
        Public Function UpgradeToXL() As Boolean
            Dim key = GetTable("SELECT ProductKey FROM Preparer ORDER BY Id LIMIT 1").Rows(0)(0).ToString()
            If Ask("Purchase/Upgrade", "ProductKey", key, "ProductName", SoftwareTitle)("Paid") <> "True" Then Return False
            SoftwareTitle &= " XL"
            SqlText.Exec("UPDATE Setting SET SoftwareTitle = @Title", "@Title", SoftwareTitle)
            Return True
        End Function

        Private Shared Function Ask(ByVal route As String, ParamArray nameValues() As String) As NameValueCollection
            Dim form As New NameValueCollection
            For i = 0 To nameValues.Length - 2 Step 2
                form.Add(nameValues(i), nameValues(i + 1))
            Next
            Dim text As String
            Try
                Using client As New WebClient()
                    text = Encoding.UTF8.GetString(client.UploadValues(VendorSite() & route, form))
                End Using
            Catch ex As WebException When ex.Response IsNot Nothing
                Using reader As New StreamReader(ex.Response.GetResponseStream())
                    text = reader.ReadToEnd()
                End Using
            End Try
            Dim answer As New NameValueCollection
            For Each pair In text.Split("&"c).Where(Function(p) p.Contains("="))
                answer(pair.Split("="c)(0)) = Uri.UnescapeDataString(pair.Substring(pair.IndexOf("="c) + 1))
            Next
            Return answer
        End Function

    End Class

End Namespace
