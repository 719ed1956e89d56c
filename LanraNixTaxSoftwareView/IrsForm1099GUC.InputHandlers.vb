' Connects the 1099-G user control to its view models: it copies the saved tax row into the box
' controls, wires the box events and filters keystrokes. It also opens the recipient and payer
' dialogs on clicks and reloads the form afterwards. Most methods read the first row of
' `_BaseIrsFormVM.DtTax` or `DtFiler` and write it to controls and to `_VM`. Several depend on the
' parent form being a `DataList`, whose two grids of ready and not-ready forms are refreshed and
' reselected after each dialog. `payerId` is set when a payer is loaded by button and is later
' used by the state-code lookups, and `TransId` decides which grid a click works against.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

Partial Public Class IrsForm1099GUC
    Inherits UserControl


#Region "DataBinding"
    ''' <summary>
    ''' Copies only the first `DtTax` row into the boxes. When the table is empty nothing is
    ''' touched, so the previous values and the void box's enabled state stay as they were.
    ''' </summary>
    Private Sub FillTaxData()


        ' `chkIsVoid` is enabled only when a saved tax row exists, since voiding deletes that
        ' record.
        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            chkIsVoid.Enabled = True

            ' `TransId` comes from the `ClientId` column; an empty value is later read by
            ' `Recipient_Click` as "not yet ready for filing".
            _VM.RecipientId = _BaseIrsFormVM.DtTax.Rows(0)("RecipientId").ToString
            ' `CBool` needs a value that converts to Boolean; the result picks 1 (Checked) or 0
            ' (Unchecked).
            chkIsCorrected.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsCorrected")), 1, 0)
            _VM.TransId = _BaseIrsFormVM.DtTax.Rows(0)("ClientId").ToString
            ' Setting this to Checked raises `chkIsVoid_CheckedChanged`, which shows the delete
            ' prompt.
            chkIsVoid.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsVoid")), 1, 0)


            txtAccountNumber.Text = _BaseIrsFormVM.DtTax.Rows(0)("AccountNumber").ToString


            txtAmtUnemployment.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtUnemployment").ToString)


            txtAmtStateRefunds.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtStateRefunds").ToString)

            txtBox2TaxYear.Text = _BaseIrsFormVM.DtTax.Rows(0)("Box2TaxYear").ToString
            txtAmtFederalTax.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtFederalTax").ToString)
            txtAmtRTAA.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtRTAA").ToString)
            txtAmtGrants.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtGrants").ToString)

            txtAmtAgriculture.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtAgriculture").ToString)
            txtAmtMarketGain.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtMarketGain").ToString)

            ' State codes are shown upper-cased, matching what `StateBox_Leave` does after typing.
            txtState1.Text = UCase(_BaseIrsFormVM.DtTax.Rows(0)("State1").ToString)
            txtState2.Text = UCase(_BaseIrsFormVM.DtTax.Rows(0)("State2").ToString)
            txtStateIDNo1.Text = _BaseIrsFormVM.DtTax.Rows(0)("StateIDNo1").ToString

            txtStateIDNo2.Text = _BaseIrsFormVM.DtTax.Rows(0)("StateIDNo2").ToString

            txtStateTaxWithheld1.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("StateTaxWithheld1").ToString)

            txtStateTaxWithheld2.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("StateTaxWithheld2").ToString)

            chkIsTradeIncome.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsTradeIncome")), 1, 0)


        End If
    End Sub
#End Region

