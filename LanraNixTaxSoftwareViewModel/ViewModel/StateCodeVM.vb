Namespace ViewModel
    ''' <summary>
    ''' The state ids of one payer (table StateCode), one per state code.
    ''' </summary>
    Public Class StateCodeVM
        Inherits _BaseVM
        ''' <summary>
        ''' Form tables with two state slots: table, state code column, state id column (slot
        ''' number appended).
        ''' </summary>
        Private Shared ReadOnly StateColumns As String(,) = {
            {"IrsFormData1099Misc", "StateCode0", "PayerStateCode0"}, {"IrsFormDataW2", "StateCode", "StateId"},
            {"IrsFormData1099b", "State", "StateIDNo"}, {"IrsFormData1099Div", "State", "StateIDNo"},
            {"IrsFormData1099G", "State", "StateIDNo"}, {"IrsFormData1099Int", "State", "StateIDNo"},
            {"IrsFormData1099Oid", "State", "StateIDNo"}, {"IrsFormData1099R", "State", "StateIDNo"}}

        ''' <summary>
        ''' Id of the StateCode row that Delete removes; the other methods match rows by payer and
        ''' code instead.
        ''' </summary>
        Public Property SId As Integer
        ''' <summary>
        ''' Payer id written to and matched against the FilerId column; it scopes every query here
        ''' except Delete and GetStateByStateCode.
        ''' </summary>
        Public Property Filerld As Integer
        Public Property StateCode As String
        Public Property StateID As String

        ''' <summary>
        ''' Columns: Id, StateCode, StateID, FilerId.
        ''' </summary>
        Public Function GetStateCode() As DataTable
            ' Reads only the rows of the payer in Filerld, sorted by state code; an unknown payer
            ' yields an empty table.
            Return GetTable("SELECT Id, StateCode, StateID, FilerId FROM StateCode WHERE FilerId = @FilerId ORDER BY StateCode", "@FilerId", Filerld)
        End Function

        ''' <summary>
        ''' Works from its arguments, not from the properties, so it can look up a payer other than
        ''' Filerld.
        ''' </summary>
        Public Function GetStateByStateCode(stateCode As String, filerId As Integer) As DataTable
            ' A null code is sent as an empty string and surrounding spaces are trimmed, so " NY "
            ' matches the row for NY.
            Return GetTable("SELECT Id, StateCode, StateID, FilerId FROM StateCode WHERE FilerId = @FilerId AND StateCode = @StateCode",
                         "@FilerId", filerId, "@StateCode", If(stateCode, "").Trim())
        End Function

        Public Sub SaveStateCode()
            ' Inserts a new row without checking for an existing one with the same payer and code;
            ' UpdateStateCode changes an existing row instead.
            Exec("INSERT INTO StateCode (FilerId, StateCode, StateID) VALUES (@FilerId, @StateCode, @StateID)",
                 "@FilerId", Filerld, "@StateCode", StateCode, "@StateID", StateID)
        End Sub

        Public Sub UpdateStateCode()
            ' Changes only StateID, matched by payer and code; when no row matches, nothing is
            ' written and no error is raised.
            Exec("UPDATE StateCode SET StateID = @StateID WHERE FilerId = @FilerId AND StateCode = @StateCode",
                 "@FilerId", Filerld, "@StateCode", StateCode, "@StateID", StateID)
        End Sub

        Public Sub Delete()
            ' Matches on SId alone, with no FilerId condition.
            Exec("DELETE FROM StateCode WHERE Id = @Id", "@Id", SId)
        End Sub

        ''' <summary>
        ''' Writes StateID into this payer's forms that name StateCode.
        ''' </summary>
        Public Sub UpdateStateIdTaxForms()
            ' Issues two UPDATEs per StateColumns row, 16 in all; forms reach the payer through
            ' Recipient.FilerId.
            For i = 0 To StateColumns.GetUpperBound(0)
                ' The slot is appended to both column names: row 0, slot 1 gives "SET
                ' t.PayerStateCode01 = @StateID ... t.StateCode01 = @StateCode", and the W-2 row,
                ' slot 2, gives StateId2 and StateCode2.
                For slot = 1 To 2
                    Exec(String.Format("UPDATE {0} t JOIN Recipient r ON r.Id = t.RecipientId SET t.{2}{3} = @StateID WHERE r.FilerId = @FilerId AND t.{1}{3} = @StateCode",
                                       StateColumns(i, 0), StateColumns(i, 1), StateColumns(i, 2), slot),
                         "@FilerId", Filerld, "@StateCode", StateCode, "@StateID", StateID)
                Next
            Next
        End Sub
    End Class
End Namespace
