Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>Printing of 1099S forms (IrsFormData1099S).</summary>
    Public Class PrintTax1099S
        Inherits PrintTaxBase

        Public Sub New(mdiHostVm As MdiHostVM)
            ' IrsFormData1099S is handed to the base class as the table for every operation.
            MyBase.New(mdiHostVm, "IrsFormData1099S")
        End Sub

        Public Sub Prepare1099S(compId As String, recipId As String, transId As String)
            ' The three ids go to the base Prepare without change.
            Prepare(compId, recipId, transId)
        End Sub

        Public Sub Combined1099S(compId As String, recipId As String, transId As String)
            ' These are the same ids as Prepare1099S, routed to the base Combined.
            Combined(compId, recipId, transId)
        End Sub

        Public Sub Print1099SPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            ' flag defaults to False, and all arguments reach PrintPreprinted as given.
            PrintPreprinted(rpt, top, bottom, left, flag)
        End Sub

        Public Sub Print1099SLaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub SetPrinted1099S(recipId As String, transId As String)
            ' The mark set here is cleared by SetNotPrinted1099S for the same ids.
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted1099S(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