#Region "Handlers"


    ''' <summary>
    ''' Each call adds one more subscription per event, so the shared handlers run once per time
    ''' this method has been called.
    ''' </summary>
    Private Sub SetEventHandlers()
        AddHandler chkIsCorrected.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsTradeIncome.CheckedChanged, AddressOf CheckBox_CheckedChanged

        AddHandler txtAccountNumber.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtUnemployment.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtState1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtState2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateIDNo1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateIDNo2.TextChanged, AddressOf TextBox_TextChanged

        AddHandler txtAmtStateRefunds.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtBox2TaxYear.TextChanged, AddressOf TextBox_TextChanged

        AddHandler txtAmtFederalTax.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtRTAA.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtGrants.TextChanged, AddressOf TextBox_TextChanged

        AddHandler txtAmtAgriculture.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtMarketGain.TextChanged, AddressOf TextBox_TextChanged

        AddHandler txtAmtFederalTax.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateTaxWithheld1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateTaxWithheld2.TextChanged, AddressOf TextBox_TextChanged

        ' Only the two state boxes are upper-cased when focus leaves them.
        AddHandler txtState1.Leave, AddressOf StateBox_Leave
        AddHandler txtState2.Leave, AddressOf StateBox_Leave

        ' Every amount box, including both state-withheld boxes, shares one Leave handler.
        AddHandler txtAmtUnemployment.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtStateRefunds.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtFederalTax.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtRTAA.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtGrants.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtAgriculture.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtMarketGain.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateTaxWithheld1.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateTaxWithheld2.Leave, AddressOf AmtBox_Leave

    End Sub

    ''' <summary>
    ''' The sender must be a `TextBox`, or `DirectCast` throws.
    ''' </summary>
    Private Sub StateBox_Leave(sender As Object, e As EventArgs)
        Dim currTextbox = DirectCast(sender, TextBox)
        Dim currTextboxText = currTextbox.Text
        currTextbox.Text = UCase(currTextboxText)
    End Sub
    ''' <summary>
    ''' Lets digits, Backspace and '.' through and marks every other key as handled, so it never
    ''' reaches the box. `Char.IsNumber` also accepts non-ASCII numeric characters. The two
    ''' state-withheld boxes are not in this list.
    ''' </summary>
    Private Sub IrsForm1099intUC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAmtRTAA.KeyPress, txtAmtAgriculture.KeyPress, txtAmtGrants.KeyPress, txtAmtStateRefunds.KeyPress, txtAmtUnemployment.KeyPress, txtAmtFederalTax.KeyPress, txtAmtMarketGain.KeyPress, MyBase.KeyPress


        If (Not Char.IsNumber(e.KeyChar)) AndAlso (Not e.KeyChar = ChrW(Keys.Back)) Then
            If Not e.KeyChar = "."c Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Attached only to the user control's own `KeyPress`, not to any child box; there it marks
    ''' every non-letter key as handled.
    ''' </summary>
    Private Sub IrsForm1099intUC_KeyPressletter(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress

        If (Not Char.IsLetter(e.KeyChar)) Then e.Handled = True

    End Sub



    'After selecting the original recipient
    Private Sub Recipient_Click(sender As Object, e As EventArgs) Handles txtTaxpayerNo.Click, txtRecipientNameLast.Click, txtRecipientNameFirst.Click,
        txtRecipientNameSuffix.Click, txtRecipientNameMiddleInitial.Click, txtRecipientAddressLine2.Click,
        txtRecipientAddressLine1.Click, txtRecipientAddressCityStateZip.Click, txtCompanyName.Click
        ' Expects the control to be hosted on a `DataList` form; otherwise `TryCast` gives
        ' `Nothing` and the grid accesses below fail.
        Dim currentRow As DataList = TryCast(Me.ParentForm, DataList)

        ' Records the current grid row before any dialog, so the same form can be reselected after
        ' the lists are rebuilt. An empty `TransId` means the not-ready grid, and no current cell
        ' falls back to row 0.
        If String.IsNullOrEmpty(Me._VM.TransId) Then
            If currentRow.dgvRecipFormsNotReadyForFiling.CurrentCell Is Nothing Then
                FillNum = 0
            Else
                FillNum = currentRow.dgvRecipFormsNotReadyForFiling.CurrentCell.RowIndex
            End If
        Else
            If currentRow.dgvRecipFormsReadyForFiling.CurrentCell Is Nothing Then
                ReadyFillNum = 0
            Else
                ReadyFillNum = currentRow.dgvRecipFormsReadyForFiling.CurrentCell.RowIndex
            End If
        End If


        ' Both the first name and the city/state/zip line being empty is taken to mean no
        ' recipient is loaded yet, so a recipient search dialog opens instead of the editor.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtRecipientAddressCityStateZip.Text) Then
            Dim filerSearch As New Filer(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, Nothing, Filer.EntityTypeEnum.Recipient)
            filerSearch.checkSave = "save"
            filerSearch.StartPosition = FormStartPosition.CenterParent
            ' Any result other than Cancel refreshes the recipient lists, clears payer and
            ' recipient boxes and disables the control until a new selection enables it.
            If filerSearch.ShowDialog() <> DialogResult.Cancel Then

                TryCast(Me.ParentForm, DataList).CollectingRecipients()
                ResetPayerAndRecipientData()
                Me.Enabled = False
            End If
            ' After the dialog closes, `checkSave` is switched to "return" and `SaveData` is read.
            ' A non-empty dictionary ends the click here; an empty one reloads the first not-ready
            ' recipient instead.
            filerSearch.checkSave = "return"
            Dim reList As Dictionary(Of String, String) = filerSearch.SaveData()
            filerSearch.Dispose()
            If reList.Count > 0 Then
                Return
            Else
                currentRow.CollectingRecipients()
                If currentRow.dgvRecipFormsNotReadyForFiling.Rows.Count > 0 Then
                    currentRow.dgvRecipFormsNotReadyForFiling.Rows(0).Selected = True
                    ' Column 0 of the selected row holds the recipient id that is passed to
                    ' `RetrieveRecipientData`.
                    Dim cell = currentRow.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value

                    _VM.RecipientId = CInt(currentRow.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value)
                    ' Column 1 is made current because assigning a cell also moves the grid's
                    ' selection and focus to row 0.
                    currentRow.dgvRecipFormsNotReadyForFiling.CurrentCell = currentRow.dgvRecipFormsNotReadyForFiling(1, 0)
                    _VM.RetrieveRecipientData(cell, currentRow.SelectedFiler.Id)
                    FillData()
                    Return
                End If
            End If

        Else
            ' An existing recipient is edited in the `FW2Recipient` dialog, built from the current
            ' `RecipientId`.
            Dim currentRecipient = New RecipientVM(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, _VM.RecipientId)

            Dim rForm = New Filer(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, currentRecipient, Filer.EntityTypeEnum.FW2Recipient)
            rForm.ShowDialog()
            rForm.Dispose()
            ' Payer and recipient data are reloaded after the dialog so the boxes show any edits
            ' saved there, then the grids are rebuilt.
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()
            currentRow.CollectingRecipients()

            ' For a form ready for filing, the row index remembered before the dialog is
            ' reselected, and that row's id becomes the current recipient. This assumes the
            ' rebuilt grid still has at least `ReadyFillNum`+1 rows.
            If Not (String.IsNullOrEmpty(_VM.TransId)) Then


                currentRow.dgvRecipFormsReadyForFiling.Rows(ReadyFillNum).Selected = True
                currentRow.dgvRecipFormsReadyForFiling.CurrentCell = currentRow.dgvRecipFormsReadyForFiling(1, ReadyFillNum)
                Dim cell = currentRow.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value

                _VM.RecipientId = CInt(currentRow.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value)
                _VM.RetrieveRecipientData(cell, currentRow.SelectedFiler.Id)
                FillData()

            End If

        End If


    End Sub


    'After selecting the original payer
    Private Sub Payer_Click(sender As Object, e As EventArgs) Handles txtFilerAddressLine1.Click, txtFilerAddressLine2.Click, txtFilerAddressCityStateZip.Click, txtFilerName.Click, txtFilerPhone.Click, txtFederalNum.Click
        ' A fresh `FilerVM` is built from the current payer id, so the dialog edits a separately
        ' loaded payer.
        Dim currentFiler = New FilerVM(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm.Id)

        Dim filerSearch As New Filer(_CurrMdiHostVM, currentFiler, Nothing, Filer.EntityTypeEnum.FFiler)
        ' Both combo boxes are bound to key/value lists of enum descriptions, showing `Value` and
        ' storing `Key`. This is done before `GetData`, which loads the payer's values into the
        ' dialog.
        filerSearch.cboKindOfPayer.DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfPayerEnum)()
        filerSearch.cboKindOfPayer.DisplayMember = "Value"
        filerSearch.cboKindOfPayer.ValueMember = "Key"
        filerSearch.cboKindOfEmployer.DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfEmployerEnum)()
        filerSearch.cboKindOfEmployer.DisplayMember = "Value"
        filerSearch.cboKindOfEmployer.ValueMember = "Key"

        filerSearch.GetData() ' retrieve form level data
        filerSearch.StartPosition = FormStartPosition.CenterParent
        filerSearch.ShowDialog(Me)
        filerSearch.Dispose()

        ' With neither a recipient first name nor a company name, the form is treated as blank:
        ' the payer is reloaded and the recipient and tax boxes are cleared. Otherwise payer and
        ' recipient are both reloaded into the current form.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtCompanyName.Text) Then
            SetNewViewModelByBtn(_VM.CurrRecipientVm.ParentFilerVm.Id)
            Return
        Else
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()
        End If


    End Sub

    ''' <summary>
    ''' Although declared `ByRef`, `filer` is only read. Storing it in `payerId` matters because the
    ''' state-code `KeyUp` lookups filter by that id.
    ''' </summary>
    Public Sub SetNewViewModelByBtn(ByRef filer As Integer)
        payerId = filer
        ' `FillPayerData` reads the first `DtFiler` row, so the payer retrieval comes first. The
        ' recipient and tax boxes are then cleared, and the control is re-enabled after
        ' `Recipient_Click` may have disabled it.
        Me._VM.RetrievePayerData(filer)
        FillPayerData()
        ResetOnlyRecipientData()
        ResetTaxData()
        bChange = False
        Me.Enabled = True
    End Sub
    ''' <summary>
    ''' Creates any missing nested view models before assigning to them, so a blank `_VM` can be
    ''' filled. When `DtFiler` has no rows, nothing changes apart from creating `CurrRecipientVm`.
    ''' </summary>
    Private Sub FillPayerData()
        If _VM.CurrRecipientVm Is Nothing Then _VM.CurrRecipientVm = New RecipientVM()
        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then _VM.CurrRecipientVm.ParentFilerVm = New FilerVM()
            ' The stored `TaxId` passes through `DataEncryption.Decrypt` before it reaches the
            ' view model and the federal number box.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = CStr(DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0)("TaxId").ToString))
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName1").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName2").ToString


            txtFederalNum.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " & _VM.CurrRecipientVm.ParentFilerVm.EntityName2

            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine1").ToString
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine2").ToString
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCity").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStateOrProvince").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCountryCode").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressPostalCode").ToString


            ' The two branches differ only in the separator after the state. An empty state gives
            ' "City,  Country, Zip", with a single space before the country; a filled one gives
            ' "City, ST, Country, Zip".
            If (String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince)) Then
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & " " & _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode

            Else
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & ", " & _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode

            End If

            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM()
            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0)("Phone").ToString
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number
            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfPayer").ToString
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfEmployer").ToString

            ' `filerId` goes through `CInt` on its text, so an empty or non-numeric value throws
            ' here.
            _VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_BaseIrsFormVM.DtFiler.Rows(0)("filerId").ToString)

        End If
    End Sub
    ''' <summary>
    ''' Clears only the recipient boxes, unlike `ResetPayerAndRecipientData`; the payer boxes keep
    ''' their values.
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
        txtCompanyName.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Acts only when the box becomes checked. Unchecking it, including the reset in the No branch,
    ''' raises this handler again but does nothing.
    ''' </summary>
    Private Sub chkIsVoid_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsVoid.CheckedChanged

        If chkIsVoid.Checked = True Then
            ' The style is YesNo (4) plus Critical (16), giving 20: Yes and No buttons with a stop
            ' icon.
            Dim answer As MsgBoxResult = MsgBox("Are you sure you want to delete this 1099G transaction?", CType(CType(MsgBoxStyle.YesNo, Integer) + CType(MsgBoxStyle.Critical, Integer), MsgBoxStyle), "1099G")

            If answer = MsgBoxResult.Yes Then
                ' After the delete, the recipient lists are rebuilt, the tax boxes cleared, and
                ' both this control (through the parent's `IrsForm1099GUC1`) and the parent's Save
                ' button are disabled.
                Delete()
                Dim dataListForm As DataList = TryCast(Me.ParentForm, DataList)
                dataListForm.CollectingRecipients()
                ResetTaxData()
                bChange = False
                dataListForm.IrsForm1099GUC1.Enabled = False

                dataListForm.btnSave.Enabled = False

            Else
                chkIsVoid.CheckState = CheckState.Unchecked


            End If
        End If


    End Sub

    ''' <summary>
    ''' Runs on every key release and queries the state codes twice with the box text and `payerId`.
    ''' On a match, the trimmed `StateID` of the first row fills the ID box; with no match the ID
    ''' box is left unchanged.
    ''' </summary>
    Private Sub txtStateCode1_KeyUp(sender As Object, e As KeyEventArgs) Handles txtState1.KeyUp
        Dim stateCode As New StateCodeVM

        If stateCode.GetStateByStateCode(txtState1.Text, payerId).Rows.Count > 0 Then
            txtStateIDNo1.Text = stateCode.GetStateByStateCode(txtState1.Text, payerId).Rows(0)("StateID").ToString.Trim
        End If

    End Sub

    ''' <summary>
    ''' Same lookup as for the first state, applied to the second state and ID pair.
    ''' </summary>
    Private Sub txtStateCode2_KeyUp(sender As Object, e As KeyEventArgs) Handles txtState2.KeyUp
        Dim stateCode As New StateCodeVM

        If stateCode.GetStateByStateCode(txtState2.Text, payerId).Rows.Count > 0 Then
            txtStateIDNo2.Text = stateCode.GetStateByStateCode(txtState2.Text, payerId).Rows(0)("StateID").ToString.Trim
        End If

    End Sub


    Private Sub txtState1_TextChanged(sender As Object, e As EventArgs) Handles txtState1.TextChanged

    End Sub

#End Region


End Class
