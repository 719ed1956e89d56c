Namespace ViewModel
    ''' <summary>
    ''' A recipient of one payer: a Recipient row and its BusinessEntity.
    ''' </summary>
    Public Class RecipientVM
        Inherits BaseBusinessEntityVm

        ''' <summary>
        ''' The form tables whose rows belong to a recipient (column RecipientId).
        ''' </summary>
        Public Shared ReadOnly FormTables As String() = {
            "IrsFormData1095B", "IrsFormData1095C", "IrsFormData1098", "IrsFormData1098E", "IrsFormData1098t",
            "IrsFormData1099A", "IrsFormData1099Cap", "IrsFormData1099Div", "IrsFormData1099G", "IrsFormData1099Int",
            "IrsFormData1099Ltc", "IrsFormData1099Misc", "IrsFormData1099Oid", "IrsFormData1099Patr", "IrsFormData1099Q",
            "IrsFormData1099R", "IrsFormData1099S", "IrsFormData1099Sa", "IrsFormData1099b", "IrsFormData1099c",
            "IrsFormData3921", "IrsFormData3922", "IrsFormData5498", "IrsFormData5498Esa", "IrsFormData5498Sa",
            "IrsFormDataW2", "IrsFormDataW2c", "IrsFormDataW2g"}

        ''' <summary>
        ''' Set by the constructor, or filled in by LoadRow from the row's FilerId when it is still
        ''' Nothing.
        ''' </summary>
        Public Property ParentFilerVm As FilerVm
        Public Property ParentCompany As String
        Public Property PersonNameFirst As String
        Public Property PersonNameMiddle As String
        Public Property PersonNameLast As String
        Public Property PersonNameSuffix As String
        Public Property ControlId As String
        Public Property Description As String

        ''' <summary>
        ''' Creates an instance with no host, no parent and no data loaded.
        ''' </summary>
        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' An id of 0 or less leaves an empty recipient for new entry, while a positive id loads it
        ''' at once.
        ''' </summary>
        Public Sub New(mdiHostVm As MdiHostVM, filerVm As FilerVm, id As Integer)
            MyBase.New(mdiHostVm)
            ParentFilerVm = filerVm
            If id > 0 Then GetData(id)
        End Sub

        ''' <summary>
        ''' The line the recipient lists show. Only the ends are trimmed. With tax ID "123-45-6789",
        ''' first "Ann", last "Lee" and no alternate, this gives "123-45-6789 Ann Lee". An empty first
        ''' name leaves a double space inside: "123-45-6789  Lee".
        ''' </summary>
        Public Shared Function DescriptionOf(taxId As String, first As String, last As String, alternate As String) As String
            Return (taxId + " " + first + " " + last + " " + alternate).Trim()
        End Function

        ''' <summary>
        ''' The Recipient id is aliased RecipientId because b.* already brings the BusinessEntity's
        ''' own Id column. LoadRow reads the alias.
        ''' </summary>
        Private Const SelectRecipient As String = "SELECT b.*, r.Id AS RecipientId, r.FilerId FROM Recipient r JOIN BusinessEntity b ON b.Id = r.RecipientEntityId"

        ''' <summary>
        ''' The recipients of a payer, by name.
        ''' </summary>
        Public Shared Function GetRecipients(mdiHostVm As MdiHostVM, filerVm As FilerVm) As List(Of RecipientVM)
            Dim list As New List(Of RecipientVM)
            ' Results are ordered by last name, then EntityName2. Each vm is built with id 0 so
            ' that its constructor runs no query of its own, and it is then filled from the row
            ' already fetched.
            For Each row As DataRow In GetTable(SelectRecipient & " WHERE r.FilerId = @FilerId ORDER BY b.PersNameLast, b.EntityName2", "@FilerId", filerVm.Id).Rows
                Dim vm As New RecipientVM(mdiHostVm, filerVm, 0)
                vm.LoadRow(row)
                list.Add(vm)
            Next
            Return list
        End Function

        Public Overrides Sub GetData(id As Integer)
            ' An id with no matching row leaves the object unchanged.
            Dim dt = GetTable(SelectRecipient & " WHERE r.Id = @Id", "@Id", id)
            If dt.Rows.Count > 0 Then LoadRow(dt.Rows(0))
        End Sub

        Private Sub LoadRow(row As DataRow)
            ' Id is assigned after LoadEntity, so the object keeps the Recipient row's id rather
            ' than the BusinessEntity's.
            LoadEntity(row)
            Me.Id = CInt(row("RecipientId"))
            PersonNameFirst = row("PersNameFirst").ToString()
            PersonNameMiddle = row("PersNameMiddle").ToString()
            PersonNameLast = row("PersNameLast").ToString()
            PersonNameSuffix = row("PersNameSuffix").ToString()
            ControlId = row("ControlId").ToString()
            Description = row("Description").ToString()
            ' A FilerVm is built from the row's FilerId only when no parent was supplied.
            If ParentFilerVm Is Nothing Then ParentFilerVm = New FilerVm(CurrMdiHostVm, CInt(row("FilerId")))
        End Sub

        ''' <summary>
        ''' A stored recipient with this tax id (encrypted as stored), to prefill a new one.
        ''' </summary>
        Public Function GetRecipientByTaxId(encryptedTaxId As String) As DataTable
            ' Searches recipients of every payer and returns at most one row, the one with the
            ' highest Recipient Id. The table is empty when the tax id is unknown.
            Return GetTable("SELECT b.* FROM BusinessEntity b JOIN Recipient r ON r.RecipientEntityId = b.Id WHERE b.TaxId = @TaxId ORDER BY r.Id DESC LIMIT 1",
                         "@TaxId", encryptedTaxId)
        End Function

        Protected Overrides Function Validate() As Dictionary(Of String, String)
            ' Passes Nothing so that each validation starts with a fresh dictionary.
            Return New RecipientAndFilerValidator().RecipientValid(Me, Nothing)
        End Function

        Protected Overrides Sub Save()
            ' The BusinessEntity row is saved first so that its id exists before the Recipient row
            ' links to it. A Nothing middle name is stored as "".
            Dim values = EntityValues()
            values.Add("EntityType", "Recipient")
            values.Add("PersNameFirst", PersonNameFirst)
            values.Add("PersNameMiddle", If(PersonNameMiddle, ""))
            values.Add("PersNameLast", PersonNameLast)
            values.Add("PersNameSuffix", PersonNameSuffix)
            values.Add("ControlId", ControlId)
            values.Add("Description", Description)
            BusinessEntityId = SaveRow("BusinessEntity", BusinessEntityId, values)
            ' Only a new recipient (Id 0) gets a Recipient row; an existing one only has its
            ' entity updated. FilerId comes from ParentFilerVm, which must therefore be set.
            If Id = 0 Then
                Id = SaveRow("Recipient", 0, New Dictionary(Of String, Object) From {
                             {"RecipientEntityId", BusinessEntityId}, {"FilerId", ParentFilerVm.Id}})
            End If
        End Sub

        ''' <summary>
        ''' Deletes the recipient with all its forms.
        ''' </summary>
        Public Overrides Sub Delete()
            ' Form rows are deleted first, then the Recipient row, then its BusinessEntity, so
            ' nothing is removed while rows still refer to it. The table names come only from the
            ' fixed FormTables list.
            For Each table In FormTables
                Exec("DELETE FROM " & table & " WHERE RecipientId = @Id", "@Id", Id)
            Next
            Exec("DELETE FROM Recipient WHERE Id = @Id", "@Id", Id)
            Exec("DELETE FROM BusinessEntity WHERE Id = @Id", "@Id", BusinessEntityId)
        End Sub
    End Class
End Namespace
