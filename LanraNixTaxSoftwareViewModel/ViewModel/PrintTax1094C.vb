Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>The 1094-C transmittal of a payer's 1095-C forms; the lists are those of the 1095-C forms, which carry the printed mark.</summary>
    Public Class PrintTax1094C
        Inherits PrintTaxBase

        Public Sub New(mdiHostVm As MdiHostVM)
            MyBase.New(mdiHostVm, "IrsFormData1095C")
        End Sub

        ''' <summary>Prepares the payer's 1094-C with the number of forms it transmits.</summary>
        Public Sub Prepare1094C(compId As String, count As Integer)
            Dim row = _BaseVM.GetTable("SELECT * FROM IrsFormData1094C WHERE FilerId = @c", "@c", CInt(compId)).AsEnumerable().FirstOrDefault()
            Dim forms As New DataTable()
            forms.Columns.Add("TotalFormCount")
            PrepareTransmittal(compId, row, forms.Rows.Add(count))
        End Sub

        Public Sub Print1094CPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String)
            PrintPreprinted(rpt, top, bottom, left)
        End Sub

        ''' <summary>The 1094-C has no printed mark of its own: it moves the 1095-C forms' mark, so Up returns them to the list a 1094-C prints from.</summary>
        Public Sub SetPrinted1094C(recipId As String, transId As String)
            SetPrinted(recipId, transId)
        End Sub

        Public Sub SetNotPrinted1094C(recipId As String, transId As String)
            SetNotPrinted(recipId, transId)
        End Sub

    End Class

End Namespace
