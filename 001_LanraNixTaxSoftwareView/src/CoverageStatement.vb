Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

''' <summary>
''' Moves a 1095 statement between its drawn controls and its view model: each entity column
''' has the control named chk/txt/cbb/lbl plus the column (or the name Aliases gives), and the
''' payer and recipient boxes are named as in the other form controls.
''' </summary>
Friend Module CoverageStatement

    Private ReadOnly PersonBoxes As String() = {"txtFilerName|EntityName1", "txtFederalNum|TaxId", "txtFilerAddressLine1|AddressStreetLine1", "txtFilerAddressLine2|AddressStreetLine2",
        "txtFilerAddressCity|AddressCity", "txtFilerCity|AddressCity", "txtFilerAddressState|AddressStateOrProvince", "txtFilerAddressZip|AddressPostalCode", "txtFilerPhone|Phone"}
    Private ReadOnly RecipientBoxes As String() = {"txtTaxpayerNo|TaxId", "txtRecipientNameFirst|PersNameFirst", "txtRecipientNameMiddleInitial|PersNameMiddle", "txtRecipientNameLast|PersNameLast",
        "txtRecipientNameSuffix|PersNameSuffix", "txtRecipientAddressLine1|AddressStreetLine1", "txtRecipientAddressLine2|AddressStreetLine2", "txtRecipientAddressCity|AddressCity",
        "txtRecipientAddressState|AddressStateOrProvince", "txtRecipientAddressZip|AddressPostalCode"}

    Public Function FindBox(ByVal uc As Control, ByVal column As String, ByVal aliases As Dictionary(Of String, String)) As Control
        Dim names As IEnumerable(Of String) = If(aliases.ContainsKey(column), {aliases(column)}, {"chk", "txt", "cbb", "lbl"}.Select(Function(p) p & column))
        Return names.SelectMany(Function(n) uc.Controls.Find(n, True)).FirstOrDefault()
    End Function

    Private Sub FillBoxes(ByVal uc As Control, ByVal boxes As String(), ByVal table As DataTable)
        For Each pair In boxes.Select(Function(b) b.Split("|"c))
            Dim found = uc.Controls.Find(pair(0), True)
            If found.Length = 0 OrElse table Is Nothing OrElse table.Rows.Count = 0 OrElse Not table.Columns.Contains(pair(1)) Then Continue For
            Dim text As String = table.Rows(0)(pair(1)).ToString().Trim()
            found(0).Text = If(pair(1) = "TaxId" AndAlso text <> String.Empty, DataEncryption.Decrypt(text), text)
        Next
    End Sub

    ''' <summary>
    ''' The payer from DtFiler, the recipient (and RecipientId) from DtTax.
    ''' </summary>
    Public Sub FillData(ByVal uc As Control, ByVal vm As IrsFormFieldsVM)
        FillBoxes(uc, PersonBoxes, _BaseIrsFormVM.DtFiler)
        FillBoxes(uc, RecipientBoxes, _BaseIrsFormVM.DtTax)
        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then vm.RecipientId = CInt(_BaseIrsFormVM.DtTax.Rows(0)("RecipientId"))
    End Sub

    Public Sub FillTaxData(ByVal uc As Control, ByVal vm As IrsFormFieldsVM, ByVal aliases As Dictionary(Of String, String))
        Dim row As DataRow = _BaseIrsFormVM.DtTax.Rows(0)
        vm.TransId = row("ClientId").ToString()
        For Each field In vm.Fields.Concat({GetType(IrsFormData1095B).GetProperty("IsVoid"), GetType(IrsFormData1095B).GetProperty("IsCorrected")})
            Dim box As Control = FindBox(uc, field.Name, aliases)
            If box Is Nothing OrElse Not row.Table.Columns.Contains(field.Name) Then Continue For
            Dim text As String = row(field.Name).ToString()
            If TypeOf box Is CheckBox Then
                CType(box, CheckBox).Checked = text = "True"
            ElseIf text <> String.Empty AndAlso Nullable.GetUnderlyingType(field.PropertyType) Is GetType(Date) Then
                box.Text = CDate(text).ToString("MM/dd/yyyy")
            Else
                box.Text = text
            End If
        Next
    End Sub

    Public Sub CopyViewToVm(ByVal uc As Control, ByVal vm As IrsFormFieldsVM, ByVal aliases As Dictionary(Of String, String))
        For Each field In vm.Fields
            Dim box As Control = FindBox(uc, field.Name, aliases)
            If box IsNot Nothing Then vm.Values(field.Name) = If(TypeOf box Is CheckBox, CObj(CType(box, CheckBox).Checked), box.Text)
        Next
        vm.IsVoid = CType(FindBox(uc, "IsVoid", aliases), CheckBox).Checked
        vm.IsCorrected = CType(FindBox(uc, "IsCorrected", aliases), CheckBox).Checked
    End Sub

    ''' <summary>
    ''' Clears every entry box of the statement and the payer and recipient boxes.
    ''' </summary>
    Public Sub Reset(ByVal parent As Control)
        For Each c As Control In parent.Controls
            If TypeOf c Is CheckBox Then CType(c, CheckBox).Checked = False
            If TypeOf c Is TextBox OrElse TypeOf c Is ComboBox OrElse c.Name.StartsWith("lblL") Then c.Text = String.Empty
            Reset(c)
        Next
    End Sub

End Module
