Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>Printing of 3921 forms (IrsFormData3921).</summary>
    Public Class PrintTax3921
        Inherits PrintTaxBase

        ''' <summary>
        ''' Passes the IrsFormData3921 table name to the base class; every method below acts on that
        ''' table's forms.
        ''' </summary>
        Public Sub New(mdiHostVm As MdiHostVM)
            MyBase.New(mdiHostVm, "IrsFormData3921")
        End Sub

        Public Sub Prepare3921(compId As String, recipId As String, transId As String)
            Prepare(compId, recipId, transId)
        End Sub

        ''' <summary>
        ''' Adds this form's amount columns to the shared totals; PrintTotal must run later or the
        ''' sums stay pending.
        ''' </summary>
        Public Sub Combined3921(compId As String, recipId As String, transId As String)
            Combined(compId, recipId, transId)
        End Sub

        Public Sub Print3921Preprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            PrintPreprinted(rpt, top, bottom, left, flag)
        End Sub

        Public Sub Print3921LaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        ''' <summary>
        ''' Finds the form by recipient and its two-digit position, then sets IsPrinted on that
        ''' form's Id only.
        ''' </summary>
        Public Sub SetPrinted3921(recipId As String, transId As String)
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted3921(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
