' Fills the form entry screen's payer list and its two recipient grids for one form type:
' recipients of a payer that still lack a form of that type, and those that have one. The
' constructor maps the form type's description to its data table, using the summed form for
' summary forms. The Populate methods build SQL and hand it to Bind, which decrypts tax ids,
' filters by search text and sets the grid's DataSource. The search of the filled grid reloads it
' and then filters the grid's own rows, and SetRecordCount reads the counts back from the grids.
Imports System.Windows.Forms
Imports LanraNix.TaxSoftware.Enums

Namespace ViewModel
    ''' <summary>
    ''' The payer list and the two recipient grids of the form entry screen (DataList).
    ''' </summary>
    Public Class DataListVm
        Inherits _BaseVM
        ''' <summary>
        ''' Shared leading columns; each query appends its last column and FROM clause, so both
        ''' grids offer the same searchable columns.
        ''' </summary>
        Private Const RecipientColumns As String = "SELECT r.Id, b.TaxId AS RecipientTIN, b.PersNameFirst AS RecipientFirstName, b.PersNameLast AS RecipientLastName, b.EntityName2 AS RecipientCompanyName, "

        ''' <summary>
        ''' Summary forms list the forms they sum up.
        ''' </summary>
        Private Shared ReadOnly SummedForms As New Dictionary(Of String, String) From {
            {"W-3", "W-2"}, {"W-3C", "W-2C"}, {"1094-B", "1095-B"}, {"1094-C", "1095-C"}}

        Private ReadOnly _mdiHostVm As MdiHostVM
        ''' <summary>
        ''' Stays Nothing on the 1096 screen, and Bind then binds an empty table instead of running
        ''' a query.
        ''' </summary>
        Private ReadOnly _formTable As String

        Public Sub New(mdiHostVm As MdiHostVM, formType As IrsFormType)
            _mdiHostVm = mdiHostVm
            Dim caption = EnumUtil.GetEnumDescription(formType)
            ' For example, a W-3 screen uses the W-2 table: FormTable("W-2") gives IrsFormDataW2.
            If SummedForms.ContainsKey(caption) Then caption = SummedForms(caption)
            ' The 1096 screen fills its grids itself.
            If caption <> "1096" Then _formTable = FormTable(caption)
        End Sub

        Public ReadOnly Property Filers As List(Of FilerVm)
            Get
                ' Loaded anew from FilerVm on every read.
                Return FilerVm.GetFilers(_mdiHostVm)
            End Get
        End Property

        Public Sub PopulateNotFillRecipients(filerId As Integer, dgv As DataGridView)
            PopulateNotFillRecipientsChange(filerId, dgv, String.Empty)
        End Sub

        ''' <summary>
        ''' Recipients of the payer without a form of this type.
        ''' </summary>
        Public Sub PopulateNotFillRecipientsChange(filerId As Integer, dgv As DataGridView, searchText As String)
            ' NOT EXISTS leaves out a recipient that has any form of this type, whether or not
            ' that form is e-filed.
            Bind(dgv, searchText, RecipientColumns & "r.Id AS RecipId FROM Recipient r JOIN BusinessEntity b ON b.Id = r.RecipientEntityId " &
                 "WHERE r.FilerId = @FilerId AND NOT EXISTS (SELECT 1 FROM " & _formTable & " t WHERE t.RecipientId = r.Id) ORDER BY b.PersNameLast, b.EntityName2",
                 "@FilerId", filerId)
        End Sub

        ''' <summary>
        ''' The payer's forms of this type: 0 = e-filed, 1 = paper, else all.
        ''' </summary>
        Public Sub PopulateFilledRecipients(filerId As Integer, dgv As DataGridView, fillingMethod As Integer)
            ' A @Method of 0 tests IsEFile = TRUE, 1 tests FALSE, and 2 or more skips the test.
            ' Each form is a row, so a recipient with two forms appears twice, ordered by t.Id.
            Bind(dgv, String.Empty, RecipientColumns & "t.ClientId FROM " & _formTable & " t JOIN Recipient r ON r.Id = t.RecipientId " &
                 "JOIN BusinessEntity b ON b.Id = r.RecipientEntityId WHERE r.FilerId = @FilerId AND (@Method > 1 OR t.IsEFile = (@Method = 0)) ORDER BY b.PersNameLast, b.EntityName2, t.Id",
                 "@FilerId", filerId, "@Method", fillingMethod)
        End Sub

        Public Sub PopulateFilledRecipientsChange(filerId As Integer, dgv As DataGridView, searchText As String)
            ' Method 2 reloads all of the payer's forms, and Bind with Nothing then filters those
            ' rows; an earlier paper or e-file choice is not kept.
            PopulateFilledRecipients(filerId, dgv, 2)
            Bind(dgv, searchText, Nothing)
        End Sub

        Public Sub PopulateW2CFilledRecipients(filerId As Integer, dgv As DataGridView, fillingMethod As Integer)
            PopulateFilledRecipients(filerId, dgv, fillingMethod)
        End Sub

        Public Sub PopulateFilledW2CRecipientsChange(filerId As Integer, dgv As DataGridView, searchText As String)
            PopulateFilledRecipientsChange(filerId, dgv, searchText)
        End Sub

        ''' <summary>
        ''' Binds the rows of <paramref name="sql"/> (or, when Nothing, the grid's own rows) with
        ''' the tax ids decrypted, keeping those whose tax id or names contain the search text.
        ''' </summary>
        Private Sub Bind(dgv As DataGridView, searchText As String, sql As String, ParamArray nameValues() As Object)
            Dim dt As DataTable
            If sql Is Nothing Then
                ' TryCast gives Nothing when the grid is bound to anything but a DataTable, and
                ' the grid's DataSource then becomes Nothing.
                dt = TryCast(dgv.DataSource, DataTable)
            ElseIf _formTable Is Nothing Then
                dt = New DataTable()
            Else
                dt = GetTable(sql, nameValues)
                ' Decrypted in place, so both the search and the grid use the plain tax id.
                For Each row As DataRow In dt.Rows
                    row("RecipientTIN") = DataEncryption.Decrypt(row("RecipientTIN").ToString())
                Next
            End If
            If dt IsNot Nothing AndAlso Not String.IsNullOrEmpty(searchText) Then
                Dim kept = dt.AsEnumerable().Where(Function(r) {"RecipientTIN", "RecipientFirstName", "RecipientLastName", "RecipientCompanyName"}.Any(
                    Function(c) r(c).ToString().IndexOf(searchText, StringComparison.OrdinalIgnoreCase) >= 0))
                ' CopyToDataTable throws on an empty sequence, so when nothing matches, a Clone
                ' with the columns and no rows is bound.
                dt = If(kept.Any(), kept.CopyToDataTable(), dt.Clone())
            End If
            dgv.DataSource = dt
        End Sub

        Public Sub SetRecordCount(notReady As DataGridView, lbl1 As Label, ready As DataGridView, lbl2 As Label)
            ' Rows.Count includes the new-row placeholder when the grid allows adding rows.
            lbl1.Text = String.Format("Count: {0}", notReady.Rows.Count)
            lbl2.Text = String.Format("Count: {0}", ready.Rows.Count)
        End Sub
    End Class
End Namespace
