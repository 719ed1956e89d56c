' Handles the input side of the 1099-OID entry control: clearing and filling payer, recipient and
' tax fields, tracking unsaved edits, tidying amounts and state codes, and opening editor dialogs
' when payer or recipient fields are clicked. SetEventHandlers attaches shared change handlers at
' run time, and each of them only sets bChange. Tax values come from the first row of
' _BaseIrsFormVM.DtTax. _VM.TransId is filled from that row or cleared by ResetTaxData, and it
' decides whether Recipient_Click works on the ready or the not-ready grid of the parent DataList
' form. After either dialog closes, data is reloaded into the view model and shown again through
' FillData or SetNewViewModelByBtn.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities


Partial Public Class IrsForm1099oidUC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Clears only the payer and recipient text boxes. Tax fields, flags and view-model state are
    ''' left as they are. Recipient_Click calls this after a new-recipient dialog is accepted.
    ''' </summary>
    Private Sub ResetPayerAndRecipientData()
        Me.txtFilerName.Text = String.Empty
        Me.txtFilerAddressLine1.Text = String.Empty
        Me.txtFilerAddressLine2.Text = String.Empty
        Me.txtFilerAddressCityStateZip.Text = String.Empty
        Me.txtFilerPhone.Text = String.Empty
        Me.txtCompanyName.Text = String.Empty
        Me.txtTaxpayerNo.Text = String.Empty
        Me.txtRecipientNameFirst.Text = String.Empty
        Me.txtRecipientNameMiddleInitial.Text = String.Empty
        Me.txtRecipientNameLast.Text = String.Empty
        Me.txtRecipientNameSuffix.Text = String.Empty
        Me.txtFederalNum.Text = String.Empty

        Me.txtRecipientAddressLine1.Text = String.Empty
        Me.txtRecipientAddressLine2.Text = String.Empty
        Me.txtRecipientAddressCityStateZip.Text = String.Empty

    End Sub
    ''' <summary>
    ''' Returns the tax part of the form to blank. The void box stays disabled until FillTaxData
    ''' finds a saved tax row.
    ''' </summary>
    Private Sub ResetTaxData()
        Me.chkIsCorrected.CheckState = CheckState.Unchecked
        Me.chkIsVoid.Enabled = False
        Me.chkIsVoid.CheckState = CheckState.Unchecked
        Me.txtAccountNumber.Text = String.Empty
        Me.txtAmtOriginalIssue.Text = String.Empty
        Me.txtAmtPeriodicInterest.Text = String.Empty
        Me.txtAmtPenalty.Text = String.Empty
        Me.txtAmtFederalTax.Text = String.Empty
        Me.txtAmtMaketDiscount.Text = String.Empty
        Me.txtAmtAcquisition.Text = String.Empty
        Me.txtDescription1.Text = String.Empty
        Me.txtDescription2.Text = String.Empty
        Me.txtAmtUsTreasury.Text = String.Empty
        Me.txtAmtExpenses.Text = String.Empty
        Me.txtAmtBondPremium.Text = String.Empty
        Me.txtAmtExemptOID.Text = String.Empty
        Me.txtState1.Text = String.Empty
        Me.txtState2.Text = String.Empty
        Me.txtStateIDNo1.Text = String.Empty
        Me.txtStateIDNo2.Text = String.Empty
        Me.txtStateTaxWithheld1.Text = String.Empty
        Me.txtStateTaxWithheld2.Text = String.Empty
        Me.chkIsFATCA.CheckState = CheckState.Unchecked
        Me.chkIsSecondTaxIdNoticed.CheckState = CheckState.Unchecked
        ' An empty TransId sends the next Recipient_Click to the not-ready grid instead of the
        ' ready grid.
        Me._VM.TransId = String.Empty
    End Sub

    ''' <summary>
    ''' Builds the path from the application folder, _VM.StrFolder and _VM.F1099OidInstruction, then
    ''' lets the shell open the file with its associated program.
    ''' </summary>
    Private Sub lbInstruction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblInstruction.Click
        Process.Start(My.Application.Info.DirectoryPath & "\" & _VM.StrFolder & "\" & _VM.F1099OidInstruction)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The three change handlers below are attached only by SetEventHandlers, so they fire only for
    ''' the controls listed there. Assigning Text from code also raises TextChanged, so filling or
    ''' resetting fields sets bChange as well. SetNewViewModelByBtn clears it afterwards.
    ''' </summary>
    Private Sub TextBox_TextChanged(sender As Object, e As EventArgs)
        bChange = True
    End Sub

    Private Sub ComboBox_SelectedValueChanged(sender As Object, e As EventArgs)
        bChange = True
    End Sub

    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs)
        bChange = True
    End Sub

    ''' <summary>
    ''' Runs when focus leaves an amount box. It strips commas and rewrites the text through
    ''' ValidationList.FormatNumber, passing whether the form is marked corrected. For example,
    ''' "1,234.5" is sent on as "1234.5".
    ''' </summary>
    Private Sub AmtBox_Leave(sender As Object, e As EventArgs)
        Dim textBox As TextBox = DirectCast(sender, TextBox)
        ' amount format if correct
        Dim sStrr As String = textBox.Text
        ' MaxLength set here limits only later typing; text already in the box is not cut.
        textBox.MaxLength = 16

        sStrr = Replace(sStrr, ",", String.Empty)
        If (Me.chkIsCorrected.Checked) Then
            textBox.Text = ValidationList.FormatNumber(sStrr, True)
        Else
            textBox.Text = ValidationList.FormatNumber(sStrr, False)
        End If
    End Sub


    ''' <summary>
    ''' Reads row 0 of DtTax and ignores any other rows. When the table is empty nothing changes, so
    ''' fields keep their earlier contents. The flag columns must convert with CBool, and
    ''' RecipientId must convert with CInt.
    ''' </summary>
    Private Sub FillTaxData()
        If (_BaseIrsFormVM.DtTax.Rows.Count > 0) Then

            ' The void box becomes usable only once a saved tax row exists.
            Me.chkIsVoid.Enabled = True
            Me.chkIsCorrected.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsCorrected")), CheckState.Checked, CheckState.Unchecked)
            _VM.RecipientId = CInt(_BaseIrsFormVM.DtTax.Rows(0)("RecipientId").ToString)
            ' A non-empty ClientId becomes TransId and routes Recipient_Click to the
            ' ready-for-filing grid.
            _VM.TransId = _BaseIrsFormVM.DtTax.Rows(0)("ClientId").ToString

            Me.chkIsVoid.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsVoid")), CheckState.Checked, CheckState.Unchecked)
            Me.txtAccountNumber.Text = _BaseIrsFormVM.DtTax.Rows(0)("AccountNumber").ToString.Trim
            ' Amount columns go through GetNumEmpty, while text columns such as the account number
            ' and descriptions are only trimmed.
            Me.txtAmtOriginalIssue.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtOriginalIssue").ToString)
            Me.txtAmtPeriodicInterest.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtPeriodicInterest").ToString)

            Me.txtAmtPenalty.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtPenalty").ToString)
            Me.txtAmtFederalTax.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtFederalTax").ToString)
            Me.txtAmtMaketDiscount.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtMaketDiscount").ToString)
            Me.txtAmtAcquisition.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtAcquisition").ToString)
            Me.txtAmtUsTreasury.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtUsTreasury").ToString)
            Me.txtAmtExpenses.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtExpenses").ToString)
            Me.txtAmtBondPremium.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtBondPremium").ToString)
            Me.txtAmtExemptOID.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtExemptOID").ToString)

            Me.txtDescription1.Text = _BaseIrsFormVM.DtTax.Rows(0)("Description1").ToString.Trim
            Me.txtDescription2.Text = _BaseIrsFormVM.DtTax.Rows(0)("Description2").ToString.Trim


            ' State codes are shown in upper case, the same form StateBox_Leave produces, but they
            ' are not trimmed.
            Me.txtState1.Text = UCase(_BaseIrsFormVM.DtTax.Rows(0)("State1").ToString.ToUpper())
            Me.txtState2.Text = UCase(_BaseIrsFormVM.DtTax.Rows(0)("State2").ToString.ToUpper())
            Me.txtStateIDNo1.Text = _BaseIrsFormVM.DtTax.Rows(0)("StateIDNo1").ToString.Trim
            Me.txtStateIDNo2.Text = _BaseIrsFormVM.DtTax.Rows(0)("StateIDNo2").ToString.Trim
            Me.txtStateTaxWithheld1.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("StateTaxWithheld1").ToString)
            Me.txtStateTaxWithheld2.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("StateTaxWithheld2").ToString)

            Me.chkIsFATCA.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsFATCA")), CheckState.Checked, CheckState.Unchecked)
            Me.chkIsSecondTaxIdNoticed.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsSecondTaxIdNoticed")), CheckState.Checked, CheckState.Unchecked)
        End If

    End Sub
    ''' <summary>
    ''' Each call attaches the handlers again, so calling it twice would run every handler twice per
    ''' event. Description boxes, chkIsVoid and the payer and recipient boxes are not wired here, so
    ''' edits to them leave bChange as it is.
    ''' </summary>
    Private Sub SetEventHandlers()
        AddHandler chkIsCorrected.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsFATCA.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsSecondTaxIdNoticed.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler txtAccountNumber.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtOriginalIssue.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtPeriodicInterest.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtState1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtState2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateIDNo1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateIDNo2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtPenalty.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtFederalTax.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtMaketDiscount.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtAcquisition.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtUsTreasury.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtExpenses.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtBondPremium.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtExemptOID.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateTaxWithheld1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateTaxWithheld2.TextChanged, AddressOf TextBox_TextChanged
        ' Amount boxes get both change tracking and formatting on Leave, while state boxes are
        ' upper-cased on Leave.
        AddHandler txtState1.Leave, AddressOf StateBox_Leave
        AddHandler txtState2.Leave, AddressOf StateBox_Leave

        AddHandler txtAmtOriginalIssue.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtPeriodicInterest.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtPenalty.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtFederalTax.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtMaketDiscount.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtAcquisition.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtUsTreasury.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtExpenses.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtBondPremium.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtExemptOID.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateTaxWithheld1.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateTaxWithheld2.Leave, AddressOf AmtBox_Leave

    End Sub

    ''' <summary>
    ''' Upper-cases whatever was typed, for example "ny" becomes "NY".
    ''' </summary>
    Private Sub StateBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim textBox As TextBox = DirectCast(sender, TextBox)
        Dim sStrr As String = textBox.Text
        textBox.Text = UCase(sStrr)
    End Sub

    ''' <summary>
    ''' Handles key presses for the control itself and every amount box. Digits, Backspace and "."
    ''' pass through, and anything else, such as "-" or ",", is swallowed. More than one period can
    ''' still be typed, and pasted text does not go through KeyPress.
    ''' </summary>
    Private Sub IrsForm1099oidUC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress, txtAmtBondPremium.KeyPress, txtAmtExemptOID.KeyPress, txtAmtUsTreasury.KeyPress, txtAmtExpenses.KeyPress, txtAmtAcquisition.KeyPress, txtAmtOriginalIssue.KeyPress, txtAmtPeriodicInterest.KeyPress, txtAmtMaketDiscount.KeyPress, txtAmtPenalty.KeyPress, txtAmtFederalTax.KeyPress, txtStateTaxWithheld1.KeyPress, txtStateTaxWithheld2.KeyPress
        If Not (Char.IsNumber(e.KeyChar) OrElse e.KeyChar = ControlChars.Back OrElse e.KeyChar = "."c) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' First stores the current row of the relevant grid: FillNum for the not-ready grid when
    ''' TransId is empty, otherwise ReadyFillNum, with 0 when there is no current cell. A blank
    ''' first name together with a blank city/state/zip means no recipient is loaded, so it opens a
    ''' new-recipient dialog. Otherwise it edits the current recipient.
    ''' </summary>
    Private Sub Recipient_Click(sender As Object, e As EventArgs) Handles txtCompanyName.Click, txtRecipientNameSuffix.Click, txtRecipientNameFirst.Click, txtRecipientNameLast.Click, txtRecipientNameMiddleInitial.Click, txtRecipientAddressLine1.Click, txtRecipientAddressLine2.Click, txtRecipientAddressCityStateZip.Click, txtFederalNum.Click
        ' The dereferences below need this control to be hosted on a DataList form, because
        ' TryCast yields Nothing otherwise.
        Dim dataListForm = TryCast(ParentForm, DataList)
        If String.IsNullOrEmpty(_VM.TransId) Then
            If dataListForm.dgvRecipFormsNotReadyForFiling.CurrentCell Is Nothing Then
                FillNum = 0
            Else

                FillNum = dataListForm.dgvRecipFormsNotReadyForFiling.CurrentCell.RowIndex
            End If

        Else
            If dataListForm.dgvRecipFormsReadyForFiling.CurrentCell Is Nothing Then
                ReadyFillNum = 0
            Else
                ReadyFillNum = dataListForm.dgvRecipFormsReadyForFiling.CurrentCell.RowIndex
            End If
        End If


        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) = True AndAlso String.IsNullOrEmpty(txtRecipientAddressCityStateZip.Text) = True Then
            Dim new1099VM = New Filer(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, Nothing, Filer.EntityTypeEnum.Recipient) With {.checkSave = "save", .StartPosition = FormStartPosition.CenterParent}

            If new1099VM.ShowDialog <> System.Windows.Forms.DialogResult.Cancel Then

                TryCast(ParentForm, DataList).CollectingRecipients()

                ResetPayerAndRecipientData()


                ' The control stays disabled until SetNewViewModelByBtn enables it again.
                Enabled = False

            End If
            ' Runs after the dialog closes, whether or not it was cancelled.
            new1099VM.checkSave = "return"
            Dim errList = new1099VM.SaveData()
            new1099VM.Dispose()

            If (errList.Count = 0) Then
                dataListForm.CollectingRecipients()

                ' With no save errors, the first not-ready row is selected, its cell 0 is taken as
                ' the recipient id, and its data is loaded and shown.
                If dataListForm.dgvRecipFormsNotReadyForFiling.Rows.Count > 0 Then
                    dataListForm.dgvRecipFormsNotReadyForFiling.Rows(0).Selected = True
                    Dim RecipId As System.Object = dataListForm.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value
                    _VM.RecipientId = CInt(dataListForm.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value)

                    ' Moving the current cell to column 1 of row 0 keeps the grid's current row in
                    ' step with the selection.
                    dataListForm.dgvRecipFormsNotReadyForFiling.CurrentCell = dataListForm.dgvRecipFormsNotReadyForFiling.Item(1, 0)

                    Me._VM.RetrieveRecipientData(RecipId, dataListForm.SelectedFiler.Id)
                    FillData()

                End If
            End If


        Else

            ' Edit path. It opens the recipient in FW2Recipient mode, then reloads payer and
            ' recipient data and refills the form whatever the dialog returned.
            Dim newRecipientVm = New RecipientVM(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, _VM.RecipientId)
            Dim newRecipientView = New Filer(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, newRecipientVm, Filer.EntityTypeEnum.FW2Recipient)
            newRecipientView.ShowDialog()
            newRecipientView.Dispose()
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()

            dataListForm.CollectingRecipients()
            ' Reselects the ready row remembered at the start. For example, if row 3 was current,
            ' row 3 is selected again after CollectingRecipients and its cell 0 becomes
            ' RecipientId, so the grid must still have at least that many rows.
            If Not String.IsNullOrEmpty(_VM.TransId) Then

                dataListForm.dgvRecipFormsReadyForFiling.Rows(ReadyFillNum).Selected = True
                dataListForm.dgvRecipFormsReadyForFiling.CurrentCell = dataListForm.dgvRecipFormsReadyForFiling.Item(1, ReadyFillNum)
                Dim RecipId As System.Object = dataListForm.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value
                _VM.RecipientId = CInt(dataListForm.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value)

                Me._VM.RetrieveRecipientData(RecipId, dataListForm.SelectedFiler.Id)
                FillData()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Opens the current parent filer in FFiler mode. The kind-of-payer and kind-of-employer lists
    ''' are bound before GetData runs, and the dialog is shown modally over this control.
    ''' </summary>
    Private Sub Payer_Click(sender As Object, e As EventArgs) Handles txtTaxpayerNo.Click, txtFilerAddressLine1.Click, txtFilerAddressLine2.Click, txtFilerAddressCityStateZip.Click, txtFilerPhone.Click, txtFilerName.Click
        Dim payerVm = New FilerVm(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm.Id)
        Dim payerView = New Filer(_CurrMdiHostVM, payerVm, Nothing, Filer.EntityTypeEnum.FFiler)
        ' The combos show each enum description ("Value") and keep the enum key ("Key") as the
        ' selected value.
        payerView.cboKindOfPayer.DataSource = Utilities.EnumUtil.GetListEnumDescriptions(Of KindOfPayerEnum)()
        payerView.cboKindOfPayer.DisplayMember = "Value"
        payerView.cboKindOfPayer.ValueMember = "Key"
        payerView.cboKindOfEmployer.DataSource = Utilities.EnumUtil.GetListEnumDescriptions(Of KindOfEmployerEnum)()
        payerView.cboKindOfEmployer.DisplayMember = "Value"
        payerView.cboKindOfEmployer.ValueMember = "Key"

        payerView.GetData()
        payerView.StartPosition = FormStartPosition.CenterParent
        payerView.ShowDialog(Me)
        payerView.Dispose()
        ' With no recipient first name and no company name, the form is set up blank under this
        ' payer. Otherwise the payer and recipient are reloaded and shown again.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) = True AndAlso String.IsNullOrEmpty(txtCompanyName.Text) = True Then
            SetNewViewModelByBtn(_VM.CurrRecipientVm.ParentFilerVm.Id)
        Else
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' Loads the payer given by filer, shows the payer fields and blanks the recipient and tax
    ''' parts. bChange is cleared last so that change events raised while filling and resetting do
    ''' not leave the form marked as edited. It also re-enables the control that Recipient_Click
    ''' disabled. The parameter is ByRef but is only read.
    ''' </summary>
    Public Sub SetNewViewModelByBtn(ByRef filer As Int32)
        payerId = filer
        _VM.RetrievePayerData(filer)
        FillPayerData()
        ResetOnlyRecipientData()
        ResetTaxData()
        bChange = False
        Me.Enabled = True
    End Sub

End Class
