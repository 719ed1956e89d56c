Imports System.Data.SqlClient

Namespace ViewModel

    ''' <summary>
    ''' Form W-3, the transmittal of a payer's W-2s: their totals for one filing method, with the
    ''' payer's own W-3 boxes (table IrsFormDataW3, one row per payer and filing method).
    ''' </summary>
    Public Class IrsFormW3VM
        Inherits _BaseIrsFormVM

        Private Const W2Filter As String = " FROM IrsFormDataW2 w JOIN Recipient r ON r.Id = w.RecipientId" &
            " WHERE r.FilerId = @FilerId AND w.IsVoid = 0 AND w.IsFinished = 'True' AND w.IsEFile <> @NotEfile"
        ''' <summary>
        ''' A literal SQL IN list. It is pasted into the query text, so it must keep its parentheses
        ''' and quotes.
        ''' </summary>
        Private Const DeferredCodes As String = "('D','E','F','G','H','S','Y','AA','BB','EE')"

        ''' <summary>
        ''' Set by either Retrieve method and read only by UpdateTaxData. A retrieval must come
        ''' first, or the W-3 is saved under filer 0 and filing "0".
        ''' </summary>
        Private _filerId As Integer
        ''' <summary>
        ''' The filing method. It is also stored as text in the W-3 row's FILING column.
        ''' </summary>
        Private _notEfile As Integer

        ''' <summary>
        ''' Derives from _BaseIrsFormVM, not _BaseIrsFormDataVM, so nothing is saved by
        ''' property-name matching. UpdateTaxData below lists every column itself.
        ''' </summary>
        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        Public Property ControlNo As String
        ''' <summary>
        ''' Saved as column IsSickPay.
        ''' </summary>
        Public Property IsThirdPartySickPay As Boolean
        Public Property KindOfPayer As String
        Public Property KindOfEmployer As String
        Public Property Establishment As String
        Public Property ThirdPartySickPay As String
        ''' <summary>
        ''' Saved as NULL or through CheckAmtField into AmtThirdPartyIncomeTax.
        ''' </summary>
        Public Property IncomeBySickPay As String
        Public Property OtherEIN As String
        ''' <summary>
        ''' ContactPerson through Email are written to the filer's BusinessEntity row, not to the
        ''' W-3 row.
        ''' </summary>
        Public Property ContactPerson As String
        Public Property PhoneNum As String
        Public Property FaxNum As String
        Public Property Email As String
        Public Property OfficeOnly As String
        ''' <summary>
        ''' UpdateTaxData does not write Wages through NonqualifiedPlans. RetrieveTaxData returns
        ''' their W-2 totals as SumWages through SumNonqualifiedPlans.
        ''' </summary>
        Public Property Wages As String
        Public Property FedIncomeTWH As String
        Public Property SSWages As String
        Public Property SSTWH As String
        Public Property MedicareWagesTips As String
        Public Property MedicareTWH As String
        Public Property SSTips As String
        Public Property AllocatedTips As String
        Public Property DependentCareBenefits As String
        Public Property NonqualifiedPlans As String
        Public Property StateCode As String
        Public Property StateWages As String
        Public Property StateIncome As String
        Public Property LocalWages As String
        Public Property LocalIncome As String
        ''' <summary>
        ''' Saved as TotalFormCount. Text that is not numeric, including blank, is saved as 0, and
        ''' "7" is saved as 7.
        ''' </summary>
        Public Property TotalW2 As String
        ''' <summary>
        ''' Replaced on each RetrieveTaxStates call; empty until then.
        ''' </summary>
        Public Property dtTaxStates As DataTable = New DataTable()

        Public ReadOnly Property Fw2Instruction As String
            Get
                Return "iw2w3.pdf"
            End Get
        End Property

        ''' <summary>
        ''' Fills DtTax with one row: the sums of the payer's W-2s for the filing method (of one
        ''' state and state ID when stateCode is given) and the saved W-3 boxes.
        ''' </summary>
        Public Overloads Sub RetrieveTaxData(ByVal filerId As Integer, ByVal notEfile As Integer, ByVal stateCode As String, ByVal stateId As String)
            ' Remembered so that UpdateTaxData saves the W-3 for this filer and filing method.
            _filerId = filerId
            _notEfile = notEfile
            Dim amounts As String = ""
            ' Each box adds ", SUM(w.AmtX) AS SumX", so the W-2 column is the box name with Amt in
            ' front, for example SumWages from w.AmtWages.
            For Each box As String In {"Wages", "FedIncomeTWH", "SSWages", "SSTWH", "MedicareWagesTips", "MedicareTWH", "SSTips", "AllocatedTips", "DependentCareBenefits", "NonqualifiedPlans"}
                amounts &= ", SUM(w.Amt" & box & ") AS Sum" & box
            Next
            Dim codeAmt As String = "", hasCode As String = ""
            For Each slot As String In {"A", "B", "C", "D"}
                ' For each slot A to D, adds AmtX, with NULL read as 0, when CodeX is in the list.
                ' For a W-2 with CodeA 'D', AmtA 500, CodeB 'DD' and AmtB 300, SumCodeAmt gains
                ' 500. A NULL code fails the IN test and adds 0.
                codeAmt &= " + CASE WHEN w.Code" & slot & " IN " & DeferredCodes & " THEN COALESCE(w.Amt" & slot & ", 0) ELSE 0 END"
                ' Counts the slots with a listed code. For the same example, HasCode gains 1.
                hasCode &= " + CASE WHEN w.Code" & slot & " IN " & DeferredCodes & " THEN 1 ELSE 0 END"
            Next
            ' The subquery s has no GROUP BY, so it always gives exactly one row: with no matching
            ' W-2s, W2Num is 0, the sums are NULL and HasCode is coalesced to 0. A blank
            ' @StateCode selects every W-2; otherwise a W-2 is kept when either slot has that code
            ' and ID. The LEFT JOIN keeps the totals when no W-3 row is saved yet, leaving the t
            ' columns NULL.
            Dim sql As String = "SELECT t.Id AS Id1, t.ControlNo, t.IsSickPay, t.ThirdPartySickPay, t.AmtThirdPartyIncomeTax, t.OtherEIN, t.OfficeOnly, t.Establishment, s.*" &
                " FROM (SELECT COUNT(*) AS W2Num" & amounts & ", SUM(0" & codeAmt & ") AS SumCodeAmt, COALESCE(SUM(0" & hasCode & "), 0) AS HasCode" & W2Filter &
                " AND (@StateCode = '' OR (w.StateCode1 = @StateCode AND w.StateId1 = @StateId) OR (w.StateCode2 = @StateCode AND w.StateId2 = @StateId))) s" &
                " LEFT JOIN IrsFormDataW3 t ON t.FilerId = @FilerId AND t.FILING = @Filing"
            ' Nothing for stateCode or stateId is sent as "", which selects all states. @Filing is
            ' sent as text, to match the FILING value UpdateTaxData saves.
            DtTax = GetTable(sql, "@FilerId", filerId, "@NotEfile", notEfile, "@StateCode", If(stateCode, ""), "@StateId", If(stateId, ""), "@Filing", CStr(notEfile))
        End Sub

        ''' <summary>
        ''' Fills dtTaxStates: a first row (Id 0) for all states, then one row per state and state
        ''' ID found on the W-2s, with its totals.
        ''' </summary>
        Public Sub RetrieveTaxStates(ByVal filerId As Integer, ByVal notEfile As Integer)
            _filerId = filerId
            _notEfile = notEfile
            Dim slots As New List(Of String)
            ' One SELECT per slot, 1 and 2. Each renames that slot's state columns to shared names
            ' so the two can be stacked.
            For Each n As String In {"1", "2"}
                slots.Add("SELECT w.StateCode" & n & " AS StateCode, w.StateId" & n & " AS StateId, w.AmtStateWages" & n & " AS SW, w.AmtStateIncome" & n &
                          " AS SI, w.AmtLocalWages" & n & " AS LW, w.AmtLocalIncome" & n & " AS LI" & W2Filter)
            Next
            ' UNION ALL keeps duplicates, so a W-2 naming the same state and ID in both slots adds
            ' to that group twice. Blank codes are dropped, and so are NULL codes, since NULL <>
            ' '' is not true. The same state under two IDs gives two rows. Id is 0 here and
            ' numbered below.
            Dim sql As String = "SELECT 0 AS Id, StateCode, StateId, SUM(SI) AS StateIncomeTotal, SUM(SW) AS StateWagesTotal, SUM(LW) AS LocalWagesTotal," &
                " SUM(LI) AS LocalincomeTotal FROM (" & String.Join(" UNION ALL ", slots) & ") s WHERE StateCode <> '' GROUP BY StateCode, StateId ORDER BY StateCode"
            dtTaxStates = GetTable(sql, "@FilerId", filerId, "@NotEfile", notEfile)
            ' Id is a constant in the query. It is made writable so the loop can number the rows.
            dtTaxStates.Columns("Id").ReadOnly = False
            For i As Integer = 0 To dtTaxStates.Rows.Count - 1
                ' Numbers the rows in StateCode order, so CA and NY become 1 and 2.
                dtTaxStates.Rows(i)("Id") = i + 1
            Next
            ' The all-states row has Id 0 and a blank code and ID, with NULL totals. Passing its
            ' blank StateCode to RetrieveTaxData selects every W-2.
            Dim all As DataRow = dtTaxStates.NewRow()
            all("Id") = 0
            all("StateCode") = ""
            all("StateId") = ""
            dtTaxStates.Rows.InsertAt(all, 0)
        End Sub

        ''' <summary>
        ''' Saves the W-3 boxes of the payer and filing method last retrieved, and the contact and
        ''' kind of payer and employer on the payer itself, where the screen reads them back.
        ''' </summary>
        Public Overrides Function UpdateTaxData() As Dictionary(Of String, String)
            ' When CheckAmtField returns Nothing, the box is stored as NULL; otherwise its result
            ' is stored. CObj gives both branches of If the type Object.
            Dim amount = Function(text As String) If(CObj(ValidationList.CheckAmtField(text)), DBNull.Value)
            ' FilerId and FILING come from the last retrieval, with FILING as text.
            Dim values As New Dictionary(Of String, Object) From {
                {"ControlNo", ControlNo}, {"Establishment", Establishment}, {"IsSickPay", IsThirdPartySickPay}, {"ThirdPartySickPay", ThirdPartySickPay},
                {"AmtThirdPartyIncomeTax", amount(IncomeBySickPay)}, {"OtherEIN", OtherEIN}, {"OfficeOnly", OfficeOnly}, {"StateCode", StateCode},
                {"StateWages", amount(StateWages)}, {"StateIncome", amount(StateIncome)}, {"LocalWages", amount(LocalWages)}, {"LocalIncome", amount(LocalIncome)},
                {"TotalFormCount", If(IsNumeric(TotalW2), CInt(TotalW2), 0)}, {"FilerId", _filerId}, {"FILING", CStr(_notEfile)}}
            Try
                ' SaveRow returns the row's Id, which is kept so a later save goes to the same
                ' row.
                Id = SaveRow("IrsFormDataW3", Id, values)
                ' Each text that is Nothing is sent as an empty string.
                Dim contact = {New SqlParameter("@ContactPerson", If(ContactPerson, "")), New SqlParameter("@PhoneNum", If(PhoneNum, "")),
                               New SqlParameter("@FaxNum", If(FaxNum, "")), New SqlParameter("@Email", If(Email, "")), New SqlParameter("@FilerId", _filerId),
                               New SqlParameter("@KindOfPayer", If(KindOfPayer, "")), New SqlParameter("@KindOfEmployer", If(KindOfEmployer, ""))}
                ' Updates the BusinessEntity the filer points to. It runs only after SaveRow
                ' succeeds, so if it fails the W-3 row stays saved but an error is still returned.
                DBUtils.ExecuteNonQuery(ConnectionString, CommandType.Text, "UPDATE BusinessEntity b JOIN Filer f ON f.FilerEntityId = b.Id SET b.CompContactName = @ContactPerson," &
                                        " b.Phone = @PhoneNum, b.Fax = @FaxNum, b.CompContactEmail = @Email, b.CompKindOfPayer = @KindOfPayer, b.CompKindOfEmployer = @KindOfEmployer" &
                                        " WHERE f.Id = @FilerId", contact)
            Catch ex As Exception
                ' The error is returned under the key "Database" with the exception's message.
                Return New Dictionary(Of String, String) From {{"Database", ex.Message}}
            End Try
            ' An empty dictionary means both writes succeeded.
            Return New Dictionary(Of String, String)
        End Function

    End Class

End Namespace
