Imports System.Windows.Forms

Namespace ViewModel
    ''' <summary>
    ''' A payer: a Filer row and its BusinessEntity.
    ''' </summary>
    Public Class FilerVm
        Inherits BaseBusinessEntityVm

        ''' <summary>
        ''' f.Id is aliased as FilerId because BusinessEntity also has an Id column, and LoadRow
        ''' takes the payer's Id from FilerId.
        ''' </summary>
        Private Const SelectFiler As String = "SELECT b.*, f.Id AS FilerId FROM Filer f JOIN BusinessEntity b ON b.Id = f.FilerEntityId"

        Public Property ContactPerson As String
        Public Property ContactEmail As String
        Public Property Fax As String
        Public Property KindOfPayer As String
        Public Property KindOfEmployer As String

        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        Public Sub New(mdiHostVm As MdiHostVM, id As Integer)
            MyBase.New(mdiHostVm)
            ' An id of 0 or less leaves a blank payer that Save will insert.
            If id > 0 Then GetData(id)
        End Sub

        ''' <summary>
        ''' Text of the payer lists, e.g. "0001 - Acme Supply"; empty for the blank entry.
        ''' </summary>
        Public ReadOnly Property LocationAndName As String
            Get
                Return If(Id = 0, String.Empty, OfficeLocationCode & " - " & EntityName1)
            End Get
        End Property

        Public ReadOnly Property CountryCode As AddressInfo
            Get
                ' Returns the whole EntityAddress object.
                Return EntityAddress
            End Get
        End Property

        ''' <summary>
        ''' Every payer, by name.
        ''' </summary>
        Public Shared Function GetFilers(mdiHostVm As MdiHostVM) As List(Of FilerVm)
            Return (From row In GetTable(SelectFiler & " ORDER BY b.EntityName1").AsEnumerable()
                    Select FromRow(mdiHostVm, row)).ToList()
        End Function

        Private Shared Function FromRow(mdiHostVm As MdiHostVM, row As DataRow) As FilerVm
            ' Built with id 0 so the constructor runs no query; the row already holds everything
            ' LoadRow needs.
            Dim vm As New FilerVm(mdiHostVm, 0)
            vm.LoadRow(row)
            Return vm
        End Function

        Public Overrides Sub GetData(id As Integer)
            Dim dt = GetTable(SelectFiler & " WHERE f.Id = @Id", "@Id", id)
            ' When no payer has this id, the properties keep their current values.
            If dt.Rows.Count > 0 Then LoadRow(dt.Rows(0))
        End Sub

        Private Sub LoadRow(row As DataRow)
            LoadEntity(row)
            ' Set after LoadEntity, so Id holds the Filer id rather than anything LoadEntity put
            ' there.
            Id = CInt(row("FilerId"))
            ContactPerson = row("CompContactName").ToString()
            ContactEmail = row("CompContactEmail").ToString()
            Fax = row("Fax").ToString()
            KindOfPayer = row("CompKindOfPayer").ToString()
            KindOfEmployer = row("CompKindOfEmployer").ToString()
        End Sub

        Protected Overrides Function Validate() As Dictionary(Of String, String)
            Return New RecipientAndFilerValidator().FilerValid(Me, Nothing)
        End Function

        Protected Overrides Sub Save()
            Dim values = EntityValues()
            values.Add("EntityType", "Filer")
            values.Add("CompContactName", ContactPerson)
            values.Add("CompContactEmail", ContactEmail)
            values.Add("Fax", Fax)
            values.Add("CompKindOfPayer", KindOfPayer)
            values.Add("CompKindOfEmployer", KindOfEmployer)
            ' The entity is saved first because a new Filer row needs its id; an existing payer
            ' only has its entity updated.
            BusinessEntityId = SaveRow("BusinessEntity", BusinessEntityId, values)
            If Id = 0 Then Id = SaveRow("Filer", 0, New Dictionary(Of String, Object) From {{"FilerEntityId", BusinessEntityId}})
        End Sub

        ''' <summary>
        ''' Deletes the payer with all its recipients, their forms, its summary forms and state ids.
        ''' </summary>
        Public Overrides Sub Delete()
            ' The stored procedure removes the forms first; then the per-payer tables, the Filer
            ' row and finally its BusinessEntity are deleted, children before the rows they point
            ' to.
            DBUtils.ExecuteNonQuery(ConnectionString, CommandType.StoredProcedure, "DeleteAllFormsByFiler",
                                    {New Data.SqlClient.SqlParameter("@FilerId", Id), New Data.SqlClient.SqlParameter("@IsDelete", "1")})
            For Each table In {"IrsFormData1094B", "IrsFormData1094C", "IrsFormData1096", "IrsFormDataW3", "IrsFormDataW3c", "StateCode"}
                Exec("DELETE FROM " & table & " WHERE FilerId = @Id", "@Id", Id)
            Next
            Exec("DELETE FROM Filer WHERE Id = @Id", "@Id", Id)
            Exec("DELETE FROM BusinessEntity WHERE Id = @Id", "@Id", BusinessEntityId)
        End Sub

        ''' <summary>
        ''' Brings the state ids on this payer's forms in line with its state id list.
        ''' </summary>
        Public Sub UpdateTaxForms(id As Integer)
            ' For each of the payer's state codes, that code and its id are set on the same
            ' instance before UpdateStateIdTaxForms runs.
            Dim vm As New StateCodeVM With {.Filerld = id}
            For Each row As DataRow In vm.GetStateCode().Rows
                vm.StateCode = row("StateCode").ToString()
                vm.StateID = row("StateID").ToString()
                vm.UpdateStateIdTaxForms()
            Next
        End Sub

        ''' <summary>
        ''' Completes the typed text with the first item that starts with it.
        ''' </summary>
        Public Sub AutoCompleteCombo_KeyUp(cbo As ComboBox, e As KeyEventArgs)
            Select Case e.KeyCode
                ' Editing and navigation keys are left alone, so Backspace or Delete is not undone
                ' by refilling the completion.
                Case Keys.Back, Keys.Delete, Keys.Left, Keys.Right, Keys.Up, Keys.Down, Keys.Home, Keys.End, Keys.Tab, Keys.ShiftKey, Keys.Enter
                    Return
            End Select
            Dim typed = cbo.Text
            ' FindString matches a prefix without regard to case and returns -1 when no item
            ' starts with the text.
            Dim index = cbo.FindString(typed)
            If index >= 0 Then
                cbo.SelectedIndex = index
                cbo.SelectionStart = typed.Length
                ' The completed part stays selected so the next keystroke replaces it: typing "Ac"
                ' against "Acme Supply" selects 9 characters starting at position 2.
                cbo.SelectionLength = cbo.Text.Length - typed.Length
            End If
        End Sub

        ''' <summary>
        ''' Selects the item the text names, exactly or by its start.
        ''' </summary>
        Public Sub AutoCompleteCombo_Leave(cbo As ComboBox)
            Dim index = cbo.FindStringExact(cbo.Text)
            ' An exact match comes first, then a prefix; empty text or no match leaves the
            ' selection unchanged.
            If index < 0 AndAlso cbo.Text <> String.Empty Then index = cbo.FindString(cbo.Text)
            If index >= 0 Then cbo.SelectedIndex = index
        End Sub
    End Class
End Namespace
