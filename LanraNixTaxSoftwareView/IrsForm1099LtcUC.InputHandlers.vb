' Handles user input for a 1099-LTC entry control: it wires change handlers, limits keystrokes in
' the amount boxes, auto-formats the certified-date box, and opens payer and recipient edit
' dialogs. Clicking a recipient or payer field opens a Filer dialog, then reloads data through
' _VM, refills the form and refreshes the hosting DataList's grids, reselecting a row position
' saved before the dialog opened. The code shares _VM, _BaseIrsFormVM, FillNum, ReadyFillNum,
' changeCode and bChange with the rest of the class. The date box depends on KeyDown storing the
' key code before TextChanged reads it.
Imports System.Math
Imports LanraNix.Utilities
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.Enums

Partial Public Class IrsForm1099LtcUC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Each call adds another subscription, so calling this more than once makes every handler run
    ''' that many times per event.
    ''' </summary>
    Private Sub SetEventHandlers()
        AddHandler Me.chkIsCorrected.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler Me.chkIsQualifiedContract.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler Me.chkIsPerDiem.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler Me.chkIsReimbursed.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler Me.chkIsChronically.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler Me.chkIsTerminally.CheckedChanged, AddressOf CheckBox_CheckedChanged

        AddHandler Me.DtpCertified.TextChanged, AddressOf TextBox_TextChanged
        AddHandler Me.txtAccountNumber.TextChanged, AddressOf TextBox_TextChanged
        AddHandler Me.txtAmtGrossBenefits.TextChanged, AddressOf TextBox_TextChanged
        AddHandler Me.txtAmtDeathBenefits.TextChanged, AddressOf TextBox_TextChanged
        AddHandler Me.txtInsuredTaxId.TextChanged, AddressOf TextBox_TextChanged
        AddHandler Me.txtInsuredName1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler Me.txtInsuredName2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler Me.txtInsuredAddress1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler Me.txtInsuredAddress2.TextChanged, AddressOf TextBox_TextChanged


        ' These four boxes already have CheckBox_CheckedChanged attached above; a handler added
        ' with AddHandler runs in the order it was added, so that handler runs first on each
        ' change.
        AddHandler Me.chkIsPerDiem.CheckedChanged, AddressOf CheckBox3And5_Checked
        AddHandler Me.chkIsReimbursed.CheckedChanged, AddressOf CheckBox3And5_Checked
        AddHandler Me.chkIsChronically.CheckedChanged, AddressOf CheckBox3And5_Checked
        AddHandler Me.chkIsTerminally.CheckedChanged, AddressOf CheckBox3And5_Checked


        AddHandler txtAmtGrossBenefits.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtDeathBenefits.Leave, AddressOf AmtBox_Leave
    End Sub
    Private Sub StateBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim StateBox = CType(sender, System.Windows.Forms.TextBox)
        Dim s As String = StateBox.Text
        ' Assigning Text raises TextChanged even when only the letter case changes.
        StateBox.Text = UCase(s)

    End Sub

    Private Sub IrsForm1099intUC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmtGrossBenefits.KeyPress, txtAmtDeathBenefits.KeyPress, Me.KeyPress
        ' Allows only characters for which Char.IsNumber is true, backspace and '.'; for example
        ' "5" is accepted and "a" is discarded by setting Handled. The character is checked alone,
        ' so the number of periods is not limited here.
        If Not (Char.IsNumber(e.KeyChar) OrElse e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) OrElse e.KeyChar = CChar(".")) Then e.Handled = True

    End Sub
    Private Sub Recipient_Click(sender As Object, e As EventArgs) Handles txtFederalNum.Click, txtRecipientAddressLine1.Click, txtRecipientAddressLine2.Click, txtRecipientAddressCityStateZip.Click, txtCompanyName.Click, txtRecipientNameSuffix.Click, txtRecipientNameFirst.Click, txtRecipientNameLast.Click, txtRecipientNameMiddleInitial.Click
        ' The control must be hosted on a DataList form, because pass is used below without a
        ' Nothing check.
        Dim pass As DataList = TryCast(Me.ParentForm, DataList)

        ' An empty TransId selects the not-ready grid, and a non-empty one selects the ready grid.
        ' The current row is saved so it can be reselected after the lists are rebuilt, with 0
        ' used when no cell is current.
        If (String.IsNullOrEmpty(_VM.TransId)) Then
            If (pass.dgvRecipFormsNotReadyForFiling.CurrentCell Is Nothing) Then
                FillNum = 0
            Else
                FillNum = pass.dgvRecipFormsNotReadyForFiling.CurrentCell.RowIndex
            End If
        Else
            If pass.dgvRecipFormsReadyForFiling.CurrentCell Is Nothing Then
                ReadyFillNum = 0
            Else
                ReadyFillNum = pass.dgvRecipFormsReadyForFiling.CurrentCell.RowIndex
            End If
        End If
        ' A blank first name and city/state/zip line is treated as having no recipient, so a
        ' dialog for creating one is opened instead of an edit dialog.
        If (String.IsNullOrEmpty(Me.txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(Me.txtRecipientAddressCityStateZip.Text)) Then
            Dim dialog As New Filer(Me._CurrMdiHostVM, Me._VM.CurrRecipientVm.ParentFilerVm, Nothing, Filer.EntityTypeEnum.Recipient) With {
                .checkSave = "save",
                .StartPosition = FormStartPosition.CenterParent
                }


            ' On any result other than Cancel, the recipient lists are rebuilt and the form is
            ' cleared and disabled until a recipient is chosen.
            If dialog.ShowDialog() <> DialogResult.Cancel Then
                TryCast(Me.ParentForm, DataList).CollectingRecipients()
                ResetPayerAndRecipientData()
                Me.Enabled = False
            End If

            dialog.checkSave = "return"

            ' SaveData runs after the dialog has closed but before Dispose, with checkSave
            ' switched to "return". An empty result reloads the lists and loads the first
            ' not-ready row.
            If dialog.SaveData().Count = 0 Then

                pass.CollectingRecipients()
                If (pass.dgvRecipFormsNotReadyForFiling.Rows.Count > 0) Then
                    pass.dgvRecipFormsNotReadyForFiling.Rows(0).Selected = True
                    ' The first-column value is used both as the numeric RecipientId and as the
                    ' key passed to RetrieveRecipientData.
                    Dim ssn As Object = pass.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value

                    _VM.RecipientId = CInt(pass.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value)

                    pass.dgvRecipFormsNotReadyForFiling.CurrentCell = pass.dgvRecipFormsNotReadyForFiling(1, 0)
                    _VM.RetrieveRecipientData(ssn, pass.SelectedFiler.Id)
                    FillData()
                End If
            End If
            dialog.Dispose()
        Else
            ' An existing recipient is edited in FW2Recipient mode. Payer and recipient are then
            ' reloaded, because either may have changed in the dialog.
            Dim thisRecipientVm As New RecipientVM(Me._CurrMdiHostVM, Me._VM.CurrRecipientVm.ParentFilerVm, _VM.RecipientId)

            Dim dialog As New Filer(Me._CurrMdiHostVM, Me._VM.CurrRecipientVm.ParentFilerVm, thisRecipientVm, Filer.EntityTypeEnum.FW2Recipient)
            dialog.ShowDialog()
            dialog.Dispose()
            _VM.RetrievePayerData(Me._VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(Me._VM.CurrRecipientVm.Id, Me._VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()
            pass.CollectingRecipients()
            ' The list rebuild resets the ready grid's selection, so the row saved at the start is
            ' reselected. That row index must still exist after the rebuild.
            If (String.IsNullOrEmpty(_VM.TransId) = False) Then
                pass.dgvRecipFormsReadyForFiling.Rows(ReadyFillNum).Selected = True
                pass.dgvRecipFormsReadyForFiling.CurrentCell = pass.dgvRecipFormsReadyForFiling(1, ReadyFillNum)
                Dim ssn As Object = pass.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value

                _VM.RecipientId = CInt(pass.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value)

                _VM.RetrieveRecipientData(ssn, pass.SelectedFiler.Id)
                FillData()
            End If
        End If
    End Sub

    Private Sub Payer_Click(sender As Object, e As EventArgs) Handles txtFilerName.Click, txtFilerAddressLine1.Click, txtFilerAddressLine2.Click, txtFilerAddressCityStateZip.Click, txtFilerPhone.Click, txtTaxpayerNo.Click
        Dim filer1 As Integer = Me._VM.CurrRecipientVm.ParentFilerVm.Id
        Dim thisFilerVm As New FilerVm(Me._CurrMdiHostVM, filer1)

        ' Both combo boxes are bound to Key/Value pairs built from enum descriptions, showing
        ' Value and storing Key, before GetData is called.
        Dim PayerDialog = New Filer(Me._CurrMdiHostVM, thisFilerVm, Nothing, Filer.EntityTypeEnum.FFiler)
        PayerDialog.cboKindOfPayer.DataSource = Utilities.EnumUtil.GetListEnumDescriptions(Of KindOfPayerEnum)()
        PayerDialog.cboKindOfPayer.DisplayMember = "Value"
        PayerDialog.cboKindOfPayer.ValueMember = "Key"
        PayerDialog.cboKindOfEmployer.DataSource = Utilities.EnumUtil.GetListEnumDescriptions(Of KindOfEmployerEnum)()
        PayerDialog.cboKindOfEmployer.DisplayMember = "Value"
        PayerDialog.cboKindOfEmployer.ValueMember = "Key"
        PayerDialog.GetData()
        PayerDialog.StartPosition = FormStartPosition.CenterParent
        PayerDialog.ShowDialog(Me)
        PayerDialog.Dispose()

        ' With no recipient name and no company, the form is reset to a new entry under this
        ' payer. Otherwise payer and recipient are reloaded and shown again.
        If String.IsNullOrEmpty(Me.txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(Me.txtCompanyName.Text) Then
            SetNewViewModelByBtn(Me._VM.CurrRecipientVm.ParentFilerVm.Id)
        Else
            _VM.RetrievePayerData(Me._VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(Me._VM.CurrRecipientVm.Id, Me._VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()
        End If

    End Sub
    ''' <summary>
    ''' The ByRef filer argument is only read, never changed here.
    ''' </summary>
    Public Sub SetNewViewModelByBtn(ByRef filer As Integer)
        Me._VM.RetrievePayerData(filer)

        Me.FillPayerData()
        Me.ResetOnlyRecipientData()
        Me.ResetTaxData()

        ' bChange is cleared after the resets, so the field changes they cause are not counted as
        ' unsaved edits. Enabling the control reverses the disabling done in Recipient_Click.
        Me.bChange = False

        Me.Enabled = True

    End Sub
    Private Sub FillPayerData()

        ' Missing view models are created before their fields are assigned, so each assignment
        ' below has an object to write to.
        If Me._VM.CurrRecipientVm Is Nothing Then
            Me._VM.CurrRecipientVm = New RecipientVM
        End If

        ' Only row 0 of DtFiler is read. With no rows, nothing on the form changes.
        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then

            If Me._VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                Me._VM.CurrRecipientVm.ParentFilerVm = New FilerVm
            End If

            ' The stored TaxId is decrypted before it is shown.
            Me._VM.CurrRecipientVm.ParentFilerVm.TaxId = CStr(DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0)("TaxId").ToString()))
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName1").ToString()
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName2").ToString()


            Me.txtTaxpayerNo.Text = Me._VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' Joined with a single space, so an empty EntityName2 leaves a trailing space.
            Me.txtFilerName.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " & Me._VM.CurrRecipientVm.ParentFilerVm.EntityName2

            If Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo()
            End If

            Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine1").ToString()
            Me.txtFilerAddressLine1.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine2").ToString()
            Me.txtFilerAddressLine2.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCity").ToString()
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStateOrProvince").ToString()
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCountryCode").ToString()
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressPostalCode").ToString()
            ' The two branches differ only in the separator after the state. City "Austin", state
            ' "TX" and postal "78701" give "Austin, TX, <country>, 78701". An empty state gives
            ' "Austin,  <country>, 78701", with a comma followed by two spaces.
            If (String.IsNullOrEmpty(Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince)) Then
                Me.txtFilerAddressCityStateZip.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince &
                    " " & Me._VM.GetCountry(Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                Me.txtFilerAddressCityStateZip.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince &
                    ", " & Me._VM.GetCountry(Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If

            If Me._VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then
                Me._VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM()
            End If

            Me._VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0)("Phone").ToString()
            Me.txtFilerPhone.Text = Me._VM.CurrRecipientVm.ParentFilerVm.Phone.Number
            Me._VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfPayer").ToString()
            Me._VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfEmployer").ToString()

            ' The Id is set last. CInt raises an error if filerId does not hold an integer string.
            Me._VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_BaseIrsFormVM.DtFiler.Rows(0)("filerId").ToString())

        End If
    End Sub
    ''' <summary>
    ''' Clears only the recipient boxes; payer and tax fields are left as they are. Each cleared box
    ''' raises TextChanged.
    ''' </summary>
    Private Sub ResetOnlyRecipientData()

        Me.txtRecipientNameFirst.Text = String.Empty
        Me.txtRecipientNameMiddleInitial.Text = String.Empty
        Me.txtRecipientNameLast.Text = String.Empty
        Me.txtRecipientNameSuffix.Text = String.Empty


        Me.txtFederalNum.Text = String.Empty
        Me.txtRecipientAddressLine1.Text = String.Empty
        Me.txtRecipientAddressLine2.Text = String.Empty
        Me.txtRecipientAddressCityStateZip.Text = String.Empty
        Me.txtCompanyName.Text = String.Empty
    End Sub
    ''' <summary>
    ''' Despite its name, this runs on TextChanged and inserts a slash after the month and day
    ''' digits. It relies on changeCode having been set by the KeyDown handler for the same key.
    ''' </summary>
    Private Sub dtpOrigination_KeyUp(sender As Object, e As EventArgs) Handles DtpCertified.TextChanged
        '   Key code 8 (backspace) skips the automatic slash
        If changeCode = 8 Or String.IsNullOrEmpty(sender.text) = True Then Exit Sub
        DtpCertified.ForeColor = Color.Black

        ' Slashes are ignored when counting. Typing "1","2" gives "12", which becomes "12/"; then
        ' "12/31" becomes "12/31/"; typing "1/2" by hand becomes "1/2/". Year digits push the
        ' count past 4, so no further slash is added.
        If Replace(sender.text, "/", "").Length = 2 Or Replace(sender.text, "/", "").Length = 4 Then
            If sender.text.Substring(sender.text.Length - 1) = "/" = False Then
                ' Assigning Text raises TextChanged again, but the text now ends with "/", so that
                ' second pass stops. The caret is moved to the end so typing continues after the
                ' slash.
                sender.Text += "/"
                sender.SelectionStart = Len(sender.Text)
            End If
        End If
    End Sub
    Private Sub dtpOrigination_KeyDown(sender As Object, e As KeyEventArgs) Handles DtpCertified.KeyDown
        ' Keys.Back has code 8, which the TextChanged handler checks so that backspacing over a
        ' slash does not add it back.
        changeCode = e.KeyCode
    End Sub
    Private Sub dtpOrigination_Click(sender As Object, e As EventArgs) Handles DtpCertified.Click
        ' Clears the "MM/DD/YYYY" placeholder on the first click. The resulting empty text makes
        ' the TextChanged handler exit early.
        If Me.DtpCertified.Text = "MM/DD/YYYY" Then
            Me.DtpCertified.Text = ""
            Me.DtpCertified.ForeColor = Color.Black

        Else
            Me.DtpCertified.ForeColor = Color.Black
        End If

    End Sub
    Private Sub chkIsVoid_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsVoid.CheckedChanged
        If Me.chkIsVoid.Checked Then
            ' Checking the box asks for confirmation. Yes deletes the transaction, rebuilds the
            ' lists, clears tax data and disables the DataList's IrsForm1099LtcUC1 control and its
            ' save button.
            If MsgBox("Are you sure you want to delete this 1099LTC transaction?",
                   MsgBoxStyle.Critical + MsgBoxStyle.YesNo,
                   "1099LTC") = MsgBoxResult.Yes Then
                Me.Delete()

                Dim dataList As DataList = TryCast(Me.ParentForm, DataList)
                dataList.CollectingRecipients()
                Me.ResetTaxData()

                Me.bChange = False

                dataList.IrsForm1099LtcUC1.Enabled = False
                dataList.btnSave.Enabled = False
            Else
                ' Unchecking raises CheckedChanged again, but Checked is then False, so the prompt
                ' is not shown a second time.
                Me.chkIsVoid.CheckState = CheckState.Unchecked
            End If


        End If

    End Sub
End Class
