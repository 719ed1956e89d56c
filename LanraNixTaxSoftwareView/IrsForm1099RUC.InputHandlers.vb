' Drives data entry on a 1099-R user control: it loads the first tax row into the form, formats
' amount boxes when focus leaves them, filters keystrokes and uppercases state codes. It also
' opens Filer dialogs when a payer or recipient field is clicked and reloads the form when they
' close. SetEventHandlers attaches the TextChanged, CheckedChanged and Leave handlers at runtime,
' while the key and click handlers are bound through Handles clauses. The code shares state
' through _VM, _BaseIrsFormVM, FillNum, ReadyFillNum, payerId and bChange. After each dialog the
' code refetches payer and recipient data through _VM and calls FillData to redraw the control.
Imports LanraNix.Utilities
Imports LanraNix.Utilities.View.WinForms
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Partial Public Class IrsForm1099RUC
    Inherits System.Windows.Forms.UserControl
#Region " Events "

#Region "ViewModel View events"

#End Region
    ''' <summary>
    ''' Reformats an amount box when focus leaves it, first removing commas, so "1,234.50" reaches
    ''' FormatNumber as "1234.50". When the corrected box is checked, every amount is formatted with
    ''' True. Otherwise only the fourteen boxes named below get True, and any other box wired here
    ''' gets False; txtAmtOther, txtAmtToIRR and txtAmtTotalContribution fall into that last group.
    ''' </summary>
    Private Sub AmtBox_Leave(sender As Object, e As EventArgs)
        Dim t As TextBox = CType(sender, TextBox)
        Dim amt As String = t.Text
        ' The length limit is applied on leave, so it only limits later typing and does not
        ' shorten text already in the box.
        t.MaxLength = 16
        amt = Replace(amt, ",", String.Empty)
        If chkIsCorrected.Checked = True Then
            t.Text = ValidationList.FormatNumber(amt, True)
        Else
            ' sender is typed Object, so .name is resolved by late binding at run time, which
            ' requires Option Strict Off for this file.
            If (sender.name = "txtAmtGrossDistribution") Then
                t.Text = ValidationList.FormatNumber(amt, True)
            ElseIf (sender.name = "txtAmtTaxable") Then
                t.Text = ValidationList.FormatNumber(amt, True)
            ElseIf (sender.name = "txtAmtCapitalGain") Then
                t.Text = ValidationList.FormatNumber(amt, True)
            ElseIf (sender.name = "txtAmtFederalTax") Then
                t.Text = ValidationList.FormatNumber(amt, True)
            ElseIf (sender.name = "txtAmtInsurance") Then
                t.Text = ValidationList.FormatNumber(amt, True)
            ElseIf (sender.name = "txtAmtSecurities") Then
                t.Text = ValidationList.FormatNumber(amt, True)
            ElseIf (sender.name = "txtStateTaxWithheld1") Then
                t.Text = ValidationList.FormatNumber(amt, True)
            ElseIf (sender.name = "txtStateTaxWithheld2") Then
                t.Text = ValidationList.FormatNumber(amt, True)
            ElseIf (sender.name = "txtStateDistribution1") Then
                t.Text = ValidationList.FormatNumber(amt, True)
            ElseIf (sender.name = "txtStateDistribution2") Then
                t.Text = ValidationList.FormatNumber(amt, True)
            ElseIf (sender.name = "txtLocalTaxWithheld1") Then
                t.Text = ValidationList.FormatNumber(amt, True)
            ElseIf (sender.name = "txtLocalTaxWithheld2") Then
                t.Text = ValidationList.FormatNumber(amt, True)
            ElseIf (sender.name = "txtLocalDistribution1") Then
                t.Text = ValidationList.FormatNumber(amt, True)
            ElseIf (sender.name = "txtLocalDistribution2") Then
                t.Text = ValidationList.FormatNumber(amt, True)
            Else
                t.Text = ValidationList.FormatNumber(amt, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies only row 0 of DtTax into the controls. When the table has no rows, nothing is touched
    ''' and the controls keep whatever they already show.
    ''' </summary>
    Private Sub FillTaxData()
        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            chkIsVoid.Enabled = True
            ' The flag columns go straight into If as the condition, so they must hold values
            ' convertible to Boolean; a DBNull there would throw an InvalidCastException.
            chkIsCorrected.CheckState = If(_BaseIrsFormVM.DtTax.Rows(0)("IsCorrected"), CheckState.Checked, CheckState.Unchecked)
            txtAmtGrossDistribution.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtGrossDistribution").ToString())
            txtAmtTaxable.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtTaxable").ToString())
            ' The ClientId column is stored as TransId. Recipient_Click uses an empty or non-empty
            ' TransId to choose between the not-ready and ready-for-filing grids.
            _VM.RecipientId = _BaseIrsFormVM.DtTax.Rows(0)("RecipientId").ToString()
            _VM.TransId = _BaseIrsFormVM.DtTax.Rows(0)("ClientId").ToString()
            chkIsVoid.CheckState = If(_BaseIrsFormVM.DtTax.Rows(0)("IsVoid"), CheckState.Checked, CheckState.Unchecked)
            txtAccountNumber.Text = _BaseIrsFormVM.DtTax.Rows(0)("AccountNumber").ToString().Trim()
            txtAmtCapitalGain.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtCapitalGain").ToString())
            txtAmtFederalTax.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtFederalTax").ToString())
            txtAmtInsurance.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtInsurance").ToString())
            txtAmtSecurities.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtSecurities").ToString())
            txtDistributionCode.Text = _BaseIrsFormVM.DtTax.Rows(0)("DistributionCode").ToString().Trim()
            txtAmtOther.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtOther").ToString())
            txtPercentOther.Text = _BaseIrsFormVM.DtTax.Rows(0)("PercentOther").ToString.Trim
            txtYourPercentage.Text = _BaseIrsFormVM.DtTax.Rows(0)("YourPercentage").ToString.Trim
            txtAmtTotalContribution.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtTotalContribution").ToString())
            txtAmtToIRR.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtToIRR").ToString())
            txtFirstYearOfRoth.Text = _BaseIrsFormVM.DtTax.Rows(0)("FirstYearOfRoth").ToString.Trim
            txtStateTaxWithheld1.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("StateTaxWithheld1").ToString())
            txtStateTaxWithheld2.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("StateTaxWithheld2").ToString())
            ' State and local distribution values are loaded as trimmed raw text, not through
            ' GetNumEmpty. They are only formatted as amounts once AmtBox_Leave runs on them.
            txtStateDistribution1.Text = _BaseIrsFormVM.DtTax.Rows(0)("StateDistribution1").ToString().Trim()
            txtStateDistribution2.Text = _BaseIrsFormVM.DtTax.Rows(0)("StateDistribution2").ToString().Trim()
            txtStateIdNo1.Text = _BaseIrsFormVM.DtTax.Rows(0)("StateIDNo1").ToString().Trim()
            txtStateIdNo2.Text = _BaseIrsFormVM.DtTax.Rows(0)("StateIDNo2").ToString().Trim()
            ' State codes are uppercased on load, which matches the uppercasing StateBox_Leave
            ' does when the user leaves these boxes.
            txtState1.Text = _BaseIrsFormVM.DtTax.Rows(0)("State1").ToString.Trim.ToUpper
            txtState2.Text = _BaseIrsFormVM.DtTax.Rows(0)("State2").ToString.Trim.ToUpper
            txtLocalTaxWithheld1.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("LocalTaxWithheld1").ToString())
            txtLocalTaxWithheld2.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("LocalTaxWithheld2").ToString())
            txtLocal1.Text = _BaseIrsFormVM.DtTax.Rows(0)("Local1").ToString.Trim
            txtLocal2.Text = _BaseIrsFormVM.DtTax.Rows(0)("Local2").ToString.Trim
            txtLocalDistribution1.Text = _BaseIrsFormVM.DtTax.Rows(0)("LocalDistribution1").ToString().Trim()
            txtLocalDistribution2.Text = _BaseIrsFormVM.DtTax.Rows(0)("LocalDistribution2").ToString().Trim()


            chkIsVoid.CheckState = If(_BaseIrsFormVM.DtTax.Rows(0)("IsVoid"), CheckState.Checked, CheckState.Unchecked)
            chkIsIRASEPSIMPLE.CheckState = If(_BaseIrsFormVM.DtTax.Rows(0)("IsIRASEPSIMPLE"), CheckState.Checked, CheckState.Unchecked)
            chkIsTotalDistribution.CheckState = If(_BaseIrsFormVM.DtTax.Rows(0)("IsTotalDistribution"), CheckState.Checked, CheckState.Unchecked)
            chkIsNotDetermined.CheckState = If(_BaseIrsFormVM.DtTax.Rows(0)("IsNotDetermined"), CheckState.Checked, CheckState.Unchecked)
            chkIsCorrected.CheckState = If(_BaseIrsFormVM.DtTax.Rows(0)("IsCorrected"), CheckState.Checked, CheckState.Unchecked)
            chkIsFATCA.CheckState = If(_BaseIrsFormVM.DtTax.Rows(0)("IsFATCA"), CheckState.Checked, CheckState.Unchecked)
        End If
    End Sub
    ''' <summary>
    ''' Attaches the runtime handlers. AddHandler adds a new subscription on each call, so calling
    ''' this twice would make every handler run twice per event. Each amount box gets both a
    ''' TextChanged handler and the AmtBox_Leave formatter, while the two state boxes only get
    ''' StateBox_Leave.
    ''' </summary>
    Private Sub SetEventHandlers()
        AddHandler chkIsCorrected.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsNotDetermined.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsTotalDistribution.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsIRASEPSIMPLE.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsFATCA.CheckedChanged, AddressOf CheckBox_CheckedChanged

        AddHandler txtLocalDistribution2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtLocalDistribution1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtLocalTaxWithheld2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtLocalTaxWithheld1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateDistribution1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateDistribution2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtLocal1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtLocal2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateIdNo2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateIdNo1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateTaxWithheld2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateTaxWithheld1.TextChanged, AddressOf TextBox_TextChanged

        AddHandler txtYourPercentage.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtFirstYearOfRoth.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtTotalContribution.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtToIRR.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtOther.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtDistributionCode.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtSecurities.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtInsurance.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtFederalTax.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtCapitalGain.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtGrossDistribution.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtTaxable.TextChanged, AddressOf TextBox_TextChanged

        AddHandler txtState1.Leave, AddressOf StateBox_Leave
        AddHandler txtState2.Leave, AddressOf StateBox_Leave
        AddHandler txtAmtTaxable.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtGrossDistribution.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtCapitalGain.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtFederalTax.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtInsurance.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtSecurities.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtOther.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtToIRR.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtTotalContribution.Leave, AddressOf AmtBox_Leave
        AddHandler txtLocalDistribution2.Leave, AddressOf AmtBox_Leave
        AddHandler txtLocalDistribution1.Leave, AddressOf AmtBox_Leave
        AddHandler txtLocalTaxWithheld2.Leave, AddressOf AmtBox_Leave
        AddHandler txtLocalTaxWithheld1.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateTaxWithheld2.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateTaxWithheld1.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateDistribution1.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateDistribution2.Leave, AddressOf AmtBox_Leave
    End Sub
    ''' <summary>
    ''' Lets through only the lowercase letters a to z, plus backspace, and only while the box holds
    ''' at most two characters. For example, with "ab" a third letter is accepted, but once the text
    ''' reaches three characters every key except backspace is rejected. Uppercase keys fall outside
    ''' a to z and are rejected.
    ''' </summary>
    Private Sub IrsForm1099RUC_KeyPressletter(sender As Object, e As KeyPressEventArgs)
        Dim txt As System.Windows.Forms.TextBox = TryCast(sender, System.Windows.Forms.TextBox)

        If (e.KeyChar < "a"c Or e.KeyChar > "z"c Or txt.Text.Length > 2) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
        ' KeyPress runs before the typed character is inserted, so this uppercases the text as it
        ' was before this key. The letter just typed stays lowercase until the next keypress.
        txt.Text = UCase(txt.Text)
    End Sub
    ''' <summary>
    ''' Accepts digits, backspace and the period and suppresses all other keys. Char.IsNumber also
    ''' accepts non-ASCII numeric characters. Both this handler and IrsForm1099intUC_KeyPressletter
    ''' subscribe to the control's own KeyPress.
    ''' </summary>
    Private Sub IrsForm1099RUC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress, txtFirstYearOfRoth.KeyPress
        If Not (Char.IsNumber(e.KeyChar) OrElse e.KeyChar = ControlChars.Back OrElse e.KeyChar = "."c) Then
            e.Handled = True
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Suppresses any key that is not a letter, and backspace counts as such a key, for KeyPress
    ''' events raised on the control itself.
    ''' </summary>
    Private Sub IrsForm1099intUC_KeyPressletter(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If Not Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Uppercases a state box's whole text when focus leaves it, so codes typed in lowercase are
    ''' stored in uppercase.
    ''' </summary>
    Private Sub StateBox_Leave(sender As Object, e As EventArgs)

        Dim t As TextBox = CType(sender, TextBox)

        Dim s As String = t.Text
        t.Text = UCase(s)
    End Sub
    ''' <summary>
    ''' First records the grid row the user is on, so it can be restored after the grids are
    ''' rebuilt. It uses the not-ready grid when TransId is empty and the ready grid otherwise, and
    ''' records row 0 when no cell is current. The parent form must be a DataList, because the
    ''' TryCast result is used without a check.
    ''' </summary>
    Private Sub Recipient_Click(sender As Object, e As EventArgs) Handles txtRecipientNameLast.Click, txtRecipientNameFirst.Click, _
        txtRecipientNameMiddleInitial.Click, txtRecipientNameSuffix.Click, txtRecipientAddressLine1.Click, txtRecipientAddressLine2.Click, _
    txtRecipientAddressCityStateZip.Click, txtTaxpayerNo.Click, txtCompanyName.Click
        Dim DataListForm As DataList = TryCast(Me.ParentForm, DataList)
        Dim obVal As Object

        If String.IsNullOrEmpty(_VM.TransId) Then
        If DataListForm.dgvRecipFormsNotReadyForFiling.CurrentCell Is Nothing Then
            FillNum = 0
        Else
            FillNum = DataListForm.dgvRecipFormsNotReadyForFiling.CurrentCell.RowIndex
        End If
        Else
            If DataListForm.dgvRecipFormsReadyForFiling.CurrentCell Is Nothing Then
                ReadyFillNum = 0
            Else
                ReadyFillNum = DataListForm.dgvRecipFormsReadyForFiling.CurrentCell.RowIndex
            End If
        End If
        ' An empty first name together with an empty city/state/zip line is treated as having no
        ' recipient, so the dialog opens in Recipient mode to create one. If the dialog is not
        ' cancelled, the recipient lists are rebuilt, the payer and recipient data are cleared and
        ' the control is disabled until SetNewViewModelByBtn enables it again.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtRecipientAddressCityStateZip.Text) Then
            Dim fdo As New Filer(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, Nothing, Filer.EntityTypeEnum.Recipient) With {.checkSave = "save", .StartPosition = FormStartPosition.CenterParent}
            If fdo.ShowDialog() <> DialogResult.Cancel Then
                TryCast(Me.ParentForm, DataList).CollectingRecipients()
                ResetPayerAndRecipientData()
                Me.Enabled = False
            End If
            ' After the dialog has closed, it is switched to "return" mode and SaveData is called,
            ' whether or not the dialog was cancelled. An empty dictionary from SaveData leads to
            ' selecting the first not-ready recipient and loading that row into the form.
            fdo.checkSave = "return"
            Dim lbre As Dictionary(Of String, String) = fdo.SaveData()
            fdo.Dispose()
            If lbre.Count = 0 Then
                DataListForm.CollectingRecipients()
                If DataListForm.dgvRecipFormsNotReadyForFiling.Rows.Count > 0 Then
                    DataListForm.dgvRecipFormsNotReadyForFiling.Rows(0).Selected = True
                    ' Cell 0 of the selected row supplies the recipient id used for both
                    ' RecipientId and the data fetch. The current cell is placed on column 1 of
                    ' row 0, so the grid must have at least two columns.
                    obVal = DataListForm.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value
                    _VM.RecipientId = DataListForm.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value
                    DataListForm.dgvRecipFormsNotReadyForFiling.CurrentCell = DataListForm.dgvRecipFormsNotReadyForFiling(1, 0)
                    _VM.RetrieveRecipientData(obVal, DataListForm.SelectedFiler.Id)
                    FillData()
                    Exit Sub
                End If
            End If
        Else
            ' Edits an existing recipient identified by _VM.RecipientId in FW2Recipient mode.
            ' After the dialog closes, payer and recipient data are refetched and redrawn no
            ' matter how the dialog was closed.
            Dim t As New RecipientVM(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, _VM.RecipientId)
            Dim fd As New Filer(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, t, Filer.EntityTypeEnum.FW2Recipient)

            fd.ShowDialog()
            fd.Dispose()
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)

            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()
            ' Rebuilding the recipient lists resets their selection, so the saved ReadyFillNum row
            ' is selected again afterwards. That index must still exist after the rebuild or the
            ' row lookup throws.
            DataListForm.CollectingRecipients()
            If Not (String.IsNullOrEmpty(_VM.TransId)) Then
                DataListForm.dgvRecipFormsReadyForFiling.Rows(ReadyFillNum).Selected = True
                DataListForm.dgvRecipFormsReadyForFiling.CurrentCell = DataListForm.dgvRecipFormsReadyForFiling(1, ReadyFillNum)
                obVal = DataListForm.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value
                _VM.RecipientId = DataListForm.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value
                _VM.RetrieveRecipientData(obVal, DataListForm.SelectedFiler.Id)
                FillData()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the payer for the current recipient's parent filer in FFiler mode. Both kind combo
    ''' boxes are bound to enum description lists, showing Value and storing Key, before GetData is
    ''' called. The dialog is modal and owned by this control.
    ''' </summary>
    Private Sub Payer_Click(sender As Object, e As EventArgs) Handles txtFilerName.Click, txtFilerAddressLine1.Click, txtFilerAddressLine2.Click, txtFilerAddressCityStateZip.Click, _
