Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>Printing of 5498sa forms (IrsFormData5498Sa).</summary>
    Public Class PrintTax5498sa
        Inherits PrintTaxBase

        ''' <summary>
        ''' Passes the IrsFormData5498Sa table name to the base class, which scopes every method
        ''' below to that table.
        ''' </summary>
        Public Sub New(mdiHostVm As MdiHostVM)
            MyBase.New(mdiHostVm, "IrsFormData5498Sa")
        End Sub

        Public Sub Prepare5498Sa(compId As String, recipId As String, transId As String)
            Prepare(compId, recipId, transId)
        End Sub

        Public Sub Combined5498Sa(compId As String, recipId As String, transId As String)
            Combined(compId, recipId, transId)
        End Sub

        ''' <summary>
        ''' The margin texts go through Val, so "720" gives 720 and an empty or non-numeric text
        ''' gives 0.
        ''' </summary>
        Public Sub Print5498SaPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            PrintPreprinted(rpt, top, bottom, left, flag)
        End Sub

        Public Sub Print5498SaLaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        ''' <summary>
        ''' Only a stored form is flagged; the "99999" placeholder and form numbers that find
        ''' nothing are ignored.
        ''' </summary>
        Public Sub SetPrinted5498Sa(recipId As String, transId As String)
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted5498Sa(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
