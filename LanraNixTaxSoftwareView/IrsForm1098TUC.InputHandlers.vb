' Loads one 1098-T recipient record into this user control and handles its inputs: payer and tax
' rows that _VM retrieves into _BaseIrsFormVM's tables are copied into text boxes and check boxes,
' key and change handlers are wired, and clicks on payer or recipient boxes open Filer dialogs.
' SetViewModel and SetNewViewModelByBtn are the two load paths, and each ends by clearing bChange
' and re-enabling the control. After a dialog closes, the code reloads from the view model and
' asks the parent DataList to rebuild its grids. The state they share is _VM, the DtTax and
' DtFiler tables, bChange and the saved grid rows FillNum and ReadyFillNum.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.Utilities

Partial Public Class IrsForm1098TUC
    Inherits UserControl

    ''' <summary>
    ''' Reads only row 0 of DtTax and does nothing when the table is empty, so the controls keep
    ''' whatever ResetTaxData left in them and chkIsVoid stays as it was.
    ''' </summary>
    Private Sub FillTaxData()

        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            chkIsVoid.Enabled = True
            'Recipient info
            _VM.TransId = _BaseIrsFormVM.DtTax.Rows(0).Item("ClientId").ToString()
            txtAccountNumber.Text = _BaseIrsFormVM.DtTax.Rows(0).Item("AccountNumber").ToString()
            ' The Integer result converts to a CheckState, 1 being Checked and 0 Unchecked; these
            ' flag columns must not be DBNull, because CBool would throw on them.
            chkIsVoid.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0).Item("IsVoid")), 1, 0)
            chkIsCorrected.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0).Item("IsCorrected")), 1, 0)
            chkMethod.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0).Item("IsReportMethod")), 1, 0)
            chkGraduate.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0).Item("IsGraduate")), 1, 0)
            chkBegininJanuary.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0).Item("IsAcademicPeriod")), 1, 0)
            chkHalfTime.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0).Item("IsHalfTime")), 1, 0)
            ' IsSolicitedTIN is the only flag allowed to be DBNull here, and a null shows as
            ' unchecked.
            If (TypeOf (_BaseIrsFormVM.DtTax.Rows(0).Item("IsSolicitedTIN")) Is DBNull) Then
                chkIsSsnRecipient.CheckState = CheckState.Unchecked
            Else
                chkIsSsnRecipient.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0).Item("IsSolicitedTIN")), 1, 0)
            End If

            'Retrieve amounts
            txtAmountsBilled.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtRelatedExpenses").ToString())
            ' The box names do not match the columns: txtAmountsBilled takes AmtRelatedExpenses
            ' and txtQualifiledReceived takes AmtTuition, so keep the pairing when adding boxes.
            txtQualifiledReceived.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtTuition").ToString())
            txtAdjustmentsYear.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtAdjustments").ToString())
            txtScholarships.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtGrants").ToString())
            txtInsrefund.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtRefund").ToString())
            txtAdjustCsholarships.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtAdjustpriorYear").ToString())
        End If
    End Sub


    ''' <summary>
    ''' The order matters: payer data is retrieved before tax data, and the tax boxes are cleared
    ''' before filling, so a recipient with no tax row does not show the previous recipient's
    ''' amounts.
    ''' </summary>
    Public Sub SetViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer, ByRef trans As String)
        _VM.RetrievePayerData(filer)
        'fill _baseIrsFormVM.DtTax in order to get the VoidId when the data is collected
        _VM.RetrieveTaxData(currentRecipient, filer, trans)
        ResetTaxData()
        FillData()
        FillTaxData()
        'This flag let us know when something change in the form, used before closing
        bChange = False
        ' Re-enables the control, which the void and new-recipient paths disable.
        Me.Enabled = True
    End Sub
    ''' <summary>
    ''' Only the listed boxes get the shared change handlers; chkIsVoid, chkIsCorrected and
    ''' txtTaxpayerNo use their own Handles clauses. This runs from Load, and calling it again would
    ''' attach each handler a second time.
    ''' </summary>
    Private Sub SetEventHandlers()
        AddHandler chkMethod.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkGraduate.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkBegininJanuary.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkHalfTime.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsSsnRecipient.CheckedChanged, AddressOf CheckBox_CheckedChanged

        AddHandler txtAccountNumber.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmountsBilled.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtQualifiledReceived.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAdjustmentsYear.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtScholarships.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtInsrefund.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAdjustCsholarships.TextChanged, AddressOf TextBox_TextChanged

        ' Leave handling applies to the six amount boxes only, not to the account number.
        AddHandler txtAmountsBilled.Leave, AddressOf AmtBox_Leave
        AddHandler txtQualifiledReceived.Leave, AddressOf AmtBox_Leave
        AddHandler txtAdjustmentsYear.Leave, AddressOf AmtBox_Leave
        AddHandler txtScholarships.Leave, AddressOf AmtBox_Leave
        AddHandler txtInsrefund.Leave, AddressOf AmtBox_Leave
        AddHandler txtAdjustCsholarships.Leave, AddressOf AmtBox_Leave

    End Sub
    ''' <summary>
    ''' Blocks every typed character except digits, backspace and a dot, on the amount boxes and on
    ''' the control itself. It does not limit how many dots are typed, and Char.IsNumber also passes
    ''' non-ASCII digit characters.
    ''' </summary>
    Private Sub IrsForm1098TUC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress, txtAmountsBilled.KeyPress, txtQualifiledReceived.KeyPress, txtAdjustmentsYear.KeyPress, txtScholarships.KeyPress, txtInsrefund.KeyPress, txtAdjustCsholarships.KeyPress
        If Not Char.IsNumber(e.KeyChar) = True AndAlso e.KeyChar <> ChrW(Keys.Back) AndAlso e.KeyChar <> "." Then
            'This only allow number, backspace and . 
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Handlers are attached after bChange is cleared, on each load of the control.
    ''' </summary>
    Private Sub IrsFor1098TUC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LanraNix.Utilities.View.WinForms.Style.ChangeFormColors(Me)
        LanraNix.Utilities.View.WinForms.Style.ChangeControlColors(Me)
        bChange = False

        SetEventHandlers()
        lblFormYear.Text = _BaseVM.SoftwareTaxYear
    End Sub
    ''' <summary>
    ''' First saves the current row of the grid this record belongs to, the not-ready grid when
    ''' TransId is empty and the ready grid otherwise, using 0 when no cell is current. Then it
    ''' either captures a new recipient or edits the loaded one, and reloads the form from the
    ''' database either way.
    ''' </summary>
    Private Sub Recipient_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRecipientNameLast.Click, txtRecipientNameMiddleInitial.Click, txtRecipientNameFirst.Click, txtRecipientNameSuffix.Click, txtTaxpayerNo.Click, txtRecipientAddressLine1.Click, txtRecipientAddressLine2.Click, txtRecipientAddressCityStateZip.Click
        ' The parent form must be a DataList, since main is used below without a null check.
        Dim main = TryCast(Me.ParentForm, DataList)
        If String.IsNullOrEmpty(_VM.TransId) Then
            If (main.dgvRecipFormsNotReadyForFiling.CurrentCell Is Nothing) Then
                FillNum = 0
            Else
                FillNum = main.dgvRecipFormsNotReadyForFiling.CurrentCell.RowIndex()
            End If
        Else
            If main.dgvRecipFormsReadyForFiling.CurrentCell Is Nothing Then
                ReadyFillNum = 0
            Else
                ReadyFillNum = main.dgvRecipFormsReadyForFiling.CurrentCell.RowIndex()
            End If
        End If
        Dim recipientId As Object
        ' Empty first name and empty city/state/zip are taken to mean no recipient is loaded yet,
        ' so the Recipient-mode dialog starts with no recipient data.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtRecipientAddressCityStateZip.Text) Then
            Dim FilerCapData = New Filer(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, Nothing, Filer.EntityTypeEnum.Recipient) With {.checkSave = "save", .StartPosition = FormStartPosition.CenterParent}
            Dim result As DialogResult = FilerCapData.ShowDialog()

            ' Any result other than Cancel rebuilds the parent's grids, clears the payer and
            ' recipient boxes and disables the control until a record is chosen again.
            If result <> DialogResult.Cancel Then
                TryCast(Me.ParentForm, DataList).CollectingRecipients()

                ResetPayerAndRecipientData()
                Me.Enabled = False
            End If
            ' Whatever the dialog returned, SaveData runs again in "return" mode; an empty result
            ' list is what allows the first not-ready recipient to be selected and loaded.
            FilerCapData.checkSave = "return"
            Dim listNoValidate = FilerCapData.SaveData()
            FilerCapData.Dispose()

            If listNoValidate.Count = 0 Then
                main.CollectingRecipients()
                If main.dgvRecipFormsNotReadyForFiling.Rows.Count > 0 Then
                    main.dgvRecipFormsNotReadyForFiling.Rows(0).Selected = True
                    recipientId = main.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value
                    _VM.RecipientId = main.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value
                    'Set the current cell into the special one
                    main.dgvRecipFormsNotReadyForFiling.CurrentCell = main.dgvRecipFormsNotReadyForFiling(1, 0)
                    ' The new recipient's Id is read from cell 0 of the selected row and loaded
                    ' with the parent's selected filer.
                    _VM.RetrieveRecipientData(recipientId, main.SelectedFiler.Id)
                    FillData()
                End If
            End If
        Else
            ' The dialog is opened in FW2Recipient mode on a RecipientVM built for the current
            ' RecipientId.
            Dim recipientData As New RecipientVM(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, _VM.RecipientId)
            Dim FWCapData = New Filer(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, recipientData, Filer.EntityTypeEnum.FW2Recipient)
            FWCapData.ShowDialog()
            FWCapData.Dispose()
            ' Payer and recipient are both reloaded, so edits made in the dialog show up on the
            ' form.
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()
            main.CollectingRecipients()
            ' CollectingRecipients rebuilds the grids, so the row saved in ReadyFillNum is
            ' reselected; the ready grid must still hold at least ReadyFillNum + 1 rows.
            If (Not String.IsNullOrEmpty(_VM.TransId)) Then
                main.dgvRecipFormsReadyForFiling.Rows(ReadyFillNum).Selected = True
                'Set the current cell into the special one
                main.dgvRecipFormsReadyForFiling.CurrentCell = main.dgvRecipFormsReadyForFiling(1, ReadyFillNum)
                recipientId = main.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value
                _VM.RecipientId = main.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value
                _VM.RetrieveRecipientData(recipientId, main.SelectedFiler.Id)
                FillData()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the payer dialog in FFiler mode on a FilerVm loaded by the current parent filer Id.
    ''' The two combo boxes are bound to enum Key/Value lists before GetData is called.
    ''' </summary>
    Private Sub Payer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFederalNum.Click, txtFilerName.Click, txtFilerAddressLine1.Click, txtFilerAddressLine2.Click, txtFilerAddressCityStateZip.Click, txtFilerPhone.Click
        Dim payerVm As New FilerVm(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm.Id)
        Dim FilerData = New Filer(_CurrMdiHostVM, payerVm, Nothing, Filer.EntityTypeEnum.FFiler)
        With FilerData.cboKindOfPayer
            .DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfPayerEnum)()
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With
        With FilerData.cboKindOfEmployer
            .DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfEmployerEnum)()
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With
        FilerData.GetData()
        FilerData.StartPosition = FormStartPosition.CenterParent
        FilerData.ShowDialog(Me)
        FilerData.Dispose()

        ' With no recipient loaded, only payer data is reloaded and the recipient and tax boxes
        ' are cleared. Otherwise both payer and recipient are refreshed.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtRecipientAddressCityStateZip.Text) Then
            SetNewViewModelByBtn(_VM.CurrRecipientVm.ParentFilerVm.Id)
        Else
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()
        End If
    End Sub
    ''' <summary>
    ''' Payer-only load path: fills the payer boxes and clears the recipient and tax boxes, leaving
    ''' the form unchanged and enabled.
    ''' </summary>
    Public Sub SetNewViewModelByBtn(ByRef filer As Integer)
        _VM.RetrievePayerData(filer)
        FillPayerData()
        ResetOnlyRecipientData()
        ResetTaxData()
        bChange = False
        Me.Enabled = True
    End Sub
    ''' <summary>
    ''' Copies row 0 of DtFiler into the current recipient's ParentFilerVm, creating any missing
    ''' nested object first, then shows those values in the payer boxes. An empty DtFiler leaves the
    ''' boxes untouched.
    ''' </summary>
    Private Sub FillPayerData()
        'This code verifies if there is a not configured payer, in order to prevent 
        'a malfunction of the UC.
        If _VM.CurrRecipientVm Is Nothing Then
            _VM.CurrRecipientVm = New RecipientVM()
        End If
        'This code verifies if the payer was taken or not from DB
        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            'This code verifies if Parentfiler exists or not, in order to prevent a malfunction of the UC.
            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm = New FilerVm()
            End If

            ' THis code fill payer data 
            _VM.CurrRecipientVm.ParentFilerVm.IsTaxIdSsn = _BaseIrsFormVM.DtFiler.Rows(0).Item("IsTaxIdSSN").ToString()
            ' BusinessEntityId and Id both take the Id column here, but Id is overwritten with the
            ' filerId column at the end.
            _VM.CurrRecipientVm.ParentFilerVm.BusinessEntityId = _BaseIrsFormVM.DtFiler.Rows(0).Item("Id").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.Id = _BaseIrsFormVM.DtFiler.Rows(0).Item("Id").ToString()
            ' The stored TaxId is decrypted before it is kept and shown in txtFederalNum.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0).Item("TaxId").ToString())
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0).Item("EntityName1").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0).Item("EntityName2").ToString()

            'This code verifies if EntityAddress exists or not, in order to prevent a malfunction of the UC.
            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo()
            End If
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStreetLine1").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStreetLine2").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressCity").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressCountryCode").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStateOrProvince").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressPostalCode").ToString()
            'This code verifies if the Phone exists or not, in order to prevent a malfunction of the UC.
            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM()
            End If
            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0).Item("Phone").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0).Item("CompKindOfPayer").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0).Item("CompKindOfEmployer").ToString()

            txtFederalNum.Text = (_VM.CurrRecipientVm.ParentFilerVm.TaxId)
            ' The two name parts are joined with one space, so an empty EntityName2 leaves a
            ' trailing space.
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " & _VM.CurrRecipientVm.ParentFilerVm.EntityName2
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1.ToString()
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2.ToString()
            ' With an empty state, the comma after it becomes a space: City "Springfield", country
            ' "US", postal "12345" gives "Springfield,  US, 12345". With state "IL" it gives
            ' "Springfield, IL, US, 12345".
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City _
        & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & " " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City _
        & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If

            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number.ToString()

            ' Id is replaced with filerId only after the boxes are filled; later reloads pass this
            ' Id to RetrievePayerData.
            _VM.CurrRecipientVm.ParentFilerVm.Id = _BaseIrsFormVM.DtFiler.Rows(0).Item("filerId").ToString()
        End If

    End Sub
    ''' <summary>
    ''' Clears the recipient boxes only; the payer and tax boxes keep their values.
    ''' </summary>
    Private Sub ResetOnlyRecipientData()
        txtRecipientNameFirst.Text = String.Empty
        txtRecipientNameMiddleInitial.Text = String.Empty
        txtRecipientNameLast.Text = String.Empty
        txtRecipientNameSuffix.Text = String.Empty
        txtTaxpayerNo.Text = String.Empty
        txtRecipientAddressLine1.Text = String.Empty
        txtRecipientAddressLine2.Text = String.Empty
        txtRecipientAddressCityStateZip.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Only checking the box acts, and unchecking does nothing. On Yes the record is deleted, the
    ''' grids are rebuilt, the tax boxes are cleared and the control and the parent's Save button
    ''' are disabled.
    ''' </summary>
    Private Sub chkIsVoid_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsVoid.CheckedChanged
        If chkIsVoid.Checked = True Then
            If (MsgBox("Are you sure you want to delete this 1098T transaction?", vbYesNo + vbCritical, "1098T")) = vbYes Then
                Delete()
                Dim main = TryCast(Me.ParentForm, DataList)
                main.CollectingRecipients()
                ResetTaxData()
                bChange = False
                main.IrsForm1098TUC1.Enabled = False
                main.btnSave.Enabled = False
            Else
                ' Unchecking raises this event again, but Checked is then False, so no second
                ' prompt appears.
                chkIsVoid.CheckState = CheckState.Unchecked
            End If
        End If
    End Sub

    Private Sub txtTaxpayerNo_TextChanged(sender As Object, e As EventArgs) Handles txtTaxpayerNo.TextChanged

    End Sub

    ''' <summary>
    ''' The check state has already toggled when Click runs, so the message shows only when the box
    ''' is turned on.
    ''' </summary>
    Private Sub chkIsCorrected_Click(sender As Object, e As EventArgs) Handles chkIsCorrected.Click
        If chkIsCorrected.Checked = True Then
            Dim cm = New CorrectMessage()
            cm.ShowDialog(Me)
        End If
    End Sub

End Class
