Imports LanraNix.TaxSoftware.EfileService

Namespace ViewModel
    ''' <summary>
    ''' Lists of payers and recipients with forms to e-file or e-filed (IsEFile 0 or 1), the form
    ''' data gathered for a submission, and the submission itself.
    ''' </summary>
    Public Class EfileFormsVM
        Public Property CdSoftware As String = String.Empty
        Public Property TableList As New List(Of DataTable)
        Public Property TableListFor94C As New List(Of DataTable)
        Public Property oldPayer As String
        Public Property SelectedItem As String
        Public Property SelectedValue As String

        Private Const FormJoin As String = " FROM {0} t JOIN Recipient r ON r.Id = t.RecipientId JOIN BusinessEntity b ON b.Id = r.RecipientEntityId"

        ''' <summary>
        ''' Payers with forms of the type: flag 0 not yet e-filed, 1 e-filed, 2 any.
        ''' </summary>
        Public Function GetFilterByFormType(ByVal formType As String, ByVal flag As Integer) As DataTable
            Return _BaseVM.GetTable("SELECT DISTINCT f.Id, fb.EntityName1" & String.Format(FormJoin, FormTable(formType)) &
                         " JOIN Filer f ON f.Id = r.FilerId JOIN BusinessEntity fb ON fb.Id = f.FilerEntityId" &
                         " WHERE (@Flag = 2 OR t.IsEFile = @Flag) ORDER BY fb.EntityName1", "@Flag", flag)
        End Function

        ''' <summary>
        ''' The payer's forms of the type (flag 0 to e-file, 1 e-filed) as "TIN  name" (TaxIdAndEntityName)
        ''' and form id (fid), sorted by "TIN", "First Name", "Last Name" or "Company Name".
        ''' </summary>
        Public Function GetEmployeeByFormType(ByVal formType As String, ByVal flag As Integer, ByVal payerId As String, ByVal sort As String) As DataTable
            Dim dt = _BaseVM.GetTable("SELECT t.Id AS fid, b.TaxId, b.EntityName1, b.EntityName2, b.PersNameFirst, b.PersNameLast" & String.Format(FormJoin, FormTable(formType)) &
                           " WHERE r.FilerId = @FilerId AND t.IsEFile = @Flag", "@FilerId", payerId, "@Flag", flag)
            dt.Columns.Add("TaxIdAndEntityName")
            For Each row As DataRow In dt.Rows
                row("TaxId") = Utilities.DataEncryption.Decrypt(row("TaxId").ToString)
                row("TaxIdAndEntityName") = row("TaxId").ToString & "  " & RecipientName(row)
            Next
            Dim order = If(sort, "TIN")
            dt.DefaultView.Sort = If(order = "First Name", "PersNameFirst", If(order = "Last Name", "PersNameLast", If(order = "Company Name", "EntityName2", "TaxId")))
            Return dt.DefaultView.ToTable
        End Function

        Friend Shared Function RecipientName(ByVal row As DataRow) As String
            Dim name = row("EntityName1").ToString
            If name.Trim = String.Empty Then name = (row("PersNameFirst").ToString & " " & row("PersNameLast").ToString).Trim
            If name = String.Empty Then name = row("EntityName2").ToString.Trim
            Return name
        End Function

        Public Sub GetTaxDataByFilterFor94C(ByVal formType As String, ByVal filerId As String)
            Dim dt = _BaseVM.GetTable("SELECT * FROM " & FormTable(formType) & " WHERE FilerId = @FilerId", "@FilerId", filerId)
            dt.TableName = formType & "_" & filerId
            TableListFor94C.Add(dt)
        End Sub

        Public Sub GetTaxDataByRecipient(ByVal formType As String, ByVal fid As String)
            AddTaxData(formType, "t.Id = @Id", "@Id", fid)
        End Sub

        Public Sub GetTaxDataByFilter(ByVal formType As String, ByVal filerId As String, ByVal flag As Integer)
            AddTaxData(formType, "r.FilerId = @FilerId AND t.IsEFile = @Flag", "@FilerId", filerId, "@Flag", flag)
        End Sub

        ''' <summary>
        ''' Adds the form rows with the recipient's name, address and decrypted TIN and the payer's id.
        ''' </summary>
        Private Sub AddTaxData(ByVal formType As String, ByVal where As String, ParamArray nameValues() As Object)
            Dim dt = _BaseVM.GetTable("SELECT t.*, r.FilerId, b.TaxId AS RecipientTaxId, b.EntityName1, b.EntityName2, b.PersNameFirst, b.PersNameLast, b.AddressStreetLine1, b.AddressCity," &
                           " b.AddressStateOrProvince, b.AddressPostalCode" & String.Format(FormJoin, FormTable(formType)) & " WHERE " & where, nameValues)
            For Each row As DataRow In dt.Rows
                row("RecipientTaxId") = Utilities.DataEncryption.Decrypt(row("RecipientTaxId").ToString)
            Next
            dt.TableName = formType & "_" & TableList.Count
            TableList.Add(dt)
        End Sub

        ''' <summary>
        ''' Marks the forms in the tables as not e-filed again.
        ''' </summary>
        Public Sub Reset(ByVal tables As List(Of DataTable), ByVal formType As String, ByVal payerId As String)
            SetEfiled(tables, formType, False)
        End Sub

        Private Sub SetEfiled(ByVal tables As List(Of DataTable), ByVal formType As String, ByVal filed As Boolean)
            For Each dt In tables
                For Each row As DataRow In dt.Rows
                    Exec("UPDATE " & FormTable(formType) & " SET IsEFile = @IsEFile WHERE Id = @Id", "@IsEFile", filed, "@Id", row("Id"))
                Next
            Next
        End Sub

        ''' <summary>
        ''' Number of forms the chosen tables hold.
        ''' </summary>
        Public ReadOnly Property FormCount As Integer
            Get
                Return TableList.Sum(Function(t) t.Rows.Count)
            End Get
        End Property

        ''' <summary>
        ''' Sends the gathered forms of SelectedItem to the e-file service of the signed-in account,
        ''' one payer at a time, with the payer's 1094-C for 1095-Cs (a new blank 1094-C when the
        ''' payer has none), and marks each payer's forms e-filed once received. progress gets the
        ''' number of forms sent so far.
        ''' </summary>
        Public Sub Submit(ByVal progress As Action(Of Integer))
            Dim preparer = DBUtils.ExecuteDataset(_BaseVM.ConnectionString, CommandType.StoredProcedure, "GetPreparer").Tables(0).Rows(0)
            Dim client As New EfileServiceClient("https://" & preparer("PartnerSite").ToString & "/WebService/TaxFormImportService.svc")
            Dim sent As Integer = 0
            For Each payer In TableList.SelectMany(Function(t) t.Rows.Cast(Of DataRow)).GroupBy(Function(r) r("FilerId").ToString)
                Dim data As New DataSet("EfileForms")
                Dim forms = payer.CopyToDataTable()
                forms.TableName = "Forms"
                data.Tables.Add(forms)
                data.Tables.Add(PayerTable(payer.Key).Copy())
                If SelectedItem = "1095-C" Then data.Tables.Add(Form1094C(payer.Key).Copy())
                client.SubmitForms(preparer("UserId").ToString, preparer("InstallGuid").ToString, CdSoftware, SelectedItem, data)
                SetEfiled(New List(Of DataTable) From {forms}, SelectedItem, True)
                sent += forms.Rows.Count
                progress(sent)
            Next
        End Sub

        Private Function PayerTable(ByVal filerId As String) As DataTable
            Dim dt = _BaseVM.GetTable("SELECT f.Id, b.EntityName1, b.TaxId, b.AddressStreetLine1, b.AddressCity, b.AddressStateOrProvince, b.AddressPostalCode" &
                           " FROM Filer f JOIN BusinessEntity b ON b.Id = f.FilerEntityId WHERE f.Id = @Id", "@Id", filerId)
            For Each row As DataRow In dt.Rows
                row("TaxId") = Utilities.DataEncryption.Decrypt(row("TaxId").ToString)
            Next
            dt.TableName = "Payer"
            Return dt
        End Function

        Private Function Form1094C(ByVal filerId As String) As DataTable
            Dim existing = TableListFor94C.FirstOrDefault(Function(t) t.TableName = "1094-C_" & filerId)
            If existing Is Nothing OrElse existing.Rows.Count = 0 Then
                Exec("INSERT INTO IrsFormData1094C (FilerId) VALUES (@FilerId)", "@FilerId", filerId)
            End If
            Dim dt = _BaseVM.GetTable("SELECT * FROM IrsFormData1094C WHERE FilerId = @FilerId", "@FilerId", filerId)
            dt.TableName = "Form1094C"
            Return dt
        End Function
    End Class
End Namespace
