Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>Printing of 3922 forms (IrsFormData3922).</summary>
    Public Class PrintTax3922
        Inherits PrintTaxBase

        ''' <summary>
        ''' Gives the base class the IrsFormData3922 table, which selects the forms listed, found
        ''' and flagged below.
        ''' </summary>
        Public Sub New(mdiHostVm As MdiHostVM)
            MyBase.New(mdiHostVm, "IrsFormData3922")
        End Sub

        ''' <summary>
        ''' A transId of "2", "02" or "2 " finds the same form, because the base class turns it into
        ''' two digits.
        ''' </summary>
        Public Sub Prepare3922(compId As String, recipId As String, transId As String)
            Prepare(compId, recipId, transId)
        End Sub

        Public Sub Combined3922(compId As String, recipId As String, transId As String)
            Combined(compId, recipId, transId)
        End Sub

        ''' <summary>
        ''' The optional flag is handed on as given; the offset texts become margins and a section
        ''' height.
        ''' </summary>
        Public Sub Print3922Preprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            PrintPreprinted(rpt, top, bottom, left, flag)
        End Sub

        Public Sub Print3922LaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub SetPrinted3922(recipId As String, transId As String)
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted3922(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
