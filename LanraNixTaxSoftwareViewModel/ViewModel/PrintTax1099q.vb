Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>Printing of 1099q forms (IrsFormData1099Q).</summary>
    Public Class PrintTax1099q
        Inherits PrintTaxBase

        ''' <summary>
        ''' The base class gets the IrsFormData1099Q table name, and every list, lookup and flag
        ''' update below uses it.
        ''' </summary>
        Public Sub New(mdiHostVm As MdiHostVM)
            MyBase.New(mdiHostVm, "IrsFormData1099Q")
        End Sub

        ''' <summary>
        ''' Decrypts both tax ids before the row joins Prepared, so PrintLast4Ssn can mask a plain
        ''' recipient id later.
        ''' </summary>
        Public Sub Prepare1099Q(compId As String, recipId As String, transId As String)
            Prepare(compId, recipId, transId)
        End Sub

        Public Sub Combined1099Q(compId As String, recipId As String, transId As String)
            Combined(compId, recipId, transId)
        End Sub

        Public Sub Print1099QPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            PrintPreprinted(rpt, top, bottom, left, flag)
        End Sub

        ''' <summary>
        ''' Prepared is emptied as the report takes it, so every prepare call for the next print
        ''' must come after this.
        ''' </summary>
        Public Sub Print1099QLaserGenerated(rpt As ReportDocument)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub SetPrinted1099Q(recipId As String, transId As String)
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted1099Q(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
