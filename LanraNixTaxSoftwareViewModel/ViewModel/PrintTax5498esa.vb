Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>Printing of 5498esa forms (IrsFormData5498Esa).</summary>
    Public Class PrintTax5498esa
        Inherits PrintTaxBase

        ''' <summary>
        ''' The base class gets the IrsFormData5498Esa table name, and every list, lookup and flag
        ''' update below uses it.
        ''' </summary>
        Public Sub New(mdiHostVm As MdiHostVM)
            MyBase.New(mdiHostVm, "IrsFormData5498Esa")
        End Sub

        Public Sub Prepare5498Esa(compId As String, recipId As String, transId As String)
            Prepare(compId, recipId, transId)
        End Sub

        ''' <summary>
        ''' Each call adds the form's amounts once to totals shared by all print view models, until
        ''' PrintTotal clears them.
        ''' </summary>
        Public Sub Combined5498Esa(compId As String, recipId As String, transId As String)
            Combined(compId, recipId, transId)
        End Sub

        Public Sub Print5498EsaPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            PrintPreprinted(rpt, top, bottom, left, flag)
        End Sub

        ''' <summary>
        ''' Binds the prepared rows as the report's data and prints one copy of all pages, leaving
        ''' Prepared empty.
        ''' </summary>
        Public Sub Print5498EsaLaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub SetPrinted5498Esa(recipId As String, transId As String)
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted5498Esa(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
