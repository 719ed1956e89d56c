Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>Printing of 1099Misc forms (IrsFormData1099Misc).</summary>
    Public Class PrintTax1099Misc
        Inherits PrintTaxBase

        Public Sub New(mdiHostVm As MdiHostVM)
            ' Each inherited operation of this class works on IrsFormData1099Misc, the table
            ' passed here.
            MyBase.New(mdiHostVm, "IrsFormData1099Misc")
        End Sub

        Public Sub Prepare1099Misc(compId As String, recipId As String, transId As String)
            ' All three ids are handed unchanged to the base Prepare.
            Prepare(compId, recipId, transId)
        End Sub

        Public Sub Combined1099Misc(compId As String, recipId As String, transId As String)
            ' The argument list matches Prepare1099Misc, but the base Combined is called instead.
            Combined(compId, recipId, transId)
        End Sub

        Public Sub Print1099MiscPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            ' An omitted flag means False. The position strings are forwarded as given.
            PrintPreprinted(rpt, top, bottom, left, flag)
        End Sub

        Public Sub Print1099MiscLaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub SetPrinted99Misc(recipId As String, transId As String)
            ' The base SetPrinted marks this id pair; SetNotPrinted99Misc is the matching inverse.
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted99Misc(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
