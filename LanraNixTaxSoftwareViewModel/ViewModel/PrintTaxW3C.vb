Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>The W-3C transmittal of one corrected year and state: the payer's W-3C with the sums of its W-2Cs.</summary>
    Public Class PrintTaxW3C
        Inherits PrintTaxW2C

        ''' <summary>
        ''' These tables are Shared, so each Retrieve call replaces the data for all instances.
        ''' </summary>
        Public Shared DtTaxStates As New DataTable()
        Public Shared DtYear As New DataTable()

        ''' <summary>
        ''' Only forwards the host, so all W-2C setup comes from PrintTaxW2C.
        ''' </summary>
        Public Sub New(mdiHostVm As MdiHostVM)
            MyBase.New(mdiHostVm)
        End Sub

        ''' <summary>DtYear {Id, YearCorrected}: the years of the payer's W-3Cs.</summary>
        Public Sub RetrieveYearData(compId As String, method As Integer)
            ' Returns one row per distinct YearCorrected in ascending order, with MIN(Id) giving
            ' each year a key. For example, two W-3Cs for one year and one for the next yield two
            ' rows.
            DtYear = _BaseVM.GetTable("SELECT MIN(Id) AS Id, YearCorrected FROM IrsFormDataW3c WHERE FilerId = @c GROUP BY YearCorrected ORDER BY YearCorrected", "@c", CInt(compId))
        End Sub

        ''' <summary>DtTaxStates: the corrected and reported states of the year's W-2Cs.</summary>
        Public Sub RetrieveTaxStates(compId As String, method As Integer, year As String)
            ' Val turns the year text into a number, and text that is not numeric gives 0.
            ' Grouping by all four state columns means W-2Cs with the same corrected state but a
            ' different reported state form separate rows.
            DtTaxStates = _BaseVM.GetTable("SELECT MIN(f.Id) AS Id, f.StateCode1Correct AS StateCodeCorrect, f.StateId1Correct AS StateIdCorrect, f.StateCode1Reported AS StateCodeReported, " &
                                "f.StateId1Reported AS StateIdReported FROM IrsFormDataW2c f JOIN Recipient r ON r.Id = f.RecipientId WHERE r.FilerId = @c AND f.YearCorrected = @y " &
                                "GROUP BY f.StateCode1Correct, f.StateId1Correct, f.StateCode1Reported, f.StateId1Reported", "@c", CInt(compId), "@y", Val(year))
        End Sub

        Public Sub PrepareW3CByFilerByState(compId As String, codeCorrect As String, idCorrect As String, codeReported As String, idReported As String, year As String)
            ' This is Nothing when the payer has no W-3C for that year, and it is passed on as is.
            Dim w3c = _BaseVM.GetTable("SELECT * FROM IrsFormDataW3c WHERE FilerId = @c AND YearCorrected = @y", "@c", CInt(compId), "@y", Val(year)).AsEnumerable().FirstOrDefault()
            ' Only the corrected state code filters the W-2Cs. COALESCE makes NULL and "" equal,
            ' so an empty codeCorrect matches forms with no corrected state. The ids and the
            ' reported code are only echoed back as columns.
            Dim sums = _BaseVM.GetTable("SELECT COUNT(*) AS W2cNum, SUM(f.WagesReported) AS SumWagesReported, SUM(f.WagesCorrect) AS SumWagesCorrect, " &
                             "SUM(f.FederalTaxReported) AS SumFederalTaxReported, SUM(f.FederalTaxCorrect) AS SumFederalTaxCorrect, @sc AS StateCodeCorrect, @si AS StateIdCorrect, " &
                             "@rc AS StateCodeReported, @ri AS StateIdReported FROM IrsFormDataW2c f JOIN Recipient r ON r.Id = f.RecipientId " &
                             "WHERE r.FilerId = @c AND f.YearCorrected = @y AND COALESCE(f.StateCode1Correct, '') = COALESCE(@sc, '')",
                             "@c", CInt(compId), "@y", Val(year), "@sc", codeCorrect, "@si", idCorrect, "@rc", codeReported, "@ri", idReported)
            ' Rows(0) always exists, because the sums query is an aggregate with no GROUP BY.
            PrepareTransmittal(compId, w3c, sums.Rows(0))
        End Sub

        Public Sub PrintW3CPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String)
            PrintPreprinted(rpt, top, bottom, left)
        End Sub

    End Class

End Namespace
