Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

''' <summary>
''' The 1094-B transmittal of a payer; line 5 counts the payer's finished 1095-Bs.
''' </summary>
Public Class IrsForm1094Bvb
    Inherits IrsFilerFormUC

    Public GetFormType As String = "IrsFormData1094B"

    Public Sub New()
        MyBase.New(New IrsForm1094BVM(Nothing))
        Boxes("TotalFormCount").Enabled = False
    End Sub

    ''' <summary>
    ''' Refills DataList's ready grid with the payer's finished 1095-Bs; "1" when there are none.
    ''' </summary>
    Public Function SetTaxForm(ByVal FormType As String, ByVal FilerId As String, Optional ByVal FindAll As Integer = 2) As String
        Dim doc As DataList = TryCast(Me.ParentForm, DataList)
        Dim ready As DataTable = CType(_VM, IrsForm1094BVM).GetReadyRecipients(CInt(FilerId))
        For Each row As DataRow In ready.Rows
            row("RecipientTIN") = DataEncryption.Decrypt(row("RecipientTIN").ToString())
        Next
        If doc IsNot Nothing Then
            doc.dgvRecipFormsReadyForFiling.DataSource = ready
            doc.dgvRecipFormsReadyForFiling.ClearSelection()
        End If
        Return If(ready.Rows.Count = 0, "1", Nothing)
    End Function

    Public Shadows Sub SetViewModel(ByRef filer As Integer)
        MyBase.SetViewModel(filer)
        Boxes("TotalFormCount").Text = CStr(CType(_VM, IrsForm1094BVM).Get1095BTotalNumber(filer))
    End Sub

End Class
