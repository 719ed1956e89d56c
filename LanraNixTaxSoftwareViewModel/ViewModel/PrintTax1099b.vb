Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>Printing of 1099b forms (IrsFormData1099b).</summary>
    Public Class PrintTax1099b
        Inherits PrintTaxBase

        Public Sub New(mdiHostVm As MdiHostVM)
            ' The base class receives IrsFormData1099b as the table for each inherited operation.
            MyBase.New(mdiHostVm, "IrsFormData1099b")
        End Sub

        Public Sub Prepare1099B(compId As String, recipId As String, transId As String)
            ' The payer, recipient and transaction ids reach the base Prepare as given.
            Prepare(compId, recipId, transId)
        End Sub

        Public Sub Combined1099B(compId As String, recipId As String, transId As String)
            ' The arguments match Prepare1099B, but the base Combined is called.
            Combined(compId, recipId, transId)
        End Sub

        Public Sub Print1099BPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            ' Omitting flag passes False; the top, bottom and left strings are forwarded unparsed.
            PrintPreprinted(rpt, top, bottom, left, flag)
        End Sub

        Public Sub Print1099BLaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub SetPrinted99B(recipId As String, transId As String)
            ' SetNotPrinted99B clears this mark for the same pair of ids.
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted99B(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
