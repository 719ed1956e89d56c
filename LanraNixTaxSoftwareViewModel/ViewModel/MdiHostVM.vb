Imports System.IO
Imports System.Net

Namespace ViewModel

    ''' <summary>
    ''' View model behind the main window. It holds the session's filer list and help-file paths. It
    ''' answers registration, preparer-flag and connectivity questions, using the database reached
    ''' through ConnectionString.
    ''' </summary>
    Public Class MdiHostVM
        Inherits _BaseVM

        ''' <summary>
        ''' Cache for ListOfStatesOrProvinces. Nothing means not loaded yet, and GetData sets it
        ''' back to Nothing so the next read queries again.
        ''' </summary>
        Private _statesOrProvinces As List(Of StateOrProvinceItem)

        Public Property TaxSoftware As String
        Public Property BTutorial As Boolean
        ''' <summary>
        ''' GetFilers replaces this list rather than filling it in place, so a reference taken
        ''' before that call keeps the old list.
        ''' </summary>
        Public Property Filers As New List(Of FilerVm)

        ''' <summary>
        ''' A relative path, so it resolves against the current working directory, unlike the three
        ''' paths below, which are rooted at the application base directory.
        ''' </summary>
        Public ReadOnly Property QuickHelp As String = Path.Combine("Help", "QuickHelp.pdf")
        Public ReadOnly Property VideoFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Help", "HowToVideo.html")
        Public ReadOnly Property VideoFileACA As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Help", "HowToVideoACA.html")
        Public ReadOnly Property ExtensionRequest As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Instructions", "f8809.pdf")

        ''' <summary>
        ''' True when the vendor's server answers (any status) within 10 seconds.
        ''' </summary>
        Public ReadOnly Property HaveInternetConnection As Boolean
            Get
                ' The filtered Catch must stay before the bare one. A server that answers with an
                ' error status throws a WebException that carries a Response, and that case falls
                ' through to Return True. Timeouts, name-resolution failures and any other
                ' exception return False.
                Try
                    Dim request = WebRequest.Create(VendorSite())
                    ' The timeout is in milliseconds. Each read of this property makes a new
                    ' request and can block the caller for up to this long.
                    request.Timeout = 10000
                    ' Only whether a response arrives matters; closing it releases the connection.
                    request.GetResponse().Close()
                Catch ex As WebException When ex.Response IsNot Nothing
                Catch
                    Return False
                End Try
                Return True
            End Get
        End Property

        Public ReadOnly Property GetApplicationSettings As String
            Get
                ' Every read calls LoadSettings again, because nothing is cached here.
                Return LoadSettings()
            End Get
        End Property

        Public ReadOnly Property CheckEfilePopUp As Boolean
            Get
                ' Only the lowest-Id Preparer row counts. No row, or a NULL flag, gives False.
                Dim dt = GetTable("SELECT IsEfilePromoted FROM Preparer ORDER BY Id LIMIT 1")
                Return dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0)(0)) AndAlso CBool(dt.Rows(0)(0))
            End Get
        End Property

        Public ReadOnly Property ListOfStatesOrProvinces As List(Of StateOrProvinceItem)
            Get
                If _statesOrProvinces Is Nothing Then
                    ' The query runs once per cache lifetime and is sorted by Name. Each column is
                    ' turned into a string, so a NULL becomes "".
                    _statesOrProvinces = (From r In GetTable("SELECT CountryCode, StateOrProvinceCode, Name FROM lkupStateOrProvince ORDER BY Name").Rows.Cast(Of DataRow)()
                                          Select New StateOrProvinceItem With {.CountryCode = r("CountryCode").ToString(),
                                              .Code = r("StateOrProvinceCode").ToString(), .Name = r("Name").ToString()}).ToList()
                End If
                Return _statesOrProvinces
            End Get
        End Property

        ''' <summary>
        ''' Registered means the Preparer row is marked registered and holds a product key that SoftwareProductKey knows.
        ''' Returns "True" or "False".
        ''' </summary>
        Public Function CheckRegistration() As String
            LoadSettings()
            ' The LEFT JOIN keeps the Preparer row even when its ProductKey matches no
            ' SoftwareProductKey.CodeNumber; KeyId is then NULL.
            Dim dt = GetTable("SELECT p.IsRegistered, k.Id AS KeyId FROM Preparer p LEFT JOIN SoftwareProductKey k ON k.CodeNumber = p.ProductKey ORDER BY p.Id LIMIT 1")
            ' Example: IsRegistered = 1 with an unmatched ProductKey gives KeyId NULL, so the
            ' result is False. A NULL IsRegistered, or no Preparer row at all, also gives False.
            Dim registered = dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0)("IsRegistered")) AndAlso CBool(dt.Rows(0)("IsRegistered")) AndAlso Not IsDBNull(dt.Rows(0)("KeyId"))
            Return registered.ToString()
        End Function

        Public Function CheckXLversion() As Boolean
            ' This is a case-sensitive substring test: "XL" anywhere in the title matches, "xl"
            ' does not.
            Return SoftwareTitle.Contains("XL")
        End Function

        Public Sub GetData()
            ' Clearing the cache first makes the next ListOfStatesOrProvinces read reload the
            ' lookup table.
            _statesOrProvinces = Nothing
            GetFilers()
        End Sub

        Public Function GetFilers() As Integer
            Filers = FilerVm.GetFilers(Me)
            ' This is the count of the list just assigned to Filers.
            Return Filers.Count
        End Function

        Public Function GetDetails(ByVal sql As String) As DataTable
            ' The text runs exactly as given, with no parameters, and only the first result table
            ' is returned.
            Return DBUtils.ExecuteDataset(ConnectionString, CommandType.Text, sql).Tables(0)
        End Function

        Public Sub UpdateDetails(ByVal sql As String)
            DBUtils.ExecuteNonQuery(ConnectionString, CommandType.Text, sql)
        End Sub

        Public Sub GoldeMasterMessage()
            ' SoftwareTitle appears both in the message and as the box caption.
            MsgBox("This form is not available in " & SoftwareTitle & ".", MsgBoxStyle.Information, SoftwareTitle)
        End Sub

        ''' <summary>
        ''' The data lives in the server database named by the connection string; there is no data file path to keep.
        ''' </summary>
        Public Sub SaveDataPathLocation()
        End Sub

        ''' <summary>
        ''' After a database update the registration is asked for again.
        ''' </summary>
        Public Function ResetReg() As Boolean
            ' There is no WHERE clause, so every Preparer row loses the flag, and
            ' CheckRegistration returns "False" until it is set again.
            DBUtils.ExecuteNonQuery(ConnectionString, CommandType.Text, "UPDATE Preparer SET IsRegistered = 0")
            ' The result never varies; True only means the statement ran without throwing.
            Return True
        End Function

    End Class

End Namespace
