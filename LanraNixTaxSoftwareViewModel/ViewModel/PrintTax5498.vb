Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>Printing of 5498 forms (IrsFormData5498).</summary>
    Public Class PrintTax5498
        Inherits PrintTaxBase

        ''' <summary>
        ''' Passes the IrsFormData5498 table name to the base class, so every call below is scoped
        ''' to that table.
        ''' </summary>
        Public Sub New(mdiHostVm As MdiHostVM)
            MyBase.New(mdiHostVm, "IrsFormData5498")
        End Sub

        ''' <summary>
        ''' With recipient "99999", the transId picks TOTALS or VOID for a blank placeholder row;
        ''' otherwise it picks the stored form.
        ''' </summary>
        Public Sub Prepare5498(compId As String, recipId As String, transId As String)
            Prepare(compId, recipId, transId)
        End Sub

        Public Sub Combined5498(compId As String, recipId As String, transId As String)
            Combined(compId, recipId, transId)
        End Sub

        Public Sub Print5498Preprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            PrintPreprinted(rpt, top, bottom, left, flag)
        End Sub

        Public Sub Print5498LaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub SetPrinted5498(recipId As String, transId As String)
            SetPrinted(recipId, transId)
        End Sub

        ''' <summary>
        ''' Sets IsPrinted to false, so on the next populate the form moves back to the top list.
        ''' </summary>
        Public Sub SetNotPrinted5498(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
