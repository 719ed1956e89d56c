Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>Printing of 1098 forms (IrsFormData1098).</summary>
    Public Class PrintTax1098
        Inherits PrintTaxBase

        Public Sub New(mdiHostVm As MdiHostVM)
            ' IrsFormData1098 is the table that every inherited operation below works on.
            MyBase.New(mdiHostVm, "IrsFormData1098")
        End Sub

        Public Sub Prepare1098(compId As String, recipId As String, transId As String)
            ' The payer, recipient and transaction ids are forwarded unchanged to the base
            ' Prepare.
            Prepare(compId, recipId, transId)
        End Sub

        Public Sub Combined1098(compId As String, recipId As String, transId As String)
            ' This takes the same ids as Prepare1098 but hands them to the base Combined instead.
            Combined(compId, recipId, transId)
        End Sub

        Public Sub Print1098Preprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            ' flag is False when omitted and is passed on together with the three position strings
            ' as given.
            PrintPreprinted(rpt, top, bottom, left, flag)
        End Sub

        Public Sub Print1098LaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub SetPrinted1098(recipId As String, transId As String)
            ' SetNotPrinted1098 is the inverse call for the same pair of ids.
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted1098(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
