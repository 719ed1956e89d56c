Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>Printing of 1098e forms (IrsFormData1098E).</summary>
    Public Class PrintTax1098e
        Inherits PrintTaxBase

        Public Sub New(mdiHostVm As MdiHostVM)
            ' The base class receives IrsFormData1098E as the table for all its operations on this
            ' form.
            MyBase.New(mdiHostVm, "IrsFormData1098E")
        End Sub

        Public Sub Prepare1098E(compId As String, recipId As String, transId As String)
            ' The payer, recipient and transaction ids go to the base Prepare as given.
            Prepare(compId, recipId, transId)
        End Sub

        Public Sub Combined1098E(compId As String, recipId As String, transId As String)
            ' This takes the same arguments as Prepare1098E but calls the base Combined.
            Combined(compId, recipId, transId)
        End Sub

        Public Sub Print1098EPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            ' flag defaults to False, and every argument is forwarded to PrintPreprinted without
            ' change.
            PrintPreprinted(rpt, top, bottom, left, flag)
        End Sub

        Public Sub Print1098ELaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub SetPrinted1098E(recipId As String, transId As String)
            ' SetNotPrinted1098E reverses this for the same recipient and transaction.
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted1098E(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
