' Backs an input control for one tax form by wiring its controls to the view model.
' SetEventHandlers attaches shared handlers to the checkboxes and text boxes, LoadCbbData fills
' the 8949 code combo, and FillTaxData copies the first row of ViewModel._BaseIrsFormVM.DtTax into
' the controls. Key-press filters limit what can be typed, and Leave handlers reformat amounts.
' Clicks on payer or recipient fields open a modal Filer dialog, then reload payer and recipient
' data and the parent DataList grids, restoring the selected grid row from FillNum or
' ReadyFillNum.
Partial Public Class IrsForm1099BUC
    Inherits System.Windows.Forms.UserControl



    ''' <summary>
    ''' Keeps two pairs of boxes mutually exclusive: long term with short term, and gross proceeds
    ''' with net proceeds. It acts only when the sender becomes checked, and it finds the partner by
    ''' the sender's Name string, so renaming a control in the designer silently breaks the pairing.
    ''' Unchecking the partner raises its CheckedChanged again, which re-enters here with Checked
    ''' False and stops.
    ''' </summary>
    Private Sub CheckBox2And6_Checked(sender As Object, e As EventArgs)
        Dim ch1 As CheckBox
        ch1 = DirectCast(sender, CheckBox)
        If ch1.Checked Then
            ' Both sides of And are evaluated. That is harmless here because each side only reads
            ' a property.
            If ch1.Name = "chkIsLongTerm" And chkIsShortTerm.Checked Then
                chkIsShortTerm.Checked = False
            End If
            If ch1.Name = "chkIsShortTerm" And chkIsLongTerm.Checked Then
                chkIsLongTerm.Checked = False
            End If
            If ch1.Name = "chkIsGrossProceeds" And chkIsNetProceeds.Checked Then
                chkIsNetProceeds.Checked = False
            End If
            If ch1.Name = "chkIsNetProceeds" And chkIsGrossProceeds.Checked Then
                chkIsGrossProceeds.Checked = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' Strips thousands separators, then hands the raw digits to FormatNumber. For example,
    ''' "1,234.5" reaches FormatNumber as "1234.5". The second argument carries whether the
    ''' Corrected box is ticked, so an amount is formatted differently on a corrected form.
    ''' </summary>
    Private Sub AmtBox_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Dim AmtStr As String
        Dim tb As TextBox
        tb = DirectCast(sender, TextBox)
        AmtStr = tb.Text

        ' MaxLength limits only later typing. It does not shorten the text already in the box or
        ' the formatted text assigned below.
        tb.MaxLength() = 16
        AmtStr = Replace(AmtStr, ",", String.Empty)
        If chkIsCorrected.Checked Then
            tb.Text = ViewModel.ValidationList.FormatNumber(AmtStr, True)
        Else
            tb.Text = ViewModel.ValidationList.FormatNumber(AmtStr, False)
        End If
    End Sub

    ''' <summary>
    ''' Reads only Rows(0) of DtTax. With an empty table nothing is touched, so the controls keep
    ''' their current contents, such as the blanks and placeholders set by SetNewViewModelByBtn.
    ''' </summary>
    Private Sub FillTaxData()
        If ViewModel._BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            ' The Void box is enabled only when a tax record exists to load.
            chkIsVoid.Enabled = True
            ' Every flag column read with CBool must hold a value convertible to Boolean for this
            ' load to succeed.
            chkIsCorrected.CheckState = If(CBool(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("IsCorrected")), CheckState.Checked, CheckState.Unchecked)
            ' FindString matches a case-insensitive prefix of the item text and returns -1 when
            ' nothing matches, which clears the combo selection. The combo must already be bound
            ' by LoadCbbData to have items to search.
            cbb8949.SelectedIndex = cbb8949.FindString(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("FORM8949Code").ToString())
            txtPropertyDescription.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("PropertyDescription").ToString().Trim()
            txtFORM8949CodeDescription.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("FORM8949CodeDescription").ToString().Trim()
            ' RecipientId is parsed from the column's string form, so the column must hold an
            ' integer.
            _VM.RecipientId = CInt(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("RecipientId").ToString())
            ' TransId comes from the ClientId column. Recipient_Click treats a non-empty TransId
            ' as a saved form and tracks the ready-for-filing grid instead of the not-ready one.
            _VM.TransId = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("ClientId").ToString()
            chkIsVoid.CheckState = If(CBool(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("IsVoid")), CheckState.Checked, CheckState.Unchecked)
            txtAccountNumber.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("AccountNumber").ToString()
            txtCUSIP.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("CUSIP").ToString()

            ' An empty date column leaves the box's existing text unchanged. A non-empty one is
            ' parsed and re-shown with CDate and ToShortDateString, both of which follow the
            ' current culture.
            If Not String.IsNullOrEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("DateAcquired").ToString()) Then
                txtDateAcquired.Text = CDate(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("DateAcquired").ToString()).ToShortDateString()
            End If
            If Not String.IsNullOrEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("DateSold").ToString()) Then
                txtDateSold.Text = CDate(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("DateSold").ToString()).ToShortDateString()
            End If
            txtAmtProceeds.Text = GetNumEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("AmtProceeds").ToString())
            txtAmtCost.Text = GetNumEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("AmtCost").ToString())
            txtAmtMarketDiscount.Text = GetNumEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("AmtMarketDiscount").ToString())
            txtAmtWashSales.Text = GetNumEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("AmtWashSales").ToString())
            txtAmtFederalTax.Text = GetNumEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("AmtFederalTax").ToString())
            txtAmtCurrentClosedContract.Text = GetNumEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("AmtCurrentClosedContract").ToString())
            txtAmtPriorOpenContract.Text = GetNumEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("AmtPriorOpenContract").ToString())
            txtAmtCurrentOpenContract.Text = GetNumEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("AmtCurrentOpenContract").ToString())
            txtAmtAggregateProfit.Text = GetNumEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("AmtAggregateProfit").ToString())
            txtAmtBartering.Text = GetNumEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("AmtBartering").ToString())

            txtState1.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("State1").ToString()
            txtState2.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("State2").ToString()
            txtStateIdNo1.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("StateIDNo1").ToString()
            txtStateIdNo2.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("StateIDNo2").ToString()
            txtStateTaxWithheld1.Text = GetNumEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("StateTaxWithheld1").ToString())
            txtStateTaxWithheld2.Text = GetNumEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("StateTaxWithheld2").ToString())

            ' If CheckBox2And6_Checked is already attached, the order of these assignments decides
            ' a conflict. For a row with both IsLongTerm and IsShortTerm true, setting short term
            ' second unchecks long term, and IsNetProceeds likewise wins over IsGrossProceeds.
            chkIsSecondTaxIdNoted.CheckState = If(CBool(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("IsSecondTaxIdNoted")), CheckState.Checked, CheckState.Unchecked)
            chkIsIrsReported.CheckState = If(CBool(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("IsIrsReported")), CheckState.Checked, CheckState.Unchecked)
            chkIsLongTerm.CheckState = If(CBool(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("IsLongTerm")), CheckState.Checked, CheckState.Unchecked)
            chkIsOrdinary.CheckState = If(CBool(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("IsOrdinary")), CheckState.Checked, CheckState.Unchecked)
            chkIsShortTerm.CheckState = If(CBool(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("IsShortTerm")), CheckState.Checked, CheckState.Unchecked)
            chkIsNoncovered.CheckState = If(CBool(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("IsNoncovered")), CheckState.Checked, CheckState.Unchecked)
            chkIsLossNotAllowed.CheckState = If(CBool(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("IsLossNotAllowed")), CheckState.Checked, CheckState.Unchecked)
            chkIsGrossProceeds.CheckState = If(CBool(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("IsGrossProceeds")), CheckState.Checked, CheckState.Unchecked)
            chkIsNetProceeds.CheckState = If(CBool(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("IsNetProceeds")), CheckState.Checked, CheckState.Unchecked)
            chkIsCollectibles.CheckState = If(CBool(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("IsCollectibles")), CheckState.Checked, CheckState.Unchecked)
            chkIsFATCA.CheckState = If(CBool(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("IsFATCA")), CheckState.Checked, CheckState.Unchecked)
            ' Undoes the gray placeholder color applied by SetNewViewModelByBtn.
            txtDateSold.ForeColor = Color.Black
            txtDateAcquired.ForeColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' AddHandler does not skip duplicates, so calling this more than once makes each handler run
    ''' several times per event.
    ''' </summary>
    Private Sub SetEventHandlers()
        ' All flag boxes share one CheckedChanged handler, and the combo gets its own
        ' SelectedValueChanged handler.
        AddHandler chkIsCorrected.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler cbb8949.SelectedValueChanged, AddressOf ComboBox_SelectedValueChanged
        AddHandler chkIsSecondTaxIdNoted.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsIrsReported.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsLongTerm.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsOrdinary.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsShortTerm.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsNoncovered.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsLossNotAllowed.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsGrossProceeds.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsNetProceeds.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsCollectibles.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsFATCA.CheckedChanged, AddressOf CheckBox_CheckedChanged

        ' These four boxes carry a second CheckedChanged handler. Handlers run in the order they
        ' were added, so CheckBox_CheckedChanged runs before the exclusivity logic.
        AddHandler chkIsLongTerm.CheckedChanged, AddressOf CheckBox2And6_Checked
        AddHandler chkIsShortTerm.CheckedChanged, AddressOf CheckBox2And6_Checked
        AddHandler chkIsGrossProceeds.CheckedChanged, AddressOf CheckBox2And6_Checked
        AddHandler chkIsNetProceeds.CheckedChanged, AddressOf CheckBox2And6_Checked


        ' Every text entry box, including dates and amounts, reports edits through the same
        ' TextChanged handler.
        AddHandler txtAccountNumber.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtState1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtState2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateIdNo1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateIdNo2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtCUSIP.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtDateAcquired.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtDateSold.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtProceeds.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtCost.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtMarketDiscount.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtWashSales.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtFederalTax.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtCurrentClosedContract.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtPriorOpenContract.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtCurrentOpenContract.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtAggregateProfit.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtBartering.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateTaxWithheld1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateTaxWithheld2.TextChanged, AddressOf TextBox_TextChanged


        ' Only the two state code boxes get StateBox_Leave.
        AddHandler txtState1.Leave, AddressOf StateBox_Leave
        AddHandler txtState2.Leave, AddressOf StateBox_Leave

        'attach leave event handler to the amount boxes
        'so they display a dollar amount 
        AddHandler txtAmtBartering.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtAggregateProfit.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtCurrentOpenContract.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtPriorOpenContract.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtCurrentClosedContract.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtFederalTax.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtWashSales.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtMarketDiscount.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtCost.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtProceeds.Leave, AddressOf AmtBox_Leave
        ' The two state withholding boxes are formatted on leave like the amounts. They are not in
        ' the Handles list of the numeric key filter.
        AddHandler txtStateTaxWithheld1.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateTaxWithheld2.Leave, AddressOf AmtBox_Leave


    End Sub

    ''' <summary>
    ''' Binds the combo to a list of descriptions for Enums._99BCodesEnum. Each item must expose Key
    ''' and Value properties, because these serve as the value member and the display member.
    ''' </summary>
    Private Sub LoadCbbData()
        Me.cbb8949.DataSource = Utilities.EnumUtil.GetListEnumDescriptions(Of Enums._99BCodesEnum)()
        Me.cbb8949.DisplayMember = "Value"
        Me.cbb8949.ValueMember = "Key"

    End Sub


    ''' <summary>
    ''' Accepts only characters for which Char.IsNumber is true, backspace, and the period. Setting
    ''' Handled drops any other key, so a minus sign, a comma or a "/" typed into a date box never
    ''' reaches the text. Pasted text does not raise KeyPress and is not filtered here.
    ''' </summary>
    Private Sub IrsForm1099BUC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAmtProceeds.KeyPress, txtAmtCost.KeyPress, txtAmtWashSales.KeyPress, txtAmtMarketDiscount.KeyPress,
                txtAmtFederalTax.KeyPress, txtAmtPriorOpenContract.KeyPress, txtAmtCurrentClosedContract.KeyPress, txtAmtAggregateProfit.KeyPress, txtAmtCurrentOpenContract.KeyPress, txtAmtBartering.KeyPress, txtDateAcquired.KeyPress, txtDateSold.KeyPress, txtAccountNumber.KeyPress
        If (Not Char.IsNumber(e.KeyChar)) AndAlso e.KeyChar <> ChrW(Keys.Back) AndAlso (e.KeyChar <> "."c) Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Rejects any key outside lowercase a to z, and any key once the text already has more than
    ''' two characters, except backspace. Uppercase letters are rejected because "A" sorts below
    ''' "a". Example: with "ab" in the box, "c" is accepted, since the length is 2, and the next
    ''' letter is dropped.
    ''' </summary>
    Private Sub IrsForm1099BUC_KeyPressletter(sender As Object, e As KeyPressEventArgs)
        Dim txt As TextBox = TryCast(sender, TextBox)
        If (e.KeyChar < "a"c Or e.KeyChar > "z"c Or txt.Text.Length > 2) AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
        ' Assigning Text moves the caret to the start, so its position is saved and restored. The
        ' uppercase applies only to the text already present, because an accepted key is inserted
        ' after this handler returns.
        Dim caretPos As Integer = txt.SelectionStart
        txt.Text = UCase(txt.Text)
        txt.SelectionStart = caretPos

    End Sub


    ''' <summary>
    ''' The parent form must be a DataList, since parentDataList is dereferenced without a check. An
    ''' empty TransId marks an unsaved form, and its row in the not-ready grid is remembered in
    ''' FillNum, with 0 used when no cell is current.
    ''' </summary>
    Private Sub Recipient_Click(sender As Object, e As EventArgs) Handles txtCompanyName.Click, txtRecipientNameFirst.Click, txtRecipientNameLast.Click, txtRecipientNameMiddleInitial.Click, txtRecipientAddressLine1.Click, txtRecipientAddressLine2.Click, txtRecipientAddressCityStateZip.Click, txtRecipientNameSuffix.Click, txtTaxpayerNo.Click
        Dim parentDataList = TryCast(Me.ParentForm, DataList)
        If String.IsNullOrEmpty(_VM.TransId) Then
            If (parentDataList.dgvRecipFormsNotReadyForFiling.CurrentCell Is Nothing) Then
                FillNum = 0
            Else
                FillNum = parentDataList.dgvRecipFormsNotReadyForFiling.CurrentCell.RowIndex
            End If
        Else
            ' For a saved form, remember the ready-for-filing row so it can be selected again
            ' after CollectingRecipients rebuilds the grid.
            If parentDataList.dgvRecipFormsReadyForFiling.CurrentCell Is Nothing Then
                ReadyFillNum = 0
            Else
                ReadyFillNum = parentDataList.dgvRecipFormsReadyForFiling.CurrentCell.RowIndex
            End If
        End If


        ' Empty recipient first name and city/state/zip is taken to mean no recipient yet. A Filer
        ' dialog in Recipient mode is opened to create one, with no RecipientVM passed in.
        If String.IsNullOrEmpty(Me.txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(Me.txtRecipientAddressCityStateZip.Text) Then
            Dim f As New Filer(Me._CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, Nothing, Filer.EntityTypeEnum.Recipient)
            f.checkSave = "save"
            f.StartPosition = FormStartPosition.CenterParent
            ' Any result other than Cancel rebuilds the parent grids, clears payer and recipient
            ' data, and disables this control until SetNewViewModelByBtn enables it again.
            If f.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel Then
                Dim dl As DataList = TryCast(Me.ParentForm, DataList)
                dl.CollectingRecipients()
                ResetPayerAndRecipientData()
                Me.Enabled = False
            End If
            ' After the dialog, checkSave is switched and SaveData is called. An empty result
            ' selects the first not-ready row, reading the recipient id from column 0, and loads
            ' that recipient.
            f.checkSave = "return"
            If f.SaveData().Count = 0 Then
                parentDataList.CollectingRecipients()
                If (parentDataList.dgvRecipFormsNotReadyForFiling.Rows.Count > 0) Then

                    parentDataList.dgvRecipFormsNotReadyForFiling.Rows(0).Selected = True

                    Dim recipientId As Object = parentDataList.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value
                    _VM.RecipientId = CInt(parentDataList.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value)
                    ' Column 0 holds the id, and the current cell is placed in column 1 of the
                    ' same row.
                    parentDataList.dgvRecipFormsNotReadyForFiling.CurrentCell = parentDataList.dgvRecipFormsNotReadyForFiling(1, 0)

                    _VM.RetrieveRecipientData(CInt(recipientId), parentDataList.SelectedFiler.Id)
                    FillData()
                End If
            End If
            ' A form shown with ShowDialog is not disposed on close, so it is disposed here.
            f.Dispose()

        Else
            ' An existing recipient is edited through a RecipientVM built from the current
            ' RecipientId, and the Filer dialog opens in FW2Recipient mode.
            Dim rVm As New ViewModel.RecipientVM(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, _VM.RecipientId)
            Dim f As New Filer(Me._CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, rVm, Filer.EntityTypeEnum.FW2Recipient)

            f.ShowDialog()
            f.Dispose()
            ' Payer and recipient data are reloaded whatever the dialog returned, so edits saved
            ' in the dialog appear on the form.
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)

            FillData()
            ' CollectingRecipients rebuilds the grids and loses their selection, which is why the
            ' ready-for-filing row saved at the top of this method is restored next.
            parentDataList.CollectingRecipients()

            If Not String.IsNullOrEmpty(_VM.TransId) Then
                ' Assumes ReadyFillNum is still within the rebuilt grid. An index past the last
                ' row throws ArgumentOutOfRangeException.
                parentDataList.dgvRecipFormsReadyForFiling.Rows(ReadyFillNum).Selected = True
                parentDataList.dgvRecipFormsReadyForFiling.CurrentCell = parentDataList.dgvRecipFormsReadyForFiling(1, ReadyFillNum)
                Dim recipientId As Object = parentDataList.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value
                _VM.RecipientId = CInt(parentDataList.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value)

                _VM.RetrieveRecipientData(CInt(recipientId), parentDataList.SelectedFiler.Id)
                FillData()
            End If
        End If
    End Sub

    'UC_F1099B payer 
    Private Sub Payer_Click(sender As Object, e As EventArgs) Handles txtFilerName.Click, txtFilerAddressLine1.Click, txtFilerAddressLine2.Click, txtFilerAddressCityStateZip.Click, txtFilerPhone.Click, txtFederalNum.Click
        ' Opens the payer's Filer dialog for the parent filer id. Both kind combos are bound
        ' before GetData, so their item lists exist when the dialog's data is loaded.
        Dim f As New ViewModel.FilerVm(Me._CurrMdiHostVM, CInt(Me._VM.CurrRecipientVm.ParentFilerVm.Id))
        Dim rf As New Filer(Me._CurrMdiHostVM, f, Nothing, Filer.EntityTypeEnum.FFiler)
        rf.cboKindOfPayer.DataSource = Utilities.EnumUtil.GetListEnumDescriptions(Of Enums.KindOfPayerEnum)()
        rf.cboKindOfPayer.DisplayMember = "Value"
        rf.cboKindOfPayer.ValueMember = "Key"
        rf.cboKindOfEmployer.DataSource = Utilities.EnumUtil.GetListEnumDescriptions(Of Enums.KindOfEmployerEnum)()
        rf.cboKindOfEmployer.DisplayMember = "Value"
        rf.cboKindOfEmployer.ValueMember = "Key"
        rf.GetData()
        rf.StartPosition = FormStartPosition.CenterParent
        rf.ShowDialog(Me)
        rf.Dispose()


        ' With neither a recipient first name nor a company name shown, the control is reset to a
        ' blank form for this payer. Otherwise payer and recipient data are reloaded into the
        ' existing form.
        If String.IsNullOrEmpty(Me.txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(Me.txtCompanyName.Text) Then
            SetNewViewModelByBtn(Me._VM.CurrRecipientVm.ParentFilerVm.Id)

        Else

            _VM.RetrievePayerData(Me._VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(Me._VM.CurrRecipientVm.Id, Me._VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()


        End If


    End Sub

    ''' <summary>
    ''' Starts a blank form for the given payer. It stores the id in payerId, loads and shows payer
    ''' data, clears the recipient and tax fields, and puts a gray "MM/DD/YYYY" placeholder in both
    ''' date boxes, which FillTaxData later turns black. The parameter is ByRef but never assigned.
    ''' bChange is cleared only after the resets and placeholder assignments, so the TextChanged
    ''' handlers they raise have already run. Enabling the control last undoes the disable applied
    ''' in Recipient_Click.
    ''' </summary>
    Public Sub SetNewViewModelByBtn(ByRef filer As Integer)
        payerId = filer
        Me._VM.RetrievePayerData(filer)
        Me.FillPayerData()
        ResetOnlyRecipientData()
        ResetTaxData()
        Me.txtDateSold.Text = "MM/DD/YYYY"
        Me.txtDateSold.ForeColor = Color.Gray
        Me.txtDateAcquired.Text = "MM/DD/YYYY"
        Me.txtDateAcquired.ForeColor = Color.Gray
        Me.bChange = False
        Me.Enabled = True
    End Sub

End Class
