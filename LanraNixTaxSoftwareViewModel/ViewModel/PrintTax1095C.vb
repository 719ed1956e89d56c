Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms

Namespace ViewModel

    ''' <summary>Printing of 1095-C forms; the continuation lists hold the forms with covered individuals past the first page.</summary>
    Public Class PrintTax1095C
        Inherits PrintTaxBase

        Public Sub New(mdiHostVm As MdiHostVM)
            ' IrsFormData1095C is the table that each inherited operation of this class reads and
            ' updates.
            MyBase.New(mdiHostVm, "IrsFormData1095C")
        End Sub

        Protected Overrides ReadOnly Property ListFilter As String
            Get
                ' While FilterValue is set, a form whose L23_FirstName is NULL or empty drops out,
                ' because COALESCE maps NULL to ''.
                Return If(FilterValue Is Nothing, "", " AND COALESCE(f.L23_FirstName, '') <> ''")
            End Get
        End Property

        Public Sub PopulateRecipientsForContinuation(filerId As Integer, lstPayees As ListBox, lstPrinted As ListBox, formText As String, sortText As String,
                                                     searchText As String, reprint As Boolean, filingMethod As Integer, topWindow As Boolean)
            ' The filter is on for any value other than Nothing; True is just a marker.
            FilterValue = True
            PopulateRecipientsForPrinting(filerId, lstPayees, lstPrinted, formText, sortText, searchText, reprint, filingMethod, topWindow)
            ' Without this reset, every later list fill through this instance would stay filtered
            ' to continuation forms.
            FilterValue = Nothing
        End Sub

        Public Sub Prepare1095C(compId As String, recipId As String, transId As String)
            Prepare(compId, recipId, transId)
        End Sub

        Public Sub Print1095CPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String)
            ' Top, bottom and left are forwarded as strings, unparsed.
            PrintPreprinted(rpt, top, bottom, left)
        End Sub

        Public Sub Print1095CLaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub SetPrinted1095C(recipId As String, transId As String)
            ' SetNotPrinted1095C below reverses this mark for the same id pair.
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted1095C(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
