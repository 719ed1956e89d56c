Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>Printing of 1099R forms (IrsFormData1099R).</summary>
    Public Class PrintTax1099R
        Inherits PrintTaxBase

        Public Sub New(mdiHostVm As MdiHostVM)
            ' The base class works on IrsFormData1099R for all the inherited calls below.
            MyBase.New(mdiHostVm, "IrsFormData1099R")
        End Sub

        Public Sub Prepare1099R(compId As String, recipId As String, transId As String)
            ' The payer, recipient and transaction ids are forwarded unchanged to Prepare.
            Prepare(compId, recipId, transId)
        End Sub

        Public Sub Combined1099R(compId As String, recipId As String, transId As String)
            ' The arguments match Prepare1099R, but they go to the base Combined.
            Combined(compId, recipId, transId)
        End Sub

        Public Sub Print1099RPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            ' Leaving out flag passes False; the position strings are not parsed here.
            PrintPreprinted(rpt, top, bottom, left, flag)
        End Sub

        Public Sub Print1099RLaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub SetPrinted99R(recipId As String, transId As String)
            ' SetNotPrinted99R is the inverse call for the same pair of ids.
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted99R(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
