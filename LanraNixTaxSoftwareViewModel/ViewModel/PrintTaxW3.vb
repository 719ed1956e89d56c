Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms

Namespace ViewModel

    ''' <summary>The W-3 transmittal: the sums of the payer's finished W-2s, for the payer or one state.</summary>
    Public Class PrintTaxW3
        Inherits PrintTaxBase

        ''' <summary>
        ''' Both tables are Shared, so every PrintTaxW3 instance reads and overwrites the same data.
        ''' The most recent Retrieve call determines what callers see.
        ''' </summary>
        Public Shared DtTax As New DataTable()
        Public Shared DtTaxStates As New DataTable()

        ''' <summary>
        ''' Sums returns a single row for the payer's finished W-2s, because an aggregate without
        ''' GROUP BY always yields one row. If no W-2 matches, W2Num is 0 and the sums are NULL.
        ''' Callers append further AND conditions, so the text must keep ending inside the WHERE
        ''' clause.
        ''' </summary>
        Private Const Sums As String = "SELECT COUNT(*) AS W2Num, SUM(f.AmtWages) AS SumWages, SUM(f.AmtFedIncomeTWH) AS SumFedIncomeTWH, " &
            "SUM(f.AmtSSWages) AS SumSSWages, SUM(f.AmtSSTWH) AS SumSSTWH, SUM(f.AmtMedicareWagesTips) AS SumMedicareWagesTips, SUM(f.AmtMedicareTWH) AS SumMedicareTWH, " &
            "SUM(f.AmtSSTips) AS SumSSTips, SUM(f.AmtAllocatedTips) AS SumAllocatedTips, SUM(f.AmtDependentCareBenefits) AS SumDependentCareBenefits, " &
            "SUM(f.AmtNonqualifiedPlans) AS SumNonqualifiedPlans, SUM(f.AmtStateWages1) AS SumStateWages, SUM(f.AmtStateIncome1) AS SumStateIncome " &
            "FROM IrsFormDataW2 f JOIN Recipient r ON r.Id = f.RecipientId WHERE r.FilerId = @c AND f.IsFinished = 'True'"

        ''' <summary>
        ''' The base class gets the W-2 table, "IrsFormDataW2", because a W-3 is built from W-2
        ''' rows.
        ''' </summary>
        Public Sub New(mdiHostVm As MdiHostVM)
            MyBase.New(mdiHostVm, "IrsFormDataW2")
        End Sub

        ''' <summary>
        ''' The W-3 has no corrected variant, so the base class is always told there is none.
        ''' </summary>
        Protected Overrides ReadOnly Property HasCorrected As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' A FilterValue of exactly two characters is taken as a state code and narrows the list by
        ''' f.StateCode1. For example, "CA" adds the state condition, while "" or any other length
        ''' adds nothing.
        ''' </summary>
        Protected Overrides ReadOnly Property ListFilter As String
            Get
                Return If(Len(CStr(FilterValue)) = 2, " AND f.StateCode1 = @x", "")
            End Get
        End Property

        ''' <summary>
        ''' FilterValue is set before the inner call so that ListFilter sees the state during that
        ''' call. A Nothing state becomes "", which means no state filter. The base overload
        ''' receives False in place of the state.
        ''' </summary>
        Public Overloads Sub PopulateRecipientsForPrinting(filerId As Integer, lstPayees As ListBox, lstPrinted As ListBox, formText As String, sortText As String,
                                                           searchText As String, state As String, filingMethod As Integer, topWindow As Boolean)
            FilterValue = If(state, "")
            PopulateRecipientsForPrinting(filerId, lstPayees, lstPrinted, formText, sortText, searchText, False, filingMethod, topWindow)
        End Sub

        ''' <summary>
        ''' MethodFilter(method) is appended after Sums, so the totals cover only W-2s of that
        ''' filing method.
        ''' </summary>
        Public Sub RetrieveTaxData(compId As String, method As Integer)
            DtTax = _BaseVM.GetTable(Sums & MethodFilter(method), "@c", CInt(compId))
        End Sub

        ''' <summary>
        ''' These are the same totals as RetrieveTaxData, narrowed to the W-2s whose StateCode1
        ''' equals state.
        ''' </summary>
        Public Sub RetrieveTaxDataByState(compId As String, state As String, stateId As String, method As Integer)
            DtTax = _BaseVM.GetTable(Sums & " AND f.StateCode1 = @s" & MethodFilter(method), "@c", CInt(compId), "@s", state)
        End Sub

        ''' <summary>DtTaxStates {Id, StateId, StateCode}: "X" for the whole payer, then the states of its W-2s.</summary>
        Public Sub RetrieveTaxStates(compId As String, method As Integer)
            ' The constant first row, with Id 0, is always present because of UNION ALL, even if
            ' no W-2 has a state. After it comes one row per distinct non-empty StateCode1. When
            ' one state's W-2s carry different StateId1 values, MIN keeps only the smallest one.
            DtTaxStates = _BaseVM.GetTable("SELECT 0 AS Id, '' AS StateId, 'X' AS StateCode UNION ALL SELECT MIN(f.Id), MIN(f.StateId1), f.StateCode1 " &
                                "FROM IrsFormDataW2 f JOIN Recipient r ON r.Id = f.RecipientId WHERE r.FilerId = @c AND COALESCE(f.StateCode1, '') <> ''" &
                                MethodFilter(method) & " GROUP BY f.StateCode1", "@c", CInt(compId))
        End Sub

        ''' <summary>
        ''' These totals cover every finished W-2 of the payer, with no filing-method filter.
        ''' </summary>
        Public Sub PrepareW3ByFiler(compId As String)
            PrepareTransmittal(compId, _BaseVM.GetTable(Sums, "@c", CInt(compId)).Rows(0), W3Row(compId))
        End Sub

        Public Sub PrepareW3ByFilerByState(compId As String, state As String, stateId As String)
            Dim byState = _BaseVM.GetTable(Sums & " AND f.StateCode1 = @s", "@c", CInt(compId), "@s", state)
            ' StateCode and StateId are added to the one-row sums table so that the transmittal
            ' row carries the chosen state beside its totals.
            byState.Columns.Add("StateCode")
            byState.Columns.Add("StateId")
            byState.Rows(0)("StateCode") = state
            byState.Rows(0)("StateId") = stateId
            PrepareTransmittal(compId, W3Row(compId), byState.Rows(0))
        End Sub

        ''' <summary>
        ''' Returns the payer's first IrsFormDataW3 row, or Nothing when the payer has none.
        ''' </summary>
        Private Shared Function W3Row(compId As String) As DataRow
            Return _BaseVM.GetTable("SELECT * FROM IrsFormDataW3 WHERE FilerId = @c", "@c", CInt(compId)).AsEnumerable().FirstOrDefault()
        End Function

        ''' <summary>
        ''' This and the next two members hand the W-2 table held in _table to the inherited
        ''' finished-status helpers.
        ''' </summary>
        Public Sub RevertW2ToUnFinished()
            RevertToUnfinished(_table)
        End Sub

        Public Sub ConvertListOfFinishedW2(recipId As String, transId As String)
            ConvertToFinished(_table, recipId, transId)
        End Sub

        Public Sub ConvertAllW2ToFinished()
            RestoreFinished(_table)
        End Sub

        Public Sub PrintW3Preprinted(rpt As ReportDocument, top As String, bottom As String, left As String)
            PrintPreprinted(rpt, top, bottom, left)
        End Sub

    End Class

End Namespace
