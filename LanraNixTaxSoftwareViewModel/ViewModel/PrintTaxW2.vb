Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms

Namespace ViewModel

    ''' <summary>Printing of W2 forms (IrsFormDataW2).</summary>
    Public Class PrintTaxW2
        Inherits PrintTaxBase

        Public Sub New(mdiHostVm As MdiHostVM)
            ' Passes the IrsFormDataW2 table name to the base class, so listing, lookup, totals
            ' and printed flags all use it.
            MyBase.New(mdiHostVm, "IrsFormDataW2")
        End Sub

        ''' <summary>
        ''' With this false, the listing adds no IsCorrected condition, so the reprint argument has
        ''' no effect on which W-2s appear.
        ''' </summary>
        Protected Overrides ReadOnly Property HasCorrected As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overloads Sub PopulateRecipientsForPrinting(filerId As Integer, lstPayees As ListBox, lstPrinted As ListBox, formText As String, sortText As String,
                                                           searchText As String, filingMethod As Integer, topWindow As Boolean)
            ' Calls the base method with False for reprint. The value is unused here because
            ' HasCorrected is off.
            PopulateRecipientsForPrinting(filerId, lstPayees, lstPrinted, formText, sortText, searchText, False, filingMethod, topWindow)
        End Sub

        ''' <summary>
        ''' Adds the W-2 row with decrypted ids to the shared Prepared table, or a placeholder for
        ''' recipient "99999".
        ''' </summary>
        Public Sub PrepareW2(compId As String, recipId As String, transId As String)
            Prepare(compId, recipId, transId)
        End Sub

        ''' <summary>
        ''' Adds this W-2's Decimal amount columns to the shared totals, skipping names that start
        ''' with "Number".
        ''' </summary>
        Public Sub CombinedW2(compId As String, recipId As String, transId As String)
            Combined(compId, recipId, transId)
        End Sub

        ''' <summary>
        ''' Margins come from top and left, and bottom sets the GroupFooterSection1 height; then the
        ''' prepared rows print and Prepared is emptied.
        ''' </summary>
        Public Sub PrintW2Preprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            PrintPreprinted(rpt, top, bottom, left, flag)
        End Sub

        Public Sub PrintW2LaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub SetPrintedW2(recipId As String, transId As String)
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrintedW2(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
