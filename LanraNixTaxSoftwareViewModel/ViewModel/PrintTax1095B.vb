Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms

Namespace ViewModel

    ''' <summary>Printing of 1095-B forms; the continuation lists hold the forms with covered individuals past the first page.</summary>
    Public Class PrintTax1095B
        Inherits PrintTaxBase

        Public Sub New(mdiHostVm As MdiHostVM)
            ' The base class works on the 1095-B form table named here for every inherited
            ' operation.
            MyBase.New(mdiHostVm, "IrsFormData1095B")
        End Sub

        Protected Overrides ReadOnly Property ListFilter As String
            Get
                ' COALESCE turns NULL into '', so while FilterValue is set, a form whose
                ' L23_FirstName is NULL or empty is left out of the list.
                Return If(FilterValue Is Nothing, "", " AND COALESCE(f.L23_FirstName, '') <> ''")
            End Get
        End Property

        Public Sub PopulateRecipientsForContinuation(filerId As Integer, lstPayees As ListBox, lstPrinted As ListBox, formText As String, sortText As String,
                                                     searchText As String, reprint As Boolean, filingMethod As Integer, topWindow As Boolean)
            ' Any non-Nothing value turns the filter on, because ListFilter checks only for
            ' Nothing.
            FilterValue = True
            PopulateRecipientsForPrinting(filerId, lstPayees, lstPrinted, formText, sortText, searchText, reprint, filingMethod, topWindow)
            ' Resetting the filter after the call gives later ordinary list fills an empty
            ' ListFilter, so they show every form again.
            FilterValue = Nothing
        End Sub

        Public Sub Prepare1095B(compId As String, recipId As String, transId As String)
            Prepare(compId, recipId, transId)
        End Sub

        Public Sub Print1095BPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String)
            ' The three position strings pass to the base unchanged.
            PrintPreprinted(rpt, top, bottom, left)
        End Sub

        Public Sub Print1095BLaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub SetPrinted1095B(recipId As String, transId As String)
            ' SetNotPrinted1095B is the inverse call for the same recipient and transaction ids.
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted1095B(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
