Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms

Namespace ViewModel

    ''' <summary>Printing of W-2C forms (IrsFormDataW2c), listed by the year corrected.</summary>
    Public Class PrintTaxW2C
        Inherits PrintTaxBase

        ''' <summary>
        ''' Shared by all instances. RetrieveTaxYear replaces it completely, and it starts empty.
        ''' </summary>
        Public Shared DtTaxYear As New DataTable()

        Public Sub New(mdiHostVm As MdiHostVM)
            ' Passes the IrsFormDataW2c table name to the base class, so listing, lookup and
            ' printed flags use it.
            MyBase.New(mdiHostVm, "IrsFormDataW2c")
        End Sub

        ''' <summary>
        ''' No IsCorrected condition applies, so W-2C forms are listed whatever the reprint value.
        ''' </summary>
        Protected Overrides ReadOnly Property HasCorrected As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides ReadOnly Property ListFilter As String
            Get
                ' A numeric year text adds the YearCorrected condition with the year as @x. An
                ' empty or non-numeric text lists forms of every year.
                Return If(IsNumeric(FilterValue), " AND f.YearCorrected = @x", "")
            End Get
        End Property

        Public Overloads Sub PopulateRecipientsForPrinting(filerId As Integer, lstPayees As ListBox, lstPrinted As ListBox, formText As String, sortText As String,
                                                           searchText As String, year As String, filingMethod As Integer, topWindow As Boolean)
            ' FilterValue must be set before the base call because ListFilter reads it there. It
            ' stays set on this instance for later listings.
            FilterValue = year
            ' Passes False for reprint, which has no effect because HasCorrected is off.
            PopulateRecipientsForPrinting(filerId, lstPayees, lstPrinted, formText, sortText, searchText, False, filingMethod, topWindow)
        End Sub

        ''' <summary>The years the payer's W-2Cs correct, as DtTaxYear {Id, YearCorrected}.</summary>
        Public Sub RetrieveTaxYear(compId As String, method As Integer)
            ' The year appears twice, as Id and as YearCorrected, so one column can serve as a
            ' list value and the other as display text. CInt throws on a non-numeric compId.
            DtTaxYear = _BaseVM.GetTable("SELECT DISTINCT f.YearCorrected AS Id, f.YearCorrected FROM IrsFormDataW2c f JOIN Recipient r ON r.Id = f.RecipientId " &
                              "WHERE r.FilerId = @c ORDER BY f.YearCorrected", "@c", CInt(compId))
        End Sub

        ''' <summary>
        ''' Adds the W-2C row with decrypted ids to the shared Prepared table, or a VOID or TOTALS
        ''' placeholder for recipient "99999".
        ''' </summary>
        Public Sub PrepareW2C(compId As String, recipId As String, transId As String)
            Prepare(compId, recipId, transId)
        End Sub

        Public Sub PrintW2cPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String)
            ' The optional flag keeps its default of False. The offsets are applied, then the
            ' prepared rows print and Prepared is emptied.
            PrintPreprinted(rpt, top, bottom, left)
        End Sub

        ''' <summary>
        ''' Sets IsPrinted on the W-2C found by recipient and number, so it appears in the printed
        ''' list on the next populate.
        ''' </summary>
        Public Sub SetPrintedW2C(recipId As String, transId As String)
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrintedW2C(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
