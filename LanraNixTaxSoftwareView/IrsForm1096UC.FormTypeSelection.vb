' Backs the form-type checkboxes, the 1096 summary fields and the phone fields of IrsForm1096UC.
' Checking a supported form type unchecks every other type and calls SetTaxForm, which fills the
' parent DataList's recipient grid through PopulateFilledRecipientsChange. SetTaxForm then clears
' the totals, fills them from the shared DtTax table and formats them, in that order. Unfinished
' form types instead empty the grid and undo the selection. GetFormType and GetFormName hold the
' current selection, and txtPhone_KeyDown records the last key before txtPhone_TextChanged runs.
Imports LanraNix.TaxSoftware.ViewModel.ValidationList
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports System.Text.RegularExpressions

Partial Public Class IrsForm1096UC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Opens the 1096 instruction file from the StrFolder subfolder of the application directory
    ''' with Process.Start, so it launches in whatever program the system associates with that file.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Security", "CA2122")>
    Private Sub lblInstruction_Click(eventSender As Object, eventArgs As EventArgs) Handles lblInstruction.Click
        Process.Start(My.Application.Info.DirectoryPath _
                    + "\" & CType(Vm, _BaseIrsFormVM).StrFolder & "\" & CType(Vm, _BaseIrsFormVM).F1096Instruction)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Any edit sets BChange; nothing in this file clears it.
    ''' </summary>
    Private Sub TextBox_TextChanged(sender As Object, e As EventArgs)
        BChange = True
    End Sub
    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs )
        BChange = True
    End Sub
    ''' <summary>
    ''' Strips the grouping commas before reformatting, so a box that is left twice is not
    ''' reformatted from its own output. Under US regional settings, "1,234.5" becomes "1234.5" and
    ''' then "1,234.50".
    ''' </summary>
    Private Sub AmtBox_Leave(sender As Object, e As EventArgs)
            Dim c As TextBox = sender
            Dim strText As String = c.Text
            ' The 16-character limit is applied only when the box is left, so it restricts typing
            ' from the next visit on.
            c.MaxLength = 16
            strText = Replace(strText, ",", String.Empty)
            c.Text = FormatNumber(strText)
    End Sub
    Private Sub FillTaxData()
        Dim dlForms As DataList = TryCast(Me.ParentForm, DataList)
        ' Selection index 1 in cbGetEfile unlocks the two money totals. Any other index keeps
        ' their current ReadOnly setting.
        If dlForms.cbGetEfile.SelectedIndex = 1 Then
            txtTotalAmout.ReadOnly = False
            txtFederal.ReadOnly = False
        End If
        ' Reads the shared DtTax table, not the table SetTaxForm receives. With no rows, Save is
        ' disabled and the boxes keep whatever ResetTaxData left in them.
        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            dlForms.btnSave.Enabled = True
            ' Only the first two rows are summed, and any further rows are ignored. For example,
            ' TotalFormCount values 3 and 2 give 5 forms. The checkbox always comes from row 0.
            If _BaseIrsFormVM.DtTax.Rows.Count > 1 Then
                Dim intNumberofForms As Integer = _BaseIrsFormVM.DtTax.Rows(0)("TotalFormCount") + _BaseIrsFormVM.DtTax.Rows(1)("TotalFormCount")
                Dim intFedTaxWD As Decimal = _BaseIrsFormVM.DtTax.Rows(0)("FederalTaxWithheld") + _BaseIrsFormVM.DtTax.Rows(1)("FederalTaxWithheld")
                Dim intTotalReportedAmt As Decimal = _BaseIrsFormVM.DtTax.Rows(0)("TotalReportedAmount") + _BaseIrsFormVM.DtTax.Rows(1)("TotalReportedAmount")
                chkIsFatcaFilingRequirement.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsNonEeCompensationOn1099Misc")), CheckState.Checked, CheckState.Unchecked)
                txtTotalForm.Text = intNumberofForms
                txtFederal.Text = intFedTaxWD
                txtTotalAmout.Text = intTotalReportedAmt
            Else
                chkIsFatcaFilingRequirement.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsNonEeCompensationOn1099Misc")), CheckState.Checked, CheckState.Unchecked)
                txtTotalForm.Text = _BaseIrsFormVM.DtTax.Rows(0)("TotalFormCount").ToString()
                txtFederal.Text = _BaseIrsFormVM.DtTax.Rows(0)("FederalTaxWithheld").ToString()
                txtTotalAmout.Text = _BaseIrsFormVM.DtTax.Rows(0)("TotalReportedAmount").ToString()
            End If
        Else
            dlForms.btnSave.Enabled = False
        End If
    End Sub

    Private Sub FormatTaxData()
        ' Only the two money boxes are formatted; txtTotalForm stays a plain count. This runs
        ' after FillTaxData so the raw values get grouping and decimals.
        txtFederal.Text = FormatNumber(txtFederal.Text)
        txtTotalAmout.Text = FormatNumber(txtTotalAmout.Text)
    End Sub

    ''' <summary>
    ''' With a checkbox given, every box in _formType whose Name differs is unchecked, so matching
    ''' is by Name and not by reference. With none given, all are unchecked. Unchecking re-raises
    ''' the CheckedChanged handlers below, but they act only on a checked state, so this does not
    ''' recurse.
    ''' </summary>
    Public Sub ResetCheckbox(Optional checkedCb As CheckBox = Nothing)
        For Each formCheckBox In _formType
            If checkedCb IsNot Nothing AndAlso formCheckBox.Name <> checkedCb.Name Then
                formCheckBox.CheckState = CheckState.Unchecked
            End If
            If checkedCb Is Nothing Then formCheckBox.CheckState = CheckState.Unchecked
        Next
    End Sub
    ''' <summary>
    ''' This function will disable the Tax Form Screen and reset the taxpayer data, 1096 data and tax data without recipient
    ''' </summary>
    Public Sub ResetWithoutRecipient()
        ' The control is disabled before its fields are cleared.
        Me.Enabled = False
        ResetPayerData()
        ResetTaxData()
    End Sub
    ''' <summary>
    ''' This function will reset the 1096 data
    ''' </summary>
    Private Sub ResetPayerData()
        txtFilerEntityName1.Text = String.Empty
        txtFilerAddressLine1.Text = String.Empty
        txtFilerAddressLine2.Text = String.Empty
        txtFilerAddressCityStateZip.Text = String.Empty
        txtFilerPhone.Text = String.Empty
        txtPersonName.Text = String.Empty
        txtPhone.Text = String.Empty
        txtEmailAddress.Text = String.Empty
        txtFoxNum.Text = String.Empty
        txtTaxpayerNo.Text = String.Empty
        txtSSN.Text = String.Empty
    End Sub

    ' Handle Unfinished Form events here
    Private Sub IrsFormUnFinished_CheckedChanged(sender As Object, e As EventArgs) Handles _
    IrsFormData1099K.CheckedChanged, IrsFormData1098Q.CheckedChanged, IrsFormData1098C.CheckedChanged, _
    IrsFormData5498QA.CheckedChanged, IrsFormData1097BTC.CheckedChanged
        ' sender is late-bound. Any nonzero CheckState, checked or indeterminate, counts as a
        ' selection.
        If sender.CheckState Then

            ' The other types are unchecked first, so at most this box remains selected before it
            ' is itself cleared below.
            ResetCheckbox(sender)
            'clear the recipient grid for filing
            Dim objDatalist As DataList = TryCast(Me.ParentForm, DataList)
            ' Binding an empty DataTable empties the filing grid.
            Dim dt As New DataTable()
            objDatalist.dgvRecipFormsReadyForFiling.DataSource = dt
            objDatalist.dgvRecipFormsReadyForFiling.Refresh()
            objDatalist.dgvRecipFormsReadyForFiling.ClearSelection()
            MsgBox("This tax form will be available in an upcoming release.")
            ResetTaxData()
            GetFormType = String.Empty
            ' False converts to CheckState 0 (Unchecked). The event this raises returns at once
            ' because of the check above.
            sender.CheckState = False

        End If

    End Sub

    ' Handle Form events here
    Private Sub IrsFormData_CheckedChanged(sender As Object, e As EventArgs) Handles _
     IrsFormData1098T.CheckedChanged, IrsFormData1098E.CheckedChanged, IrsFormData1098.CheckedChanged, _
     IrsFormData1099A.CheckedChanged, IrsFormData1099B.CheckedChanged, IrsFormData1099C.CheckedChanged, _
     IrsFormData1099CAP.CheckedChanged, IrsFormData1099Div.CheckedChanged, IrsFormData1099G.CheckedChanged, _
     IrsFormData1099Int.CheckedChanged, IrsFormData1099LTC.CheckedChanged, IrsFormData1099Misc.CheckedChanged, _
     IrsFormData1099OID.CheckedChanged, IrsFormData1099PATR.CheckedChanged, IrsFormData5498ESA.CheckedChanged, _
     IrsFormData1099Q.CheckedChanged, IrsFormData1099QA.CheckedChanged, IrsFormData1099R.CheckedChanged, _
     IrsFormData1099S.CheckedChanged, IrsFormData1099SA.CheckedChanged, IrsFormData3921.CheckedChanged, _
     IrsFormData3922.CheckedChanged, IrsFormData5498.CheckedChanged, IrsFormData5498SA.CheckedChanged, _
     IrsFormDataW2G.CheckedChanged
        If (sender.CheckState) Then
            ' The control name doubles as the form type. SetTaxForm passes it on as the table name
            ' in the recipient query.
            GetFormType = sender.Name
            ' Both branches leave chkIsFatcaFilingRequirement disabled, so it only displays the
            ' value FillTaxData sets.
            If sender.name = "IrsFormData1099Misc" Then
                GetFormName = "1099-MISC"
                chkIsFatcaFilingRequirement.Enabled = False
            Else
                chkIsFatcaFilingRequirement.Enabled = False
            End If
            ResetCheckbox(sender)
            ' Data is loaded for the filer that owns the current recipient. FindAll 2 is forwarded
            ' as the IsEFile value to exclude.
            Dim retFlag As String = SetTaxForm(sender.Name, Me.Vm.CurrRecipientVm.ParentFilerVm.Id, 2)
            ' "1" means no tax rows exist. Unchecking the box re-enters this handler, which
            ' returns early, but GetFormType stays set and the Select Case below still runs.
            If retFlag = "1" Then
                MsgBox("No 1096 information for this form type.")
                sender.CheckState = False
            Else
                TryCast(Me.ParentForm, DataList).cbGetEfile.Text = "All"
            End If
            ' Each control this handler is wired to has a case here, so GetFormName is always
            ' updated for a checked box.
            Select Case GetFormType
                Case "IrsFormData1098"
                    GetFormName = "1098"
                Case "IrsFormData1098E"
                    GetFormName = "1098-E"
                Case "IrsFormData1098T"
                    GetFormName = "1098-T"
                Case "IrsFormData1099A"
                    GetFormName = "1099-A"
                Case "IrsFormData1099B"
                    GetFormName = "1099-B"
                Case "IrsFormData1099C"
                    GetFormName = "1099-C"
                Case "IrsFormData1099CAP"
                    GetFormName = "1099-CAP"
                Case "IrsFormData1099Div"
                    GetFormName = "1099-DIV"
                Case "IrsFormData1099G"
                    GetFormName = "1099-G"
                Case "IrsFormData1099Int"
                    GetFormName = "1099-INT"
                Case "IrsFormData1099LTC"
                    GetFormName = "1099-LTC"
                Case "IrsFormData1099Misc"
                    GetFormName = "1099-MISC"
                Case "IrsFormData1099OID"
                    GetFormName = "1099-OID"
                Case "IrsFormData1099PATR"
                    GetFormName = "1099-PATR"
                Case "IrsFormData1099Q"
                    GetFormName = "1099-Q"
                Case "IrsFormData1099QA"
                    GetFormName = "1099-QA"
                Case "IrsFormData1099R"
                    GetFormName = "1099-R"
                Case "IrsFormData1099S"
                    GetFormName = "1099-S"
                Case "IrsFormData1099SA"
                    GetFormName = "1099-SA"
                Case "IrsFormData3921"
                    GetFormName = "3921"
                Case "IrsFormData3922"
                    GetFormName = "3922"
                Case "IrsFormData5498"
                    GetFormName = "5498"
                Case "IrsFormData5498ESA"
                    GetFormName = "5498-ESA"
                Case "IrsFormData5498SA"
                    GetFormName = "5498-SA"
                Case "IrsFormDataW2G"
                    GetFormName = "W-2G"
            End Select
        End If
    End Sub
    ' Retrieve and populate tax form values
    Public Function SetTaxForm(FormType As String, FilerId As String, Optional FindAll As Integer = 2) As String
        Dim retrieveFlag As String
        Try
            ' The first result only decides whether the grid is refreshed. A Nothing table leaves
            ' the grid as it was.
            Dim table As DataTable = Vm.RetrieveTaxData(FormType, FilerId, FindAll)
            If Not table Is Nothing Then
                Dim dlForms As DataList = TryCast(Me.ParentForm, DataList)
                ' FilerId arrives as a String and is converted to the Integer Id parameter here.
                PopulateFilledRecipientsChange(FilerId, dlForms.dgvRecipFormsReadyForFiling, FormType, FindAll)
                dlForms.dgvRecipFormsReadyForFiling.Refresh()
                dlForms.dgvRecipFormsReadyForFiling.ClearSelection()
            End If

            ' Tax data is retrieved a second time, and only this result decides the return flag.
            Dim tableData As DataTable = Vm.RetrieveTaxData(FormType, FilerId, FindAll)

            If tableData.Rows.Count = 0 Then
                retrieveFlag = "1"
            End If
            ' Clear, fill, then format: FillTaxData does not touch the boxes when DtTax is empty,
            ' so resetting first keeps stale totals from a previous form type out of them.
            ResetTaxData()
            FillTaxData()
            FormatTaxData()
        Catch e As Exception
            ' The totals are cleared before the exception is rethrown, so a failed load never
            ' shows partial values.
            ResetTaxData()
            Throw
        End Try

        Return (retrieveFlag)
    End Function
    ''' <summary>
    ''' this sub to populate grid after changes
    ''' </summary>
    Public Sub PopulateFilledRecipientsChange(Id As Integer, dgv As DataGridView, FormType As String, notEfileFiling As Integer)
        Try
            ' FormType is concatenated into the SQL as a table name. Only letters, digits and
            ' underscores are accepted; anything else returns silently and leaves the grid
            ' untouched.
            If FormType Is Nothing OrElse Not Regex.IsMatch(FormType, "^[A-Za-z0-9_]+$") Then
                Return
            End If
            Dim query As String
            ' Lists distinct, unvoided, finished recipients of this filer for the given form
            ' table. The '%%' pattern matches any non-null name text, and rows whose IsEFile
            ' equals notEfileFiling are excluded. With SetTaxForm's default of 2, only IsEFile = 2
            ' is excluded.
            query =
                "Select distinct recip.RecipientEntityId As Id, bus.TaxId as RecipientTIN, " _
                + "bus.PersNameFirst as RecipientFirstName, bus.PersNameLast as RecipientLastName, " _
                + "bus.EntityName2 as RecipientCompanyName, recip.Id as RecipId, irs.ClientId as ClientId " _
                + "from BusinessEntity bus, Recipient recip, " & FormType & " irs where " _
                + "recip.RecipientEntityId = bus.Id And irs.RecipientId = recip.Id And irs.IsVoid=0 And " _
                + "irs.IsFinished = 'True' and recip.FilerId = " & Id & " And " _
                + "bus.TaxId + ' - ' + bus.PersNameLast + ' ' + bus.PersNameFirst + ' ' " _
                + "+ bus.PersNameMiddle like '%%' And irs.IsEFile <> " & notEfileFiling
            Dim newList As DataTable = _currMdiHostVm.GetDetails(query)
            ' TINs come back encrypted and are decrypted in place before binding, so the grid
            ' shows readable values.
            For i = 0 To newList.Rows.Count - 1 Step 1
                newList.Rows(i)("RecipientTIN") = DataEncryption.Decrypt(newList.Rows(i)("RecipientTIN"))
            Next
            dgv.DataSource = newList
            dgv.ClearSelection()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub txtPhone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPhone.KeyPress, txtFoxNum.KeyPress
        ' Only numeric characters, Backspace and '.' can be typed. Parentheses, the space and the
        ' dash are inserted by txtPhone_TextChanged.
        If Not Char.IsNumber(e.KeyChar) AndAlso e.KeyChar <> Chr(Keys.Back) AndAlso e.KeyChar <> "."c Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtPhone_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPhone.KeyDown, txtFoxNum.KeyDown
        ' KeyDown fires before TextChanged, so the handler below sees which key caused the change.
        _changeCode = e.KeyCode
    End Sub

    Private Sub txtPhone_TextChanged(sender As Object, e As EventArgs) Handles txtPhone.TextChanged, txtFoxNum.TextChanged
        ' After Backspace no formatting is applied, so deleting a separator does not immediately
        ' add it back.
        If (_changeCode = Keys.Back) Or String.IsNullOrEmpty(sender.text) Then
            Return
        Else
            ' Typing 5, 5, 5, 1, 2, 3 gives "(5", then "(555) " at length 4, then "(555) 123-" at
            ' length 9. Each assignment re-raises TextChanged, but the new lengths (2, 6 and 10)
            ' match no rule, so formatting does not loop. The caret is moved to the end after each
            ' insertion.
            If (sender.text.Length() = 1 And sender.text.StartsWith("(") = False) Then
                sender.text = "(" + sender.text
                sender.SelectionStart() = Len(sender.Text)
            End If

            If (sender.text.Length() = 4 And Len(sender.text) - Len(Replace(sender.text, ")", "")) = 0) Then
                sender.text = sender.text + ") "
                sender.SelectionStart() = Len(sender.Text)
            End If

            If (sender.text.Length() = 9 And Len(sender.text) - Len(Replace(sender.text, "-", "")) = 0) Then
                sender.text = sender.text + "-"
                sender.SelectionStart() = Len(sender.Text)
            End If
        End If
    End Sub

    Private Sub txtNoPaper_Click(sender As Object, e As EventArgs) Handles txtPhone.Click, txtPersonName.Click, txtEmailAddress.Click, txtFoxNum.Click, txtFederal.Click, txtTotalAmout.Click
        With TryCast(Me.ParentForm, DataList)
            ' This only shows a message; the box stays editable whatever filing method is
            ' selected.
            If .cbGetEfile.Text <> "Paper" Then
                MsgBox("The 'Paper' filing method must be selected in" & " order to edit this field.")
            End If
        End With
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

End Class
