Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>Printing of 1099SA forms (IrsFormData1099Sa).</summary>
    Public Class PrintTax1099SA
        Inherits PrintTaxBase

        Public Sub New(mdiHostVm As MdiHostVM)
            ' Every inherited operation of this class uses the IrsFormData1099Sa table named here.
            MyBase.New(mdiHostVm, "IrsFormData1099Sa")
        End Sub

        Public Sub Prepare1099SA(compId As String, recipId As String, transId As String)
            ' The payer, recipient and transaction ids are forwarded unchanged to the base
            ' Prepare.
            Prepare(compId, recipId, transId)
        End Sub

        Public Sub Combined1099SA(compId As String, recipId As String, transId As String)
            ' This takes the same arguments as Prepare1099SA but calls the base Combined.
            Combined(compId, recipId, transId)
        End Sub

        Public Sub Print1099SAPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            ' An omitted flag becomes False; the position strings pass through untouched.
            PrintPreprinted(rpt, top, bottom, left, flag)
        End Sub

        Public Sub Print1099SALaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub SetPrinted1099SA(recipId As String, transId As String)
            ' SetNotPrinted1099SA reverses this for the same recipient and transaction.
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted1099SA(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
