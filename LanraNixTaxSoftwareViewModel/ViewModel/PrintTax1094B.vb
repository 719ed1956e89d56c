Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>The 1094-B transmittal of a payer's 1095-B forms; the lists are those of the 1095-B forms, which carry the printed mark.</summary>
    Public Class PrintTax1094B
        Inherits PrintTaxBase

        Public Sub New(mdiHostVm As MdiHostVM)
            MyBase.New(mdiHostVm, "IrsFormData1095B")
        End Sub

        ''' <summary>Prepares the payer's 1094-B with the number of forms it transmits.</summary>
        Public Sub Prepare1094B(compId As String, count As Integer)
            Dim row = _BaseVM.GetTable("SELECT * FROM IrsFormData1094B WHERE FilerId = @c", "@c", CInt(compId)).AsEnumerable().FirstOrDefault()
            Dim forms As New DataTable()
            forms.Columns.Add("TotalFormCount")
            PrepareTransmittal(compId, row, forms.Rows.Add(count))
        End Sub

        Public Sub Print1094BPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String)
            PrintPreprinted(rpt, top, bottom, left)
        End Sub

        ''' <summary>The 1094-B has no printed mark of its own: it moves the 1095-B forms' mark, so Up returns them to the list a 1094-B prints from.</summary>
        Public Sub SetPrinted1094B(recipId As String, transId As String)
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted1094B(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
