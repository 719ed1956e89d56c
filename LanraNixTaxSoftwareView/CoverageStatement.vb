Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

''' <summary>
''' Moves a 1095 statement between its drawn controls and its view model: each entity column
''' has the control named chk/txt/cbb/lbl/Dtp plus the column (or the name Aliases gives), and the
''' payer and recipient boxes are named as in the other form controls.
''' </summary>
Friend Module CoverageStatement

    ''' <summary>
    ''' Each entry is "control|column", split on the bar by FillBoxes; two controls take
    ''' AddressCity, so whichever the statement has is filled.
    ''' </summary>
    Private ReadOnly PersonBoxes As String() = {"txtFilerName|EntityName1", "txtFederalNum|TaxId", "txtFilerAddressLine1|AddressStreetLine1", "txtFilerAddressLine2|AddressStreetLine2",
        "txtFilerAddressCity|AddressCity", "txtFilerCity|AddressCity", "txtFilerAddressState|AddressStateOrProvince", "txtFilerAddressZip|AddressPostalCode", "txtFilerPhone|Phone"}
    ''' <summary>
    ''' Filled from the recipient's row of DtTax, with the tax ID decrypted like the payer's.
    ''' </summary>
    Private ReadOnly RecipientBoxes As String() = {"txtTaxpayerNo|TaxId", "txtRecipientNameFirst|PersNameFirst", "txtRecipientNameMiddleInitial|PersNameMiddle", "txtRecipientNameLast|PersNameLast",
        "txtRecipientNameSuffix|PersNameSuffix", "txtRecipientAddressLine1|AddressStreetLine1", "txtRecipientAddressLine2|AddressStreetLine2", "txtRecipientAddressCity|AddressCity",
        "txtRecipientAddressState|AddressStateOrProvince", "txtRecipientAddressZip|AddressPostalCode"}

    Public Function FindBox(ByVal uc As Control, ByVal column As String, ByVal aliases As Dictionary(Of String, String)) As Control
        ' aliases must not be Nothing. An alias replaces the search with its one name; otherwise
        ' the prefixes are tried in order, so column Amt looks for chkAmt, txtAmt, cbbAmt, lblAmt,
        ' then DtpAmt.
        Dim names As IEnumerable(Of String) = If(aliases.ContainsKey(column), {aliases(column)}, {"chk", "txt", "cbb", "lbl", "Dtp"}.Select(Function(p) p & column))
        ' Controls.Find searches nested containers; the first match wins and Nothing comes back
        ' when no name is found.
        Return names.SelectMany(Function(n) uc.Controls.Find(n, True)).FirstOrDefault()
    End Function

    Private Sub FillBoxes(ByVal uc As Control, ByVal boxes As String(), ByVal table As DataTable)
        For Each pair In boxes.Select(Function(b) b.Split("|"c))
            Dim found = uc.Controls.Find(pair(0), True)
            ' Skips the pair when the control, the table, its first row or the column is missing;
            ' only row 0 is ever read.
            If found.Length = 0 OrElse table Is Nothing OrElse table.Rows.Count = 0 OrElse Not table.Columns.Contains(pair(1)) Then Continue For
            Dim text As String = table.Rows(0)(pair(1)).ToString().Trim()
            ' Trimmed text is shown, with a non-empty TaxId run through DataEncryption.Decrypt
            ' first.
            found(0).Text = If(pair(1) = "TaxId" AndAlso text <> String.Empty, DataEncryption.Decrypt(text), text)
        Next
    End Sub

    ''' <summary>
    ''' The payer from DtFiler, the recipient (and RecipientId) from DtTax.
    ''' </summary>
    Public Sub FillData(ByVal uc As Control, ByVal vm As IrsFormFieldsVM)
        FillBoxes(uc, PersonBoxes, _BaseIrsFormVM.DtFiler)
        FillBoxes(uc, RecipientBoxes, _BaseIrsFormVM.DtTax)
        ' RecipientId changes only when DtTax has a row; with none the view model keeps its value.
        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then vm.RecipientId = CInt(_BaseIrsFormVM.DtTax.Rows(0)("RecipientId"))
    End Sub

    Public Sub FillTaxData(ByVal uc As Control, ByVal vm As IrsFormFieldsVM, ByVal aliases As Dictionary(Of String, String))
        ' DtTax must hold at least one row here; Rows(0) throws otherwise.
        Dim row As DataRow = _BaseIrsFormVM.DtTax.Rows(0)
        vm.TransId = row("ClientId").ToString()
        ' IsVoid and IsCorrected are loaded with the fields, by the property names on
        ' IrsFormData1095B.
        For Each field In vm.Fields.Concat({GetType(IrsFormData1095B).GetProperty("IsVoid"), GetType(IrsFormData1095B).GetProperty("IsCorrected")})
            Dim box As Control = FindBox(uc, field.Name, aliases)
            If box Is Nothing OrElse Not row.Table.Columns.Contains(field.Name) Then Continue For
            Dim text As String = row(field.Name).ToString()
            If TypeOf box Is CheckBox Then
                ' Checked only for the exact text "True", which is how a Boolean value prints.
                CType(box, CheckBox).Checked = text = "True"
            ElseIf text <> String.Empty AndAlso Nullable.GetUnderlyingType(field.PropertyType) Is GetType(Date) Then
                ' Only non-empty values of Nullable(Of Date) properties are reformatted to
                ' MM/dd/yyyy; other values go in as stored text.
                box.Text = CDate(text).ToString("MM/dd/yyyy")
            Else
                box.Text = text
            End If
        Next
        ' Rebuilds the name boxes from the hidden labels just loaded and sets which lines can be
        ' edited.
        ShowCoveredNames(uc)
    End Sub

    Public Sub CopyViewToVm(ByVal uc As Control, ByVal vm As IrsFormFieldsVM, ByVal aliases As Dictionary(Of String, String))
        For Each field In vm.Fields
            Dim box As Control = FindBox(uc, field.Name, aliases)
            ' A checkbox stores its Boolean and any other control its text; a field with no
            ' control keeps its old value.
            If box IsNot Nothing Then vm.Values(field.Name) = If(TypeOf box Is CheckBox, CObj(CType(box, CheckBox).Checked), box.Text)
        Next
        ' Both checkboxes must exist, since a missing one leaves Nothing and reading Checked then
        ' throws.
        vm.IsVoid = CType(FindBox(uc, "IsVoid", aliases), CheckBox).Checked
        vm.IsCorrected = CType(FindBox(uc, "IsCorrected", aliases), CheckBox).Checked
    End Sub

    Private ReadOnly NameParts As String() = {"FirstName", "MI", "LastName", "Suffix"}

    Private Function NameLabels(ByVal uc As Control, ByVal line As Integer) As Control()
        ' The four labels come in the order of the dialog's boxes below, with Nothing where a
        ' label is missing.
        Return NameParts.Select(Function(p) uc.Controls.Find("lblL" & line & "_" & p, True).FirstOrDefault()).ToArray()
    End Function

    ''' <summary>
    ''' A click on a covered individual's name box (lines 17 to 34) edits the name in the
    ''' CoveredIndividual dialog; the name parts are kept in the line's hidden labels.
    ''' </summary>
    Public Sub JoinCoveredIndividuals(ByVal uc As Control, ByVal formType As String, ByVal firstLine As Integer)
        For line As Integer = 17 To 34
            ' A copy per pass, so each handler keeps its own line number rather than the loop's
            ' last value.
            Dim n As Integer = line
            For Each box In uc.Controls.Find("txtL" & n & "_Name", True)
                AddHandler box.Click, Sub() EditCoveredIndividual(uc, n, formType, n - 17 + firstLine)
            Next
        Next
    End Sub

    Private Sub EditCoveredIndividual(ByVal uc As Control, ByVal line As Integer, ByVal formType As String, ByVal shownLine As Integer)
        Dim labels As Control() = NameLabels(uc, line)
        ' uc must expose a readable CurrentMdiHostVM and a writable bChange, both reached by late
        ' binding.
        Using dialog As New CoveredIndividual(CType(CallByName(uc, "CurrentMdiHostVM", CallType.Get), MdiHostVM), CStr(shownLine), formType)
            Dim boxes As TextBox() = {dialog.txtFirstName, dialog.txtMiName, dialog.txtLastName, dialog.txtSuffix}
            For i As Integer = 0 To 3
                boxes(i).Text = labels(i).Text
            Next
            dialog.ShowDialog()
            ' Only Save or Delete copy the trimmed names back and mark the statement changed; any
            ' other close leaves the labels as they were.
            If dialog.NotCancel = "Save" OrElse dialog.NotCancel = "Delete" Then
                For i As Integer = 0 To 3
                    labels(i).Text = boxes(i).Text.Trim()
                Next
                CallByName(uc, "bChange", CallType.Let, True)
            End If
        End Using
        ' Runs after every close, so the name box and the enabling follow the labels either way.
        ShowCoveredNames(uc)
    End Sub

    ''' <summary>
    ''' Shows each line's name; a line's TIN, birth date and months open only once it has a name.
    ''' </summary>
    Public Sub ShowCoveredNames(ByVal uc As Control)
        For line As Integer = 17 To 34
            ' Joins the non-empty parts with single spaces, skipping missing labels: first "A",
            ' middle empty, last "B" gives "A B".
            Dim names As String = String.Join(" ", NameLabels(uc, line).Where(Function(l) l IsNot Nothing AndAlso l.Text <> String.Empty).Select(Function(l) l.Text))
            For Each box In uc.Controls.Find("txtL" & line & "_Name", True)
                box.Text = names
            Next
            For Each box In uc.Controls.Find("txtL" & line & "_TIN", True).Concat(uc.Controls.Find("DtpL" & line & "_Dob", True))
                ' Both the TIN and birth-date controls are cast to TextBox and made read-only
                ' while the line has no name.
                CType(box, TextBox).ReadOnly = names = String.Empty
            Next
            ' Thirteen checkboxes per line, named chkIs plus the line plus the month as spelled
            ' here.
            For Each coverMonth In {"AllMonths", "Jan", "Feb", "Mar", "April", "May", "June", "July", "Aug", "Sep", "Oct", "Nov", "Dec"}
                For Each box In uc.Controls.Find("chkIs" & line & coverMonth, True)
                    box.Enabled = names <> String.Empty
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Clears every entry box of the statement and the payer and recipient boxes.
    ''' </summary>
    Public Sub Reset(ByVal parent As Control)
        ' Walks the whole control tree by recursion, so boxes inside panels and group boxes are
        ' reached too.
        For Each c As Control In parent.Controls
            If TypeOf c Is CheckBox Then CType(c, CheckBox).Checked = False
            ' Labels named lblL hold the covered names' parts and are cleared; every other label
            ' keeps its text.
            If TypeOf c Is TextBox OrElse TypeOf c Is ComboBox OrElse c.Name.StartsWith("lblL") Then c.Text = String.Empty
            Reset(c)
        Next
    End Sub

End Module
