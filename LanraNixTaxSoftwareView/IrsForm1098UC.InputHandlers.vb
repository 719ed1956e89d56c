' Fills and edits a 1098 form user control. It copies the first row of the shared tax and filer
' tables into its controls and wires shared change and leave handlers when the control loads. When
' recipient or payer fields are clicked, it opens a Filer dialog and then reloads the view model
' and controls. Most of it works through the view-model tables under ViewModel._BaseIrsFormVM, the
' _VM object, the bChange flag and the grid row indexes FillNum and ReadyFillNum. The Load handler
' must run before edits reach TextBox_TextChanged, because the handlers are attached only there.
Option Explicit On
Option Strict Off

Imports LanraNix.Utilities
Imports LanraNix.Utilities.View.WinForms
Imports LanraNix.TaxSoftware.Enums

Partial Public Class IrsForm1098UC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Receives the software tax year as text in the Load handler.
    ''' </summary>
    Public WithEvents lblFormYear As System.Windows.Forms.Label

    ''' <summary>
    ''' Reads only row 0 of DtTax. When the table is empty, nothing runs and every control keeps its
    ''' previous value. The Boolean and integer conversions below expect non-null, well-formed
    ''' column values.
    ''' </summary>
    Private Sub FillTaxData()
        If ViewModel._BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            chkIsVoid.Enabled = True

            chkIsCorrected.CheckState = If(CType(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("IsCorrected"), Boolean), CheckState.Checked, CheckState.Unchecked)

            ' CInt parses the text form of the column, so "12" gives 12. An empty value would
            ' throw instead of giving zero.
            _VM.RecipientId = CInt(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("RecipientId").ToString())
            ' TransId comes from the ClientId column. Recipient_Click later uses whether it is
            ' empty to pick the not-ready or ready grid.
            _VM.TransId = CType(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("ClientId").ToString(), String)

            chkIsVoid.CheckState = If(CType(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("IsVoid"), Boolean), CheckState.Checked, CheckState.Unchecked)

            chkHasSameAddress.CheckState = If(CType(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("IsSameAddress"), Boolean), CheckState.Checked, CheckState.Unchecked)

            ' Amount columns go through GetNumEmpty. NumberOfMortgage and AccountNumber below are
            ' shown as raw text without it.
            txtMortage.Text = GetNumEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("AmtMortgageInterest").ToString())
            txtOutStandingMor.Text = GetNumEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("AmtOutstanding").ToString())


            ' A database null turns into an empty string through ToString, so a missing
            ' origination date leaves the picker text unchanged.
            If Not String.IsNullOrEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("OriginationDate").ToString()) Then
                ' CDate parses with the current culture and ToShortDateString re-formats the value
                ' in that same culture.
                dtpOrigination.Text = CDate(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("OriginationDate").ToString()).ToShortDateString
            End If
            txtRefundOverpaid.Text = GetNumEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("AmtOverPaid").ToString())
            txtMortgageIns.Text = GetNumEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("AmtInsurance").ToString())
            txtPointPaid.Text = GetNumEmpty(ViewModel._BaseIrsFormVM.DtTax.Rows(0)("AmtPointPaid").ToString())

            txtPropertyAddress1.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("PropertyAddress1").ToString.Trim
            txtPropertyAddress2.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("PropertyAddress2").ToString.Trim
            txtPropertyAddress3.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("PropertyAddress3").ToString.Trim

            txtPropetyDescription1.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("PropertyDesc1").ToString.Trim
            txtPropetyDescription2.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("PropertyDesc2").ToString.Trim
            txtPropetyDescription3.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("PropertyDesc3").ToString.Trim
            txtPropetyDescription4.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("PropertyDesc4").ToString.Trim

            txtMortgagedNum.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("NumberOfMortgage").ToString()
            txtOther1.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("Other1").ToString.Trim
            txtOther2.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("Other2").ToString.Trim

            txtAccontNum.Text = ViewModel._BaseIrsFormVM.DtTax.Rows(0)("AccountNumber").ToString
            ' Black marks a real value, in contrast to the gray "MM/DD/YYYY" placeholder set by
            ' SetNewViewModelByBtn.
            dtpOrigination.ForeColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' Clears bChange before SetEventHandlers runs, so any text set earlier does not count as a
    ''' user change.
    ''' </summary>
    Private Sub IrsFor1098UC_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Style.ChangeFormColors(Me)
        Style.ChangeControlColors(CType(Me, Windows.Forms.UserControl))

        bChange = False

        SetEventHandlers()
        lblFormYear.Text = CStr(ViewModel._BaseVM.SoftwareTaxYear)
    End Sub

    ''' <summary>
    ''' Sends every edited checkbox and text field to two shared handlers. chkIsVoid and
    ''' txtAccontNum are not attached here. The outstanding-amount box gets AmtBox2_Leave, and the
    ''' other four amount boxes get AmtBox_Leave.
    ''' </summary>
    Private Sub SetEventHandlers()
        AddHandler chkIsCorrected.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkHasSameAddress.CheckedChanged, AddressOf CheckBox_CheckedChanged

        AddHandler txtMortage.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtOutStandingMor.TextChanged, AddressOf TextBox_TextChanged
        AddHandler dtpOrigination.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtRefundOverpaid.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtMortgageIns.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtPointPaid.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtPropertyAddress1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtPropertyAddress2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtPropertyAddress3.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtPropetyDescription1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtPropetyDescription2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtPropetyDescription3.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtPropetyDescription4.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtMortgagedNum.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtOther1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtOther2.TextChanged, AddressOf TextBox_TextChanged

        AddHandler txtMortage.Leave, AddressOf AmtBox_Leave
        AddHandler txtOutStandingMor.Leave, AddressOf AmtBox2_Leave
        AddHandler txtRefundOverpaid.Leave, AddressOf AmtBox_Leave
        AddHandler txtMortgageIns.Leave, AddressOf AmtBox_Leave
        AddHandler txtPointPaid.Leave, AddressOf AmtBox_Leave
    End Sub

    ''' <summary>
    ''' Lets through only characters for which Char.IsNumber is true, plus backspace and the period,
    ''' and marks every other key as handled so it never reaches the box. For example, typing
    ''' "12.5a" leaves "12.5". Because the date picker is in this list, "/" cannot be typed there.
    ''' </summary>
    Private Sub IrsForm1098UC_KeyPress(ByVal sender As Object, ByVal e As Windows.Forms.KeyPressEventArgs) Handles txtPointPaid.KeyPress, txtOutStandingMor.KeyPress, txtMortgageIns.KeyPress, txtMortage.KeyPress,
        txtRefundOverpaid.KeyPress, txtMortgagedNum.KeyPress, dtpOrigination.KeyPress, Me.KeyPress
        If Char.IsNumber(e.KeyChar) OrElse e.KeyChar = ChrW(Keys.Back) OrElse e.KeyChar = "."c Then
            'Allow Key
        Else
            'Ignore invalid key
            e.Handled = True
        End If
    End Sub

    Private Sub DateFormat(ByVal sender As Object, ByVal e As Windows.Forms.KeyPressEventArgs)
    End Sub

    ''' <summary>
    ''' Records the grid row the user is on before any dialog opens. An empty TransId means the
    ''' not-ready grid, with FillNum set to 0 when there is no current cell. Otherwise the ready
    ''' grid's row goes into ReadyFillNum.
    ''' </summary>
    Private Sub Recipient_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txtTaxpayerNo.Click, txtRecipientNameSuffix.Click,
                txtRecipientNameLast.Click, txtRecipientNameFirst.Click, txtRecipientNameMiddleInitial.Click, txtRecipientAddressLine1.Click,
                txtRecipientAddressLine2.Click, txtRecipientAddressCityStateZip.Click, txtCompanyName.Click

        Dim fm = TryCast(ParentForm, DataList)
        Try
            If String.IsNullOrEmpty(_VM.TransId) Then
                If fm.dgvRecipFormsNotReadyForFiling.CurrentCell Is Nothing Then
                    FillNum = 0
                Else
                    FillNum = fm.dgvRecipFormsNotReadyForFiling.CurrentCell.RowIndex
                End If
            Else
                ReadyFillNum = fm.dgvRecipFormsReadyForFiling.CurrentCell.RowIndex
            End If

        Catch ex As Exception
        End Try


        ' An empty first name together with an empty city/state/zip line is taken to mean no
        ' recipient is loaded, so a new-recipient dialog opens.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtRecipientAddressCityStateZip.Text) Then

            Dim frm As New Filer(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, Nothing, Filer.EntityTypeEnum.Recipient) With {.checkSave = "save", .StartPosition = FormStartPosition.CenterParent}

            ' On any result other than Cancel, the recipient list is rebuilt, payer and recipient
            ' data are reset, and the control is disabled. SetNewViewModelByBtn enables it again.
            If frm.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                TryCast(ParentForm, DataList).CollectingRecipients()
                ResetPayerAndRecipientData()
                Enabled = False
            End If
            ' After the dialog closes, checkSave is switched to "return" and SaveData is called
            ' again. An empty result leads to selecting row 0 of the not-ready grid.
            frm.checkSave = "return"
            If frm.SaveData().Count = 0 Then
                fm.CollectingRecipients()
                If fm.dgvRecipFormsNotReadyForFiling.Rows.Count > 0 Then
                    fm.dgvRecipFormsNotReadyForFiling.Rows(0).Selected = True

                    ' Cell 0 of the selected row must hold a numeric recipient id, because CInt
                    ' converts it. The same value is passed to RetrieveRecipientData.
                    Dim o As Object = fm.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value
                    _VM.RecipientId = CInt(fm.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value)
                    fm.dgvRecipFormsNotReadyForFiling.CurrentCell = fm.dgvRecipFormsNotReadyForFiling.Item(1, 0)

                    _VM.RetrieveRecipientData(o, fm.SelectedFiler.Id)
                    FillData()
                    ' The dialog is disposed before Exit Sub, so the Dispose call after the If
                    ' block is not reached a second time.
                    frm.Dispose()
                    Exit Sub
                End If
            End If
            frm.Dispose()
        Else

            ' An existing recipient is edited by building its view model from the current
            ' RecipientId.
            Dim recipient As New ViewModel.RecipientVM(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, _VM.RecipientId)
            Dim frm As New Filer(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, recipient, Filer.EntityTypeEnum.FW2Recipient)

            frm.ShowDialog()
            frm.Dispose()

            'Resets the payer/filer information back to it's original state
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)
            ' Reloads payer and recipient from the view model after the dialog closes, so the
            ' controls show any edits made in it.
            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()

            fm.CollectingRecipients()
            ' Reselects the ready-grid row recorded at the start of this handler. ReadyFillNum
            ' must still be a valid row index after CollectingRecipients rebuilds the grid.
            If String.IsNullOrEmpty(_VM.TransId) = False Then
                fm.dgvRecipFormsReadyForFiling.Rows(ReadyFillNum).Selected = True


                fm.dgvRecipFormsReadyForFiling.CurrentCell = fm.dgvRecipFormsReadyForFiling.Item(1, ReadyFillNum)

                ' As in the new-recipient branch, cell 0 supplies the recipient id, which is
                ' converted for RecipientId and passed raw to RetrieveRecipientData.
                Dim o As Object = fm.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value
                _VM.RecipientId = CInt(fm.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value)

                _VM.RetrieveRecipientData(o, fm.SelectedFiler.Id)
                FillData()
            End If
        End If



    End Sub

    ''' <summary>
    ''' Opens the payer dialog for the current parent filer. Both combo boxes are bound to enum
    ''' description lists, using Key as the value and Value as the display text, before GetData is
    ''' called.
    ''' </summary>
    Private Sub Payer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txtFederalNum.Click, txtFilerName.Click, txtFilerAddressLine1.Click, txtFilerAddressLine2.Click, txtFilerAddressCityStateZip.Click, txtFilerPhone.Click
        Dim filerVm As New ViewModel.FilerVm(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm.Id)

        Dim frm As New Filer(_CurrMdiHostVM, filerVm, Nothing, Filer.EntityTypeEnum.FFiler)
        frm.cboKindOfPayer.DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfPayerEnum)()
        frm.cboKindOfPayer.DisplayMember = "Value"
        frm.cboKindOfPayer.ValueMember = "Key"
        frm.cboKindOfEmployer.DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfEmployerEnum)()
        frm.cboKindOfEmployer.DisplayMember = "Value"
        frm.cboKindOfEmployer.ValueMember = "Key"

        frm.GetData()
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog(Me)
        frm.Dispose()

        ' Here "no recipient" means an empty first name and an empty company name, which is a
        ' different test from the one in Recipient_Click. With no recipient, only the payer is
        ' reloaded and the rest is cleared. Otherwise payer and recipient are both reloaded.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtCompanyName.Text) Then
            SetNewViewModelByBtn(_VM.CurrRecipientVm.ParentFilerVm.Id)
        Else
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()
        End If
    End Sub
    ''' <summary>
    ''' Prepares the control for a new form under the given filer. It reloads the payer, fills the
    ''' payer fields, clears the recipient and tax fields, and shows a gray date placeholder. It
    ''' then clears bChange so the reset is not counted as a user edit, and re-enables the control.
    ''' </summary>
    Public Sub SetNewViewModelByBtn(ByRef filer As Integer)
        _VM.RetrievePayerData(filer)
        FillPayerData()
        ResetOnlyRecipientData()
        ResetTaxData()
        dtpOrigination.Text = "MM/DD/YYYY"
        dtpOrigination.ForeColor = Color.Gray
        bChange = False
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Creates any missing view-model objects (recipient, parent filer, address, phone) on demand,
    ''' so the assignments below never hit Nothing. When DtFiler has no rows, only the recipient
    ''' view model may be created.
    ''' </summary>
    Private Sub FillPayerData()
        If _VM.CurrRecipientVm Is Nothing Then
            _VM.CurrRecipientVm = New ViewModel.RecipientVM()
        End If

        If ViewModel._BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm = New ViewModel.FilerVm
            End If

            ' TaxId is stored encrypted in the table and is decrypted before it reaches the view
            ' model and txtFederalNum.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = DataEncryption.Decrypt(ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("TaxId").ToString())
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("EntityName1").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("EntityName2").ToString

            txtFederalNum.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' The two name parts are always joined with a space, so "A" and "B" give "A B", and
            ' "A" with an empty second part gives "A " with a trailing space.
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " & _VM.CurrRecipientVm.ParentFilerVm.EntityName2

            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New ViewModel.AddressInfo
            End If

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine1").ToString
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine2").ToString
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("AddressCity").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("AddressCountryCode").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("AddressStateOrProvince").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("AddressPostalCode").ToString
            ' With an empty state, City "C", Country "K" and Postal "P" give "C,  K, P", with two
            ' spaces where the state would be. With State "S", the Else branch gives "C, S, K, P".
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & " " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If

            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New ViewModel.PhoneNumberVM
            End If

            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("Phone").ToString
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number

            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfPayer").ToString
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfEmployer").ToString
            ' The filer Id is set last, from the filerId column. CInt requires that column to hold
            ' numeric text.
            _VM.CurrRecipientVm.ParentFilerVm.Id = CInt(ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("filerId").ToString())
        End If
    End Sub

    ''' <summary>
    ''' Clears only the recipient text boxes and leaves payer and tax fields alone. Once these are
    ''' empty, the next Recipient_Click takes the new-recipient branch.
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

End Class
