Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>Printing of 1099div forms (IrsFormData1099Div).</summary>
    Public Class PrintTax1099div
        Inherits PrintTaxBase

        ''' <summary>
        ''' Passes the IrsFormData1099Div table to the base class, so every listing, lookup and
        ''' printed-flag update below reads and writes that table.
        ''' </summary>
        Public Sub New(mdiHostVm As MdiHostVM)
            MyBase.New(mdiHostVm, "IrsFormData1099Div")
        End Sub

        ''' <summary>
        ''' The placeholder recipient id "99999" adds a VOID or TOTALS row rather than a stored
        ''' form; any other pair is looked up by its position number.
        ''' </summary>
        Public Sub Prepare1099Div(compId As String, recipId As String, transId As String)
            Prepare(compId, recipId, transId)
        End Sub

        Public Sub Combined1099Div(compId As String, recipId As String, transId As String)
            Combined(compId, recipId, transId)
        End Sub

        ''' <summary>
        ''' The offset texts pass through Val in the base class, so text that is not a number gives
        ''' a zero offset.
        ''' </summary>
        Public Sub Print1099DivPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            PrintPreprinted(rpt, top, bottom, left, flag)
        End Sub

        Public Sub Print1099DivLaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub SetPrinted99Div(recipId As String, transId As String)
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted99Div(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
