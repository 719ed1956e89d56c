' Pending: owned by core (written out by payers; join with core's surface)
Namespace ViewModel
    ''' <summary>
    ''' What every form view model shares: the payer and recipient rows the screens read (DtFiler,
    ''' DtTax) and reading, saving and deleting one form row of TableName, found by its ClientId.
    ''' </summary>
    Public Class _BaseIrsFormVM
        Private Const EntityColumns As String = "b.TaxId, b.IsTaxIdSSN, b.EntityName1, b.EntityName2, b.PersNameFirst, b.PersNameMiddle, b.PersNameLast, b.PersNameSuffix, " &
            "b.AddressStreetLine1, b.AddressStreetLine2, b.AddressCity, b.AddressStateOrProvince, b.AddressPostalCode, b.AddressCountryCode, b.Phone, b.EMail, b.ControlId"

        Public Shared Property DtFiler As DataTable = New DataTable()
        Public Shared Property DtTax As DataTable = New DataTable()

        Protected ReadOnly TableName As String
        Public Property CurrRecipientVm As RecipientVM
        Public Property RecipientId As Integer
        ''' <summary>
        ''' ClientId of the form shown; empty for a form not saved yet.
        ''' </summary>
        Public Property TransId As String
        Public Property AccountNumber As String
        Public Property IsCorrected As Boolean
        Public Property IsVoid As Boolean

        Public ReadOnly Property StrFolder As String
            Get
                Return "Instructions"
            End Get
        End Property

        Public Sub New(currentRecipientVm As RecipientVM, tableName As String)
            CurrRecipientVm = currentRecipientVm
            Me.TableName = tableName
        End Sub

        Public Sub RetrievePayerData(filerId As Integer)
            DtFiler = Query("SELECT b.*, f.Id AS filerId FROM Filer f JOIN BusinessEntity b ON b.Id = f.FilerEntityId WHERE f.Id = @FilerId", Param("@FilerId", filerId))
        End Sub

        Public Sub RetrieveRecipientData(recipientId As Integer, filerId As Integer)
            DtTax = Query("SELECT r.Id, r.Id AS RecipientId, r.FilerId, " & EntityColumns & " FROM Recipient r JOIN BusinessEntity b ON b.Id = r.RecipientEntityId " &
                          "WHERE r.Id = @RecipientId AND r.FilerId = @FilerId", Param("@RecipientId", recipientId), Param("@FilerId", filerId))
        End Sub

        Public Sub RetrieveTaxData(recipientId As Integer, filerId As Integer, transId As String)
            DtTax = Query("SELECT r.Id, t.*, r.FilerId, " & EntityColumns & " FROM " & TableName & " t JOIN Recipient r ON r.Id = t.RecipientId " &
                          "JOIN BusinessEntity b ON b.Id = r.RecipientEntityId WHERE t.RecipientId = @RecipientId AND r.FilerId = @FilerId AND t.ClientId = @ClientId",
                          Param("@RecipientId", recipientId), Param("@FilerId", filerId), Param("@ClientId", transId))
        End Sub

        Public Function GetCountry(code As String) As String
            Dim dt = Query("SELECT Name FROM lkupCountry WHERE Code = @Code", Param("@Code", code))
            Return If(dt.Rows.Count > 0, dt.Rows(0)("Name").ToString(), code)
        End Function

        Public Sub Delete()
            Exec("DELETE FROM " & TableName & " WHERE ClientId = @ClientId", Param("@ClientId", TransId))
        End Sub

        ''' <summary>
        ''' Saves the form's own columns with the shared ones; a new form gets its ClientId here.
        ''' </summary>
        Protected Function SaveTaxData(values As Dictionary(Of String, Object)) As Dictionary(Of String, String)
            values("RecipientId") = RecipientId
            values("AccountNumber") = AccountNumber
            values("IsCorrected") = IsCorrected
            values("IsVoid") = IsVoid
            Dim id = 0
            If String.IsNullOrEmpty(TransId) Then
                TransId = Guid.NewGuid().ToString("N").Substring(0, 12).ToUpper()
                values("ClientId") = TransId
                values("TaxYear") = _BaseVM.SoftwareTaxYear
                values("IsPrinted") = False
                values("IsEFile") = False
                values("IsFinished") = "True"
            Else
                id = CInt(Query("SELECT Id FROM " & TableName & " WHERE ClientId = @ClientId", Param("@ClientId", TransId)).Rows(0)(0))
            End If
            SaveRow(TableName, id, values)
            Return New Dictionary(Of String, String)
        End Function

        ''' <summary>
        ''' An amount as typed ("1,234.50") as a number; blank is no amount.
        ''' </summary>
        Protected Shared Function Amount(text As String) As Object
            text = If(text, "").Replace(",", "").Trim()
            If text = "" Then Return Nothing
            Return CDec(text)
        End Function
    End Class
End Namespace
