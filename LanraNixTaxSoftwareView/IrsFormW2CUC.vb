Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.ViewModel.Validation.FormValidation
Imports LanraNix.Utilities

''' <summary>
''' Form W-2c, corrected wage and tax statement: for each box what was reported and what is
''' correct. Each box is named after its column, with "txt" or "chk" in front.
''' </summary>
Partial Public Class IrsFormW2CUC

    Private _currMdiHostVM As MdiHostVM

    ''' <summary>
    ''' Set to True by the handlers that New attaches to every column box. Cleared after each load,
    ''' reset and save, and reported by Changes.
    ''' </summary>
    Public bChange As Boolean = False

    Public _VM As IrsFormW2CVM = New IrsFormW2CVM(Nothing)

    Public Property CurrentMdiHostVM() As MdiHostVM
        Get
            Return _currMdiHostVM
        End Get
        Set(ByVal value As MdiHostVM)
            _currMdiHostVM = value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached to every column box that Boxes finds. A column with no matching
        ' control gets none.
        For Each box As Control In Boxes().Values
            If TypeOf box Is CheckBox Then
                AddHandler CType(box, CheckBox).CheckedChanged, Sub() bChange = True
            Else
                AddHandler box.TextChanged, Sub() bChange = True
            End If
        Next
        For Each shown As TextBox In {txtFilerEIN, txtFilerName, txtFilerAddress, txtRecipientSSN, txtRecipientName, txtRecipientAddress}
            shown.ReadOnly = True
        Next
        ' Cleared here so that a newly built control starts out unchanged.
        bChange = False
    End Sub

    ''' <summary>
    ''' The box of each column of the form.
    ''' </summary>
    Private Function Boxes() As Dictionary(Of String, Control)
        Dim found As New Dictionary(Of String, Control)
        For Each column As String In IrsFormW2CVM.ColumnNames
            ' The search goes into nested containers. When both "txt" and "chk" controls exist for
            ' a column, the text box is taken because it comes first. A column with neither
            ' control is left out of the dictionary.
            Dim box As Control() = Controls.Find("txt" & column, True).Concat(Controls.Find("chk" & column, True)).ToArray()
            If box.Length > 0 Then found(column) = box(0)
        Next
        Return found
    End Function

    Public Function Changes() As Boolean
        Return bChange
    End Function

    Public Sub SetNewViewModel(ByRef recipient As Integer, ByRef filer As Integer)
        _VM.RetrievePayerData(filer)
        _VM.RetrieveRecipientData(recipient, filer)
        ' The boxes are cleared before filling so nothing from the previous record remains. The
        ' flag is cleared afterwards because both steps raise change events.
        ResetTaxData()
        FillData()
        bChange = False
        Me.Enabled = True
    End Sub

    Public Sub SetViewModel(ByRef recipient As Integer, ByRef filer As Integer, ByRef trans As String)
        _VM.RetrievePayerData(filer)
        _VM.RetrieveTaxData(recipient, filer, trans)
        ResetTaxData()
        FillData()
        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            Dim row As DataRow = _BaseIrsFormVM.DtTax.Rows(0)
            For Each box In Boxes()
                ' Only the first tax row is read. Columns missing from the table, or null in it,
                ' are skipped, so those boxes keep the blank that ResetTaxData left.
                If Not row.Table.Columns.Contains(box.Key) OrElse IsDBNull(row(box.Key)) Then Continue For
                If TypeOf box.Value Is CheckBox Then CType(box.Value, CheckBox).Checked = CBool(row(box.Key)) Else box.Value.Text = row(box.Key).ToString()
            Next
        End If
        ' This is set after ResetTaxData, which blanks TransId. Setting it earlier would lose it.
        _VM.TransId = trans
        bChange = False
        Me.Enabled = True
    End Sub

    Public Sub SetNewViewModelByBtn(ByRef filer As Integer)
        _VM.RetrievePayerData(filer)
        ResetTaxData()
        ' ResetWithoutRecipient disables the control and clears the filer boxes. FillPayerData
        ' then refills them, and the next line enables the control again.
        ResetWithoutRecipient()
        FillPayerData()
        Me.Enabled = True
    End Sub

    Public Sub ResetWithoutRecipient()
        For Each shown As TextBox In {txtFilerEIN, txtFilerName, txtFilerAddress, txtRecipientSSN, txtRecipientName, txtRecipientAddress}
            shown.Text = String.Empty
        Next
        ResetTaxData()
        bChange = False
        ' Stays disabled until one of the SetNewViewModel or SetViewModel methods enables it
        ' again.
        Me.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns Nothing when no recipient is shown, the validator's errors when there are any, and
    ''' otherwise whatever UpdateTaxData returns.
    ''' </summary>
    Public Function Save() As Dictionary(Of String, String)
        If String.IsNullOrEmpty(txtRecipientName.Text.Trim) Then
            MsgBox("Please select a recipient first.")
            Return Nothing
        End If
        ' Cleared so that entries from an earlier save do not carry over.
        _VM.Values.Clear()
        For Each box In Boxes()
            ' Check boxes store a Boolean. Text has its grouping commas removed, so "1,234.50" is
            ' stored as "1234.50".
            _VM.Values(box.Key) = If(TypeOf box.Value Is CheckBox, CObj(CType(box.Value, CheckBox).Checked), box.Value.Text.Replace(",", ""))
        Next
        Dim errors As Dictionary(Of String, String) = New W2CValidator().Valid(_VM)
        If errors.Count > 0 Then Return errors
        errors = _VM.UpdateTaxData()
        ' The flag is cleared whatever UpdateTaxData returned.
        bChange = False
        Return errors
    End Function

    Public Sub Delete()
        _VM.Delete()
        ResetWithoutRecipient()
    End Sub

    Private Sub ResetTaxData()
        For Each box As Control In Boxes().Values
            If TypeOf box Is CheckBox Then CType(box, CheckBox).Checked = False Else box.Text = String.Empty
        Next
        ' Blanked so the cleared form is not tied to the previous transaction.
        _VM.TransId = String.Empty
    End Sub

    Private Sub FillPayerData()
        ' With no filer row, the filer boxes keep their current text.
        If _BaseIrsFormVM.DtFiler.Rows.Count = 0 Then Return
        Dim payer As DataRow = _BaseIrsFormVM.DtFiler.Rows(0)
        txtFilerEIN.Text = DataEncryption.Decrypt(payer("TaxId").ToString())
        ' Trim removes the joining space when EntityName2 is empty, so "Acme" and "" give "Acme".
        txtFilerName.Text = (payer("EntityName1").ToString() & " " & payer("EntityName2").ToString()).Trim()
        txtFilerAddress.Text = AddressText(payer)
    End Sub

    Private Sub FillData()
        FillPayerData()
        If _BaseIrsFormVM.DtTax.Rows.Count = 0 Then Return
        Dim employee As DataRow = _BaseIrsFormVM.DtTax.Rows(0)
        _VM.RecipientId = CInt(employee("RecipientId"))
        txtRecipientSSN.Text = DataEncryption.Decrypt(employee("TaxId").ToString())
        ' Blank parts are dropped before joining, so "Ann", "", "Lee", "", "" gives "Ann Lee" with
        ' no doubled spaces.
        txtRecipientName.Text = String.Join(" ", {employee("PersNameFirst").ToString(), employee("PersNameMiddle").ToString(), employee("PersNameLast").ToString(),
                                                  employee("PersNameSuffix").ToString(), employee("EntityName2").ToString()}.Where(Function(s) s.Trim() <> "")).Trim()
        txtRecipientAddress.Text = AddressText(employee)
    End Sub

    Private Function AddressText(ByVal row As DataRow) As String
        ' State and postal code are first joined by a space. If both are empty, that part is a
        ' single space and is dropped. So "1 Main", "", "Springfield", "IL", "62701" gives "1
        ' Main, Springfield, IL 62701" followed by the country text.
        Return String.Join(", ", {row("AddressStreetLine1").ToString(), row("AddressStreetLine2").ToString(), row("AddressCity").ToString(),
                                  row("AddressStateOrProvince").ToString() & " " & row("AddressPostalCode").ToString(),
                                  _VM.GetCountry(row("AddressCountryCode").ToString())}.Where(Function(s) s.Trim() <> ""))
    End Function

End Class
