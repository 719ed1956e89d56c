Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>Printing of 1099a forms (IrsFormData1099A).</summary>
    Public Class PrintTax1099a
        Inherits PrintTaxBase

        Public Sub New(mdiHostVm As MdiHostVM)
            ' IrsFormData1099A is the table the base class uses for all operations on this form.
            MyBase.New(mdiHostVm, "IrsFormData1099A")
        End Sub

        Public Sub Prepare1099A(compId As String, recipId As String, transId As String)
            ' The three ids pass straight to the base Prepare.
            Prepare(compId, recipId, transId)
        End Sub

        Public Sub Combined1099A(compId As String, recipId As String, transId As String)
            ' These are the same ids as Prepare1099A, handed to the base Combined instead.
            Combined(compId, recipId, transId)
        End Sub

        Public Sub Print1099APreprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            ' flag is False when omitted, and every argument reaches PrintPreprinted unchanged.
            PrintPreprinted(rpt, top, bottom, left, flag)
        End Sub

        Public Sub Print1099ALaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub SetPrinted1099A(recipId As String, transId As String)
            ' SetNotPrinted1099A is the inverse call for this recipient and transaction pair.
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted1099A(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
