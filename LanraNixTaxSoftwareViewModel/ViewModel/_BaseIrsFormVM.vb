Imports System.Data.SqlClient

Namespace ViewModel

    ''' <summary>
    ''' Base of every form view model. The Retrieve calls fill the Shared DtFiler and DtTax tables
    ''' that the form screens read by column name. A form sets TaxTable to its IrsFormData table.
    ''' </summary>
    Public MustInherit Class _BaseIrsFormVM
        Inherits _BaseVM

        Public Shared Property DtFiler As DataTable
        Public Shared Property DtTax As DataTable

        Public Property CurrRecipientVm As RecipientVM
        Public Property RecipientId As Integer
        Public Property TransId As String = String.Empty
        Public Property Id As Integer
        Public Property AccountNumber As String
        Public Property IsVoid As Boolean
        Public Property IsCorrected As Boolean
        Public Property StrFolder As String = "Instructions"
        Public Property F1096Instruction As String = "i1096.pdf"

        Protected Overridable ReadOnly Property TaxTable As String
            Get
                Return String.Empty
            End Get
        End Property

        Public Sub New()
        End Sub

        Public Sub New(ByVal recipientVm As RecipientVM)
            CurrRecipientVm = recipientVm
        End Sub

        Public Overridable Sub RetrievePayerData(ByVal filerId As Integer)
            DtFiler = GetTable("SELECT be.*, f.Id AS filerId FROM Filer f JOIN BusinessEntity be ON be.Id = f.FilerEntityId WHERE f.Id = @FilerId",
                               "@FilerId", filerId)
        End Sub

        Public Overridable Sub RetrieveRecipientData(ByVal recipientId As Integer, ByVal filerId As Integer)
            DtTax = GetTable("SELECT be.*, r.Id AS RecipientId, r.FilerId FROM Recipient r JOIN BusinessEntity be ON be.Id = r.RecipientEntityId " &
                             "WHERE r.Id = @RecipientId AND r.FilerId = @FilerId", "@RecipientId", recipientId, "@FilerId", filerId)
        End Sub

        ''' <summary>
        ''' Fills DtTax with the form row (its Id first) and the recipient columns.
        ''' </summary>
        Public Overridable Sub RetrieveTaxData(ByVal recipientId As Integer, ByVal filerId As Integer, ByVal transId As String)
            DtTax = GetTable("SELECT t.*, be.*, r.FilerId FROM " & TaxTable & " t JOIN Recipient r ON r.Id = t.RecipientId " &
                             "JOIN BusinessEntity be ON be.Id = r.RecipientEntityId WHERE r.Id = @RecipientId AND r.FilerId = @FilerId AND t.ClientId = @ClientId",
                             "@RecipientId", recipientId, "@FilerId", filerId, "@ClientId", transId)
        End Sub

        Public MustOverride Function UpdateTaxData() As Dictionary(Of String, String)

        Public Overridable Sub Delete()
            DBUtils.ExecuteNonQuery(ConnectionString, CommandType.Text, "DELETE FROM " & TaxTable & " WHERE RecipientId = @RecipientId AND ClientId = @ClientId",
                                    {New SqlParameter("@RecipientId", RecipientId), New SqlParameter("@ClientId", TransId)})
        End Sub

        Public Function GetCountry(ByVal countryCode As String) As String
            Dim dt = GetTable("SELECT Name FROM lkupCountry WHERE Code = @Code", "@Code", countryCode)
            Return If(dt.Rows.Count = 0, String.Empty, dt.Rows(0)(0).ToString())
        End Function

        ''' <summary>
        ''' Saves the form's own columns with the shared ones into TaxTable; a new form (TransId
        ''' empty) gets its ClientId here. Empty result = saved.
        ''' </summary>
        Protected Function SaveTaxData(values As Dictionary(Of String, Object)) As Dictionary(Of String, String)
            values("RecipientId") = RecipientId
            values("AccountNumber") = AccountNumber
            values("IsCorrected") = IsCorrected
            values("IsVoid") = IsVoid
            If String.IsNullOrEmpty(TransId) Then
                values("ClientId") = Guid.NewGuid().ToString("N").Substring(0, 12).ToUpper()
                values("TaxYear") = SoftwareTaxYear
                values("IsFinished") = "True"
                Id = 0
            Else
                Id = CInt(GetTable("SELECT Id FROM " & TaxTable & " WHERE ClientId = @ClientId", "@ClientId", TransId).Rows(0)(0))
            End If
            Id = SaveRow(TaxTable, Id, values)
            If values.ContainsKey("ClientId") Then TransId = CStr(values("ClientId"))
            Return New Dictionary(Of String, String)
        End Function

        ''' <summary>
        ''' An amount, as typed ("1,234.50") or as a number, for its column; blank is no amount.
        ''' </summary>
        Protected Shared Function Amount(value As Object) As Object
            Dim text = If(value, "").ToString().Replace(",", "").Trim()
            If text = "" Then Return Nothing
            Return CDec(text)
        End Function

    End Class

End Namespace
