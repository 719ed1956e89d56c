' Wires the input events of a 1099-PATR entry control and handles clicks that open a Filer dialog
' for the payer or the recipient. Text boxes share a TextChanged handler, the amount boxes also
' share a Leave handler, and KeyPress filters drop unwanted keystrokes. After a dialog closes, the
' handlers reload data through _VM and repaint the fields with FillData or FillPayerData. The grid
' selection in the parent DataList is saved in FillNum or ReadyFillNum before the dialog and
' restored afterwards. The shared state is _VM, the bChange flag and the parent form, which must
' be a DataList.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.Utilities

Partial Public Class IrsForm1099PATRUC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The ten amount boxes get both TextBox_TextChanged and AmtBox_Leave. txtAccountNumber and
    ''' txtOtherCredits get only TextChanged. AddHandler does not skip duplicates, so a second call
    ''' would make each handler run twice per event.
    ''' </summary>
    Private Sub SetEventHandlers()
        AddHandler chkIsCorrected.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsSecondTaxIdNotice.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler txtAccountNumber.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtPatronage.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtNonPatronage.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtPerUnit.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtFederalTax.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtRedemption.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtInvestment.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtWorkCredit.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtDomestic.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtAdjustment.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtOtherCredits.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtOtherCredits.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtPatronage.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtNonPatronage.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtPerUnit.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtFederalTax.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtRedemption.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtInvestment.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtWorkCredit.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtDomestic.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtAdjustment.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtOtherCredits.Leave, AddressOf AmtBox_Leave
    End Sub

    ''' <summary>
    ''' Upper-cases the text of whichever TextBox raised the event. DirectCast throws
    ''' InvalidCastException if the sender is any other type. Assigning .Text raises that box's
    ''' TextChanged.
    ''' </summary>
    Private Sub StateBox_Leave(sender As Object, e As EventArgs)
        With DirectCast(sender, System.Windows.Forms.TextBox)
            Dim sKeep As String = .Text
            .Text = UCase(sKeep)

        End With
    End Sub

    ''' <summary>
    ''' Lets through only characters for which Char.IsNumber is true, backspace and '.'. Any other
    ''' key is marked Handled so the box never inserts it. Because Me.KeyPress is listed here and in
    ''' the letter filter below, both filters run for key presses on the control itself.
    ''' </summary>
    Private Sub IrsForm1099ptarUC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAmtPatronage.KeyPress, txtAmtNonPatronage.KeyPress, txtAmtPerUnit.KeyPress, txtAmtRedemption.KeyPress, txtAmtDomestic.KeyPress, txtAmtFederalTax.KeyPress, txtAmtInvestment.KeyPress, txtAmtWorkCredit.KeyPress, txtAmtAdjustment.KeyPress, txtAmtOtherCredits.KeyPress, Me.KeyPress
        If Not (Char.IsNumber(e.KeyChar) Or e.KeyChar = Microsoft.VisualBasic.vbBack Or e.KeyChar = ".") Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Lets through letters, backspace, space and apostrophe. Any other key is marked Handled and
    ''' discarded.
    ''' </summary>
    Private Sub IrsForm1099ptarUC_KeyPressletter(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If Not (Char.IsLetter(e.KeyChar) Or e.KeyChar = Microsoft.VisualBasic.vbBack Or e.KeyChar = " " Or e.KeyChar = "'") Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' An empty first name together with an empty city/state/zip is treated as "no recipient yet".
    ''' In that case a Filer dialog in Recipient mode adds one. Otherwise the current recipient is
    ''' edited in FW2Recipient mode, and both payer and recipient are reloaded and refilled.
    ''' </summary>
    Private Sub Recipient_Click(sender As Object, e As EventArgs) Handles txtRecipientAddressLine1.Click, txtRecipientAddressLine2.Click, txtFederalNum.Click, txtRecipientAddressCityStateZip.Click, txtCompanyName.Click, txtRecipientNameFirst.Click, txtRecipientNameLast.Click, txtRecipientNameSuffix.Click, txtRecipientNameMiddleInitial.Click
        ' The rest of this handler requires ParentForm to be a DataList. Otherwise TryCast yields
        ' Nothing and the first grid access throws NullReferenceException.
        Dim datalist As DataList = TryCast(ParentForm, DataList)
        ' An empty TransId selects the not-ready grid, otherwise the ready grid. The current row
        ' index is remembered, or 0 when no cell is current.
        If String.IsNullOrEmpty(_VM.TransId) = True Then
            If datalist.dgvRecipFormsNotReadyForFiling.CurrentCell Is Nothing Then
                FillNum = 0

            Else
                FillNum = datalist.dgvRecipFormsNotReadyForFiling.CurrentCell.RowIndex
            End If

        Else
            If datalist.dgvRecipFormsReadyForFiling.CurrentCell Is Nothing Then
                ReadyFillNum = 0
            Else
                ReadyFillNum = datalist.dgvRecipFormsReadyForFiling.CurrentCell.RowIndex
            End If
        End If
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtRecipientAddressCityStateZip.Text) Then
            Dim filerForm As Filer = New Filer(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, Nothing, Filer.EntityTypeEnum.Recipient)

            filerForm.checkSave = "save"
            filerForm.StartPosition = FormStartPosition.CenterParent
            Dim result As DialogResult = filerForm.ShowDialog()

            ' Any result other than Cancel refreshes the recipient lists, clears the payer and
            ' recipient fields and disables this control.
            If (result <> System.Windows.Forms.DialogResult.Cancel) Then
                TryCast(Me.ParentForm, DataList).CollectingRecipients()
                ResetPayerAndRecipientData()
                Me.Enabled = False
            End If
            ' SaveData is called after the dialog has closed, with checkSave switched to "return".
            ' An empty result is what triggers reselecting the first not-ready row.
            filerForm.checkSave = "return"
            If filerForm.SaveData().Count = 0 Then
                datalist.CollectingRecipients()
                If Not datalist.dgvRecipFormsNotReadyForFiling.Rows.Count <= 0 Then
                    datalist.dgvRecipFormsNotReadyForFiling.Rows(0).Selected = True
                    ' recId stays the raw cell value for RetrieveRecipientData, while RecipientId
                    ' takes its Integer conversion. Column 0 of the grid holds the recipient id.
                    Dim recId = datalist.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value
                    _VM.RecipientId = CType(datalist.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value, Integer)
                    ' The grid's current cell is set on column 1 of row 0.
                    datalist.dgvRecipFormsNotReadyForFiling.CurrentCell = datalist.dgvRecipFormsNotReadyForFiling.Item(1, 0)
                    _VM.RetrieveRecipientData(recId, datalist.SelectedFiler.Id)
                    FillData()
                End If
            End If
            filerForm.Dispose()

        Else
            Dim rvm As New RecipientVM(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, _VM.RecipientId)
            Dim filerForm As Filer = New Filer(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, rvm, Filer.EntityTypeEnum.FW2Recipient)
            filerForm.ShowDialog()
            filerForm.Dispose()
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)
            'Get the updated data and fill it
            FillData()
            datalist.CollectingRecipients()

            ' Only the ready grid has its row restored. This relies on ReadyFillNum still being
            ' inside the reloaded grid, or Rows(ReadyFillNum) throws ArgumentOutOfRangeException.
            If Not String.IsNullOrEmpty(_VM.TransId) = True Then
                datalist.dgvRecipFormsReadyForFiling.Rows(ReadyFillNum).Selected = True
                datalist.dgvRecipFormsReadyForFiling.CurrentCell = datalist.dgvRecipFormsReadyForFiling.Item(1, ReadyFillNum)
                Dim recId = datalist.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value
                _VM.RecipientId = CType(datalist.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value, Integer)
                _VM.RetrieveRecipientData(recId, datalist.SelectedFiler.Id)
                FillData()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Opens the payer in FFiler mode on a fresh FilerVm built from the parent filer id. Both combo
    ''' boxes are bound to enum description lists, showing "Value" and storing "Key", before GetData
    ''' runs.
    ''' </summary>
    Private Sub Payer_Click(sender As Object, e As EventArgs) Handles txtFilerName.Click, txtFilerAddressLine1.Click, txtFilerAddressLine2.Click, txtFilerAddressCityStateZip.Click, txtFilerPhone.Click, txtTaxpayerNo.Click
        Dim fVM = New FilerVm(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm.Id)
        Dim filerForm As Filer = New Filer(_CurrMdiHostVM, fVM, Nothing, Filer.EntityTypeEnum.FFiler)

        filerForm.cboKindOfPayer.DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfPayerEnum)
        filerForm.cboKindOfPayer.DisplayMember = "Value"
        filerForm.cboKindOfPayer.ValueMember = "Key"
        filerForm.cboKindOfEmployer.DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfEmployerEnum)
        filerForm.cboKindOfEmployer.DisplayMember = "Value"
        filerForm.cboKindOfEmployer.ValueMember = "Key"
        filerForm.GetData()
        filerForm.StartPosition = FormStartPosition.CenterParent
        filerForm.ShowDialog(Me)
        filerForm.Dispose()

        ' With neither a recipient name nor a company name, only the payer is reloaded and the
        ' recipient and tax fields are cleared. Otherwise both records are reloaded and the form
        ' is refilled.
        If (String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtCompanyName.Text)) Then
            SetNewViewModelByBtn(_VM.CurrRecipientVm.ParentFilerVm.Id)
        Else
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()
        End If
    End Sub
    ''' <summary>
    ''' RetrievePayerData must run first because FillPayerData reads _VM.DtFiler. bChange is reset
    ''' so the cleared fields do not count as edits. The ByRef argument is never assigned here.
    ''' </summary>
    Sub SetNewViewModelByBtn(ByRef filer As Integer)
        _VM.RetrievePayerData(filer)
        FillPayerData()
        ResetOnlyRecipientData()
        ResetTaxData()
        bChange = False
        Me.Enabled = True
    End Sub
    ''' <summary>
    ''' Copies the first DtFiler row into the parent filer view model and the payer text boxes.
    ''' Missing recipient, filer, address and phone objects are created first. With no rows, only a
    ''' missing CurrRecipientVm is created and the fields keep their text.
    ''' </summary>
    Private Sub FillPayerData()
        If _VM.CurrRecipientVm Is Nothing Then
            _VM.CurrRecipientVm = New RecipientVM
        End If

        If _VM.DtFiler.Rows.Count > 0 Then
            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm = New FilerVm
            End If
            ' TaxId is stored encrypted and is decrypted before it reaches the view model and
            ' txtTaxpayerNo.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = CStr(DataEncryption.Decrypt(_VM.DtFiler.Rows(0)("TaxId").ToString))
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _VM.DtFiler.Rows(0)("EntityName1").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _VM.DtFiler.Rows(0)("EntityName2").ToString
            txtTaxpayerNo.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' The two names are always joined by a space. For example, EntityName1 "Acme Co-op"
            ' with an empty EntityName2 gives "Acme Co-op " with a trailing space.
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 + " " + _VM.CurrRecipientVm.ParentFilerVm.EntityName2

            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo
            End If
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _VM.DtFiler.Rows(0)("AddressStreetLine1").ToString
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _VM.DtFiler.Rows(0)("AddressStreetLine2").ToString
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _VM.DtFiler.Rows(0)("AddressCity").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _VM.DtFiler.Rows(0)("AddressStateOrProvince").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _VM.DtFiler.Rows(0)("AddressCountryCode").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _VM.DtFiler.Rows(0)("AddressPostalCode").ToString


            ' With City "Springfield", state "IL" and postal code "62701", the result is
            ' "Springfield, IL, " plus the GetCountry result plus ", 62701". With an empty state,
            ' the branch above gives "Springfield,  " (two spaces) before the country.
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince + " " + _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince + ", " + _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If

            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM
            End If
            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _VM.DtFiler.Rows(0)("Phone").ToString
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number
            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _VM.DtFiler.Rows(0)("CompKindOfPayer").ToString
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _VM.DtFiler.Rows(0)("CompKindOfEmployer").ToString
            ' The filerId column is converted from its string form, so an empty or non-numeric
            ' value throws InvalidCastException.
            _VM.CurrRecipientVm.ParentFilerVm.Id = CType(_VM.DtFiler.Rows(0)("filerId").ToString, Integer)
        End If

    End Sub
    ''' <summary>
    ''' Clears only the nine recipient boxes. Tax amounts are cleared separately by ResetTaxData.
    ''' </summary>
    Private Sub ResetOnlyRecipientData()
        'Refresh recipient data

        txtRecipientNameFirst.Text = String.Empty
        txtRecipientNameMiddleInitial.Text = String.Empty
        txtRecipientNameLast.Text = String.Empty
        txtRecipientNameSuffix.Text = String.Empty
        txtFederalNum.Text = String.Empty
        txtRecipientAddressLine1.Text = String.Empty
        txtRecipientAddressLine2.Text = String.Empty
        txtRecipientAddressCityStateZip.Text = String.Empty
        txtCompanyName.Text = String.Empty

    End Sub

    ''' <summary>
    ''' Acts only when the box becomes checked. Yes deletes the transaction, refreshes the lists,
    ''' clears the tax fields, marks the form unchanged and disables this control and the Save
    ''' button. No unchecks the box, which re-enters this handler with Checked false and so does
    ''' nothing.
    ''' </summary>
    Private Sub chkIsVoid_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsVoid.CheckedChanged
        If chkIsVoid.Checked Then
            If MsgBox("Are you sure you want to delete this 1099PATR transaction?", MsgBoxStyle.Critical + vbYesNo, "1099PATR") = MsgBoxResult.Yes Then
                Delete()
                Dim datalist As DataList = TryCast(Me.ParentForm, DataList)
                datalist.CollectingRecipients()
                ResetTaxData()
                bChange = False
                datalist.IrsForm1099PATRUC1.Enabled = False
                datalist.btnSave.Enabled = False
            Else
                chkIsVoid.CheckState = CheckState.Unchecked
            End If
        End If
    End Sub
End Class