txtFilerPhone.Click, txtFederalNum.Click
        Dim PayerVm As New FilerVm(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm.Id)
        Dim fPayer As New Filer(_CurrMdiHostVM, PayerVm, Nothing, Filer.EntityTypeEnum.FFiler)
        fPayer.cboKindOfPayer.DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfPayerEnum)()
        fPayer.cboKindOfPayer.DisplayMember = "Value"
        fPayer.cboKindOfPayer.ValueMember = "Key"
        fPayer.cboKindOfEmployer.DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfEmployerEnum)()
        fPayer.cboKindOfEmployer.DisplayMember = "Value"
        fPayer.cboKindOfEmployer.ValueMember = "Key"
        fPayer.GetData()
        fPayer.StartPosition = FormStartPosition.CenterParent
        fPayer.ShowDialog(Me)
        fPayer.Dispose()

        ' The form reloads in place when a first name or a company name is present. Only when both
        ' are empty does it go through SetNewViewModelByBtn, which also clears the recipient and
        ' tax fields.
        If Not (String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtCompanyName.Text)) Then
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)

            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()
        Else
            Call SetNewViewModelByBtn(_VM.CurrRecipientVm.ParentFilerVm.Id)
        End If
    End Sub
    ''' <summary>
    ''' Resets the form for the given payer: it stores the payer id, loads and shows the payer,
    ''' clears the recipient and tax fields and marks the form unchanged. It enables the control
    ''' again, which undoes the disable done after a new recipient is created. filer is ByRef but is
    ''' only read, so the caller's variable is left unchanged.
    ''' </summary>
    Public Sub SetNewViewModelByBtn(ByRef filer As Integer)
        payerId = filer
        _VM.RetrievePayerData(filer)
        FillPayerData()
        ResetOnlyRecipientData()
        ResetTaxData()
        bChange = False
        Me.Enabled = True
    End Sub
End Class
