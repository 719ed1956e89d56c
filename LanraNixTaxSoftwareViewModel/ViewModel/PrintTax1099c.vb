Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>Printing of 1099c forms (IrsFormData1099c).</summary>
    Public Class PrintTax1099c
        Inherits PrintTaxBase

        Public Sub New(mdiHostVm As MdiHostVM)
            ' IrsFormData1099c is the table every inherited operation of this class works on.
            MyBase.New(mdiHostVm, "IrsFormData1099c")
        End Sub

        Public Sub Prepare1099C(compId As String, recipId As String, transId As String)
            ' All three ids are handed unchanged to the base Prepare.
            Prepare(compId, recipId, transId)
        End Sub

        Public Sub Combined1099C(compId As String, recipId As String, transId As String)
            ' These are the same ids as Prepare1099C, sent to the base Combined.
            Combined(compId, recipId, transId)
        End Sub

        Public Sub Print1099CPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            ' flag defaults to False; the position strings pass through as given.
            PrintPreprinted(rpt, top, bottom, left, flag)
        End Sub

        Public Sub Print1099CLaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub SetPrinted1099C(recipId As String, transId As String)
            ' The mark set here is undone by SetNotPrinted1099C for the same ids.
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted1099C(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
