' Handles input for the 5498 form control: it loads one tax record into the controls, attaches
' change and leave handlers, filters keystrokes in the amount boxes, and opens dialogs for editing
' the payer and the recipient. FillTaxData copies the first row of the view model's tax table into
' the check boxes and text boxes. Recipient_Click and Payer_Click show a Filer dialog, then reload
' payer and recipient data through the view model and call FillData. The RMD date box shows a gray
' "MM/DD/YYYY" placeholder that SetNewViewModelByBtn writes and that the click and text handlers
' turn black. KeyDown stores the last key code so TextChanged can skip adding a slash after
' Backspace.
Imports LanraNix.TaxSoftware.ViewModel
Imports System.Drawing
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.Utilities
Imports LanraNix.Utilities.View
Imports LanraNix.Utilities.View.WinForms

Partial Public Class IrsForm5498UC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Reads only row 0 of DtTax. When the table is empty, no control is touched, so the controls
    ''' keep whatever values they already hold.
    ''' </summary>
    Private Sub FillTaxData()

        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then

            ' The void box is enabled only once an existing tax record has been loaded.
            chkIsVoid.Enabled = True

            ' CBool needs the flag columns here and below to hold values it can convert to
            ' Boolean.
            chkIsCorrected.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsCorrected")), CheckState.Checked, CheckState.Unchecked)

            ' The recipient id is read as text and parsed with CInt, while TransId takes the
            ' ClientId column unparsed. Elsewhere an empty TransId means the record belongs to the
            ' not-ready grid.
            _VM.RecipientId = CInt(_BaseIrsFormVM.DtTax.Rows(0)("RecipientId").ToString)
            _VM.TransId = _BaseIrsFormVM.DtTax.Rows(0)("ClientId").ToString

            chkIsVoid.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsVoid")), CheckState.Checked, CheckState.Unchecked)
            txtAccountNumber.Text = _BaseIrsFormVM.DtTax.Rows(0)("AccountNumber").ToString.Trim
            ' Every amount column goes through GetNumEmpty before it is shown, while the code and
            ' year columns are shown as stored, trimmed or not.
            txtAmtIraContributions.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtIraContributions").ToString)
            txtAmtRollover.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtRollover").ToString)
            txtAmtRothIraConversion.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtRothIraConversion").ToString)
            txtAmtRecharacterized.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtRecharacterized").ToString)
            txtAmtFairMarket.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtFairMarket").ToString)
            txtAmtLifeInsurance.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtLifeInsurance").ToString)

            chkIsIRA.Checked = CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsIRA"))
            chkIsSEP.Checked = CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsSEP"))
            chkIsSIMPLE.Checked = CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsSIMPLE"))
            chkIsRothIRA.Checked = CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsRothIRA"))
            txtAmtSEP.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtSEP").ToString)
            txtAmtSIMPLE.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtSIMPLE").ToString)
            txtAmtRothIRA.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtRothIRA").ToString)
            chkIsRMD.Checked = CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsRMD"))

            ' An empty DateRMD leaves the date box unchanged, so a placeholder set earlier stays
            ' in place.
            If Not String.IsNullOrEmpty(_BaseIrsFormVM.DtTax.Rows(0)("DateRMD").ToString) Then
                ' CDate parses the stored text, and ToShortDateString formats it with the current
                ' culture.
                dptDateRMD.Text = CDate(_BaseIrsFormVM.DtTax.Rows(0)("DateRMD").ToString).ToShortDateString
            End If


            txtAmtRMD.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtRMD").ToString)
            txtAmtPostponed.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtPostponed").ToString)
            txtYearPostponed.Text = _BaseIrsFormVM.DtTax.Rows(0)("YearPostponed").ToString
            txtCodePostponed.Text = _BaseIrsFormVM.DtTax.Rows(0)("CodePostponed").ToString.Trim
            txtAmtRepayments.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtRepayments").ToString)
            txtCodeRepayments.Text = _BaseIrsFormVM.DtTax.Rows(0)("CodeRepayments").ToString.Trim
            txtAmtAssetFairMarket.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtAssetFairMarket").ToString)
            txtCodeAsset.Text = _BaseIrsFormVM.DtTax.Rows(0)("CodeAsset").ToString.Trim

            ' Black is set whether or not a date was loaded, replacing the gray placeholder
            ' colour.
            dptDateRMD.ForeColor = Drawing.Color.Black
        End If

    End Sub

    ''' <summary>
    ''' AddHandler adds a new subscription on each call, so calling this twice would run every
    ''' handler twice per event. Any text assignment made after this call also raises
    ''' TextChanged_TextChanged.
    ''' </summary>
    Private Sub SetEventHandlers()
        ' All six check boxes share one handler, and every text box, including the account number
        ' and year boxes, shares another.
        AddHandler chkIsCorrected.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsIRA.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsSEP.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsSIMPLE.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsRothIRA.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsRMD.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler txtAccountNumber.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtIraContributions.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtRollover.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtRothIraConversion.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtRecharacterized.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtFairMarket.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtLifeInsurance.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtSEP.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtSIMPLE.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtRothIRA.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtRMD.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtPostponed.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtYearPostponed.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtCodePostponed.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtRepayments.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtCodeRepayments.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtAssetFairMarket.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtCodeAsset.TextChanged, AddressOf TextBox_TextChanged

        ' Only the three code boxes are upper-cased when focus leaves them. The year and account
        ' boxes get no Leave handler.
        AddHandler txtCodePostponed.Leave, AddressOf StateBox_Leave
        AddHandler txtCodeRepayments.Leave, AddressOf StateBox_Leave
        AddHandler txtCodeAsset.Leave, AddressOf StateBox_Leave

        ' Each amount box, but not the year box, is passed to AmtBox_Leave when it loses focus.
        AddHandler txtAmtIraContributions.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtRollover.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtRothIraConversion.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtRecharacterized.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtFairMarket.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtLifeInsurance.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtSEP.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtSIMPLE.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtRothIRA.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtRMD.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtPostponed.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtRepayments.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtAssetFairMarket.Leave, AddressOf AmtBox_Leave
    End Sub

    Private Sub StateBox_Leave(sender As Object, e As System.EventArgs)

        Dim tb As TextBox = DirectCast(sender, TextBox)

        Dim s As String
        s = tb.Text

        ' For example, "ab" becomes "AB". Assigning Text here raises TextChanged again for the
        ' same box.
        tb.Text = UCase(s)

    End Sub

    ''' <summary>
    ''' Also handles the year box and the control itself, so the year box accepts "." as well.
    ''' </summary>
    Private Sub IrsForm5498UC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAmtRMD.KeyPress, txtAmtLifeInsurance.KeyPress, txtAmtIraContributions.KeyPress, txtAmtRothIRA.KeyPress, txtAmtRollover.KeyPress, txtAmtFairMarket.KeyPress, txtAmtRothIraConversion.KeyPress, txtAmtAssetFairMarket.KeyPress, txtAmtRecharacterized.KeyPress, txtAmtRepayments.KeyPress, txtAmtPostponed.KeyPress, txtAmtSIMPLE.KeyPress, txtAmtSEP.KeyPress, txtYearPostponed.KeyPress, Me.KeyPress
        ' Blocks any typed key other than a numeric character, Backspace or a dot. Only single
        ' keystrokes are checked, so text that is pasted or set in code skips this filter.
        If Not Char.IsNumber(e.KeyChar) AndAlso Not e.KeyChar = ControlChars.Back AndAlso Not e.KeyChar = "."c Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Clicking any recipient field either adds a new recipient, when the form has none, or edits
    ''' the current one. Afterwards it refreshes the parent DataList grids.
    ''' </summary>
    Private Sub Recipient_Click(sender As Object, e As EventArgs) Handles txtRecipientNameSuffix.Click, txtRecipientNameFirst.Click, txtRecipientNameLast.Click, txtRecipientNameMiddleInitial.Click, txtRecipientAddressLine1.Click, txtRecipientAddressLine2.Click, txtRecipientAddressCityStateZip.Click, txtFederalNum.Click
        Dim dataForm As DataList = TryCast(ParentForm, DataList)
        ' Records the current row of the grid this record belongs to, with 0 when no cell is
        ' current. ReadyFillNum is read back after an edit to restore the selection.
        If String.IsNullOrEmpty(_VM.TransId) Then
            If dataForm.dgvRecipFormsNotReadyForFiling.CurrentCell Is Nothing Then
                FillNum = 0
            Else
                FillNum = dataForm.dgvRecipFormsNotReadyForFiling.CurrentCell.RowIndex  'not ready
            End If
        Else
            If dataForm.dgvRecipFormsReadyForFiling.CurrentCell Is Nothing Then
                ReadyFillNum = 0
            Else
                ReadyFillNum = dataForm.dgvRecipFormsReadyForFiling.CurrentCell.RowIndex 'ready
            End If
        End If

        ' Blank first-name and city/state/zip boxes are taken to mean that no recipient is loaded.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtRecipientAddressCityStateZip.Text) Then
            Dim addRecipForm As Filer = New Filer(_CurrMdiHostVM, CType(_VM, _BaseIrsFormVM).CurrRecipientVm.ParentFilerVm, Nothing, Filer.EntityTypeEnum.Recipient) With {.checkSave = "save", .StartPosition = FormStartPosition.CenterParent}
            ' Any result other than Cancel refreshes the recipient lists, clears the form and
            ' disables it. SetNewViewModelByBtn enables it again.
            If addRecipForm.ShowDialog() <> DialogResult.Cancel Then
                TryCast(ParentForm, DataList).CollectingRecipients()
                ResetPayerAndRecipientData()
                Enabled = False
            End If
            ' SaveData is called in "return" mode whether or not the dialog was cancelled. Only an
            ' empty result leads to loading the first not-ready row below.
            addRecipForm.checkSave = "return"
            If addRecipForm.SaveData().Count = 0 Then
                dataForm.CollectingRecipients()

                If dataForm.dgvRecipFormsNotReadyForFiling.Rows.Count > 0 Then
                    dataForm.dgvRecipFormsNotReadyForFiling.Rows(0).Selected = True
                    Dim obj As Object = dataForm.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value
                    _VM.RecipientId = CInt(dataForm.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value)
                    ' Column 1 is made current, which selects the row without resting on the id
                    ' cell in column 0.
                    dataForm.dgvRecipFormsNotReadyForFiling.CurrentCell = dataForm.dgvRecipFormsNotReadyForFiling(1, 0)
                    _VM.RetrieveRecipientData(obj, dataForm.SelectedFiler.Id)
                    FillData()
                End If
            End If
            addRecipForm.Dispose()
        Else
            ' The edit dialog is built from a RecipientVM loaded with the current RecipientId, in
            ' FW2Recipient mode.
            Dim updRecipForm As RecipientVM = New RecipientVM(_CurrMdiHostVM, CType(_VM, _BaseIrsFormVM).CurrRecipientVm.ParentFilerVm, _VM.RecipientId)
            Dim recipientObj As Filer = New Filer(_CurrMdiHostVM, CType(_VM, _BaseIrsFormVM).CurrRecipientVm.ParentFilerVm, updRecipForm, Filer.EntityTypeEnum.FW2Recipient)
            recipientObj.ShowDialog()
            recipientObj.Dispose()
            ' Payer and recipient are both reloaded after the dialog, whatever its result, so
            ' edits show even when the grid is not reselected.
            _VM.RetrievePayerData(CType(_VM, _BaseIrsFormVM).CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(CType(_VM, _BaseIrsFormVM).CurrRecipientVm.Id, CType(_VM, _BaseIrsFormVM).CurrRecipientVm.ParentFilerVm.Id)
            FillData()
            dataForm.CollectingRecipients()
            ' CollectingRecipients repopulates the grids, so the ready row recorded before the
            ' dialog is selected again and its data is reloaded. This assumes that row index still
            ' exists after the refresh.
            If Not String.IsNullOrEmpty(_VM.TransId) Then
                dataForm.dgvRecipFormsReadyForFiling.Rows(ReadyFillNum).Selected = True
                dataForm.dgvRecipFormsReadyForFiling.CurrentCell = dataForm.dgvRecipFormsReadyForFiling(1, ReadyFillNum)
                Dim obj As Object = dataForm.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value
                _VM.RecipientId = CInt(dataForm.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value)
                _VM.RetrieveRecipientData(obj, dataForm.SelectedFiler.Id)
                FillData()


            End If

        End If
    End Sub
    Private Sub Payer_Click(sender As Object, e As EventArgs) Handles txtTaxpayerNo.Click, txtFilerName.Click, txtFilerAddressLine1.Click, txtFilerAddressLine2.Click, txtFilerAddressCityStateZip.Click, txtFilerPhone.Click
        Dim filerV As FilerVm = New FilerVm(_CurrMdiHostVM, CType(_VM, _BaseIrsFormVM).CurrRecipientVm.ParentFilerVm.Id)
        Dim formFw4 As Filer = New Filer(_CurrMdiHostVM, filerV, Nothing, Filer.EntityTypeEnum.FFiler)
        ' Both combo boxes are bound to enum description lists (Key as value, Value as text)
        ' before GetData runs.
        formFw4.cboKindOfPayer.DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfPayerEnum)()
        formFw4.cboKindOfPayer.DisplayMember = "Value"
        formFw4.cboKindOfPayer.ValueMember = "Key"
        formFw4.cboKindOfEmployer.DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfEmployerEnum)()
        formFw4.cboKindOfEmployer.DisplayMember = "Value"
        formFw4.cboKindOfEmployer.ValueMember = "Key"
        formFw4.GetData()
        formFw4.StartPosition = FormStartPosition.CenterParent
        ' Passing Me makes this control the owner of the modal dialog, which appears centred on
        ' its parent.
        formFw4.ShowDialog(Me)
        formFw4.Dispose()


        ' A blank recipient first name resets the whole form around the payer. Otherwise both
        ' parties are reloaded and redrawn.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) Then

            SetNewViewModelByBtn(CType(_VM, _BaseIrsFormVM).CurrRecipientVm.ParentFilerVm.Id)
        Else
            _VM.RetrievePayerData(CType(_VM, _BaseIrsFormVM).CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(CType(_VM, _BaseIrsFormVM).CurrRecipientVm.Id, CType(_VM, _BaseIrsFormVM).CurrRecipientVm.ParentFilerVm.Id)
            FillData()
        End If
    End Sub


    ''' <summary>
    ''' The filer id is passed ByRef but never assigned here.
    ''' </summary>
    Public Sub SetNewViewModelByBtn(ByRef filer As Integer)
        _VM.RetrievePayerData(filer)
        FillPayerData()
        ResetOnlyRecipientData()
        ResetTaxData()
        ' Assigning the placeholder raises TextChanged, whose handler turns the text black.
        ' "MMDDYYYY" has length 8, so no slash is added.
        dptDateRMD.Text = "MM/DD/YYYY"
        ' Gray must come after the text assignment, or the TextChanged handler would leave it
        ' black.
        dptDateRMD.ForeColor = Drawing.Color.Gray
        ' Cleared only after every field assignment above has run.
        bChange = False
        ' Re-enables the control that Recipient_Click disabled after adding a recipient.
        Me.Enabled = True
    End Sub


    ''' <summary>
    ''' Despite its name, this runs on TextChanged and adds date slashes as the user types.
    ''' </summary>
    Private Sub dptDateRMD_KeyUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dptDateRMD.TextChanged
        ' changeCode 8 is Keys.Back, so deleting never adds a slash back. Empty text is skipped as
        ' well.
        If Not (changeCode = 8 Or String.IsNullOrEmpty(sender.text)) Then
            dptDateRMD.ForeColor = Drawing.Color.Black
            ' Slashes are removed before counting digits. For example, "12" has length 2 and
            ' becomes "12/", and "12/31" has length 4 and becomes "12/31/".
            If Replace(CType(sender.text, String), "/", "").Length = 2 Or Replace(CType(sender.text, String), "/", "").Length = 4 Then
                ' Adding the slash raises TextChanged again. On that second pass the text already
                ' ends in "/", so the recursion stops after one addition.
                If sender.text.Substring(sender.text.Length - 1) = "/" = False Then
                    ' The caret is moved to the end so typing continues after the added slash.
                    sender.Text += "/"
                    sender.SelectionStart = Len(sender.Text)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The key code is stored here because TextChanged carries no key information.
    ''' </summary>
    Private Sub dptDateRMD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dptDateRMD.KeyDown
        changeCode = e.KeyCode
    End Sub

    Private Sub dptDateRMD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dptDateRMD.Click
        ' The first click on the placeholder clears it. Any other click only sets the text colour
        ' to black.
        If dptDateRMD.Text = "MM/DD/YYYY" Then
            dptDateRMD.Text = ""
            dptDateRMD.ForeColor = Drawing.Color.Black
        Else
            dptDateRMD.ForeColor = Drawing.Color.Black
        End If

    End Sub


End Class
