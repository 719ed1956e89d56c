Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>Printing of W2g forms (IrsFormDataW2g).</summary>
    Public Class PrintTaxW2g
        Inherits PrintTaxBase

        ''' <summary>
        ''' Passes "IrsFormDataW2g" to the base constructor as the form table that the inherited
        ''' print members read and mark.
        ''' </summary>
        Public Sub New(mdiHostVm As MdiHostVM)
            MyBase.New(mdiHostVm, "IrsFormDataW2g")
        End Sub

        ''' <summary>
        ''' This and each W2g-named member below adds no logic of its own. It forwards its arguments
        ''' unchanged to the inherited member with the same root name.
        ''' </summary>
        Public Sub PrepareW2g(compId As String, recipId As String, transId As String)
            Prepare(compId, recipId, transId)
        End Sub

        Public Sub CombinedW2g(compId As String, recipId As String, transId As String)
            Combined(compId, recipId, transId)
        End Sub

        ''' <summary>
        ''' flag is False when the caller omits it, and it is passed on as given.
        ''' </summary>
        Public Sub PrintW2gPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            PrintPreprinted(rpt, top, bottom, left, flag)
        End Sub

        Public Sub PrintW2gLaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub SetPrintedW2g(recipId As String, transId As String)
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrintedW2g(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
