Imports System.ComponentModel

Partial Friend Class TaxPrint
	Inherits System.Windows.Forms.Form

	Public WithEvents opt2 As System.Windows.Forms.RadioButton
	Public WithEvents opt1 As System.Windows.Forms.RadioButton
	Public WithEvents optB2 As System.Windows.Forms.RadioButton
	Public WithEvents optC As System.Windows.Forms.RadioButton
	Public WithEvents optB As System.Windows.Forms.RadioButton
	Public WithEvents optA As System.Windows.Forms.RadioButton
	Public WithEvents optD As System.Windows.Forms.RadioButton

	'constructor to initialize the view model
	Public Sub New(ByVal currentMdiHostVm As ViewModel.MdiHostVM, Optional ByVal currentFiler As ViewModel.FilerVm = Nothing,
				   Optional ByVal formType As String = Nothing)

		'MANDATORY First line of constructor
		InitializeComponent()

		'save the instance of the viewmodels
		_currMdiHostVm = currentMdiHostVm
		_currFilerVm = currentFiler
		_formType = formType

		'set the view model for the form
		_vm1098 = New ViewModel.PrintTax1098(currentMdiHostVm)

		' One view model is built for every form type up front. Later handlers use them without
		' checking for Nothing.
		_vm1098E = New ViewModel.PrintTax1098e(currentMdiHostVm)
		_vm1098T = New ViewModel.PrintTax1098T(currentMdiHostVm)
		_vm1099A = New ViewModel.PrintTax1099a(currentMdiHostVm)
		_vm1099B = New ViewModel.PrintTax1099b(currentMdiHostVm)
		_vm1099C = New ViewModel.PrintTax1099c(currentMdiHostVm)
		_vm1099Cap = New ViewModel.PrintTax1099cap(currentMdiHostVm)
		_vm1099Div = New ViewModel.PrintTax1099div(currentMdiHostVm)
		_vm1099G = New ViewModel.PrintTax1099g(currentMdiHostVm)
		_vm1099Int = New ViewModel.PrintTax1099int(currentMdiHostVm)
		_vm1099Ltc = New ViewModel.PrintTax1099ltc(currentMdiHostVm)
		_vm1099Misc = New ViewModel.PrintTax1099Misc(currentMdiHostVm)
		_vm1099OId = New ViewModel.PrintTax1099Oid(currentMdiHostVm)
		_vm1099Patr = New ViewModel.PrintTax1099patr(currentMdiHostVm)
		_vm1099Q = New ViewModel.PrintTax1099q(currentMdiHostVm)
		_vm1099R = New ViewModel.PrintTax1099R(currentMdiHostVm)
		_vm1099S = New ViewModel.PrintTax1099S(currentMdiHostVm)
		_vm1099Sa = New ViewModel.PrintTax1099SA(currentMdiHostVm)
		_vmW2G = New ViewModel.PrintTaxW2g(currentMdiHostVm)
		_vm3921 = New ViewModel.PrintTax3921(currentMdiHostVm)
		_vm3922 = New ViewModel.PrintTax3922(currentMdiHostVm)
		_vm5498 = New ViewModel.PrintTax5498(currentMdiHostVm)
		_vm5498Esa = New ViewModel.PrintTax5498esa(currentMdiHostVm)
		_vm5498Sa = New ViewModel.PrintTax5498sa(currentMdiHostVm)
		_vmw2 = New ViewModel.PrintTaxW2(currentMdiHostVm)
		_vmw3 = New ViewModel.PrintTaxW3(currentMdiHostVm)
		_vmw3C = New ViewModel.PrintTaxW3C(currentMdiHostVm)
		_vmw2C = New ViewModel.PrintTaxW2C(currentMdiHostVm)

		_vm1096 = New ViewModel.PrintTax1096(currentMdiHostVm)

		_vm1095B = New ViewModel.PrintTax1095B(currentMdiHostVm)
		_vm1095C = New ViewModel.PrintTax1095C(currentMdiHostVm)
		_vm1094B = New ViewModel.PrintTax1094B(currentMdiHostVm)
		_vm1094C = New ViewModel.PrintTax1094C(currentMdiHostVm)

		_vm = New ViewModel.PrintTaxForms
		_viewer = New ViewModel.CrystalViewerVM
		_testPrint = New ViewModel.PopupMessage

		'When PrintAcaForms is opened from the Print Forms pulldown menu from the Tax Software menu, which is considered to be the "old" way
		'of doing ACA forms, the top of this form is labeled "Tax Forms to Print for ". Otherwise, it is considered the "new" way of doing
		'ACA forms, and this form is opened from the Print button on the Client window, and the top of the form is labeled "Print ".
		'If we are in ACA flavor of Tax Software, PrintAcaForms is always opened from the Print Forms pulldown menu from the Tax Software menu,
		'and so the top of the form is always labeled "Tax Forms to Print for ".
		'The top of this form is labeled "Print " for 1095-B, 1095-C, 1094-B and 1094-C in the ACA flavor of Tax Software
		If _currMdiHostVm.TaxSoftware.Contains("ACA") Then
			' The ACA edition always uses the ACA labels and selection.
			LabelPrintAca()

			CopySelectionForAca(True)
		Else
			LabelPrintTfp()

			CopySelectionForAca(False)
			' Outside the ACA edition, a health coverage form that is already checked switches the
			' screen over to ACA labels.
			If opt1095B.Checked OrElse opt1095C.Checked OrElse opt1094B.Checked OrElse opt1094C.Checked Then
				LabelPrintAca()

				CopySelectionForAca(True)
			End If
		End If
	End Sub

	' Called from refresh so datasource kept.
	Public Sub CopyVmToView()

		'handle the situation where the datasource was erroneously modified
		If _currMdiHostVm.Filers.Count = 0 Then
			' An empty Filers list is reloaded before binding, so the combo is not left with only
			' the blank entry.
			_currMdiHostVm.GetFilers()
		End If

		txtSearch.Text = String.Empty

		'copy the list of filers to the comboboxes
		Dim lst As New BindingList(Of ViewModel.FilerVm)
		' A blank entry is kept at index 0 as the "no payer" choice. Selecting it has empty text,
		' which sends cboPayer_SelectedIndexChanged down its reset path.
		Dim selF As New ViewModel.FilerVm

		lst.Add(selF)
		For Each F In _currMdiHostVm.Filers
			lst.Add(F)
		Next
		' Binding a new list can raise cboPayer_SelectedIndexChanged, and that handler must cope
		' with the blank first entry.
		cboPayer.DataSource = lst
		cboPayer.DisplayMember = "EntityName1"
		cboPayer.ValueMember = "Id"
	End Sub

	' Called by cboPayer_SelectedIndexChanged event procedure and for 1096, The purpose of this change is to incorporate view model functionality in the Code Behind.
	' Here the name SetViewModel is more apt as we are not tring to extract data from the view model but we are "setting" the view model.
	' Code Reuse
	Public Sub SetViewModel1096(ByRef formType As String, ByRef filerId As String, ByRef isCorrected As Boolean, Optional ByVal notEfileFiling As Integer = 2)
		' Set the IsCorrected flag that is send to the view model based
		' on the checkbox state.
		isCorrected = False
		If chkCorrected.CheckState = CheckState.Checked Then
			isCorrected = True
		End If
		' txtCompID must hold a numeric Id, or CInt fails. The corrected flag is taken from
		' chkCorrected, whatever value the caller passes.
		_vm1096.RetrieveTaxData(_taxFormTable, CInt(txtCompID.Text), isCorrected, GetFillingMethod())
	End Sub

	Public Sub SetViewModelW3(ByRef filer As Integer, ByRef notEfileFiling As Integer)
		_vmw3.RetrieveTaxData(txtCompID.Text, notEfileFiling)
		_vmw3.RetrieveTaxStates(txtCompID.Text, notEfileFiling)
		FillTaxDataW3()
		LoadStatesW3()
	End Sub

	Public Sub SetViewModelW3C(ByRef filer As Integer, ByRef notEfileFiling As Integer)
		_vmw3C.RetrieveYearData(txtCompID.Text, notEfileFiling)
		LoadW3CYear()
	End Sub

	Private Sub cboForm2Alignment_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboForm2Alignment.KeyPress
		' Keys are zeroed and always marked handled, so this list can only be changed by picking
		' an item, never by typing. The same applies to the other KeyPress handlers that set
		' KeyAscii to 0.
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		KeyAscii = 0
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	Private Sub cboLeftRight_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboLeftRight.KeyPress
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		KeyAscii = 0
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	Private Sub cboLineUpDown_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboLineUpDown.KeyPress
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		KeyAscii = 0
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	Private Sub cboMethod_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboMethod.SelectedIndexChanged
		optPreprinted.Checked = True 'tfs 43344
		' A new filing method changes which records are retrieved, so the payer selection is rerun
		' to reload lists and totals with preprinted paper as the default.
		cboPayer_SelectedIndexChanged(cboPayer, New System.EventArgs())

	End Sub
	Private Sub cboMethod_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboMethod.KeyPress
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		KeyAscii = 0
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

#Region " Payer "

	Private Sub cboPayer_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboPayer.SelectedIndexChanged
		Dim prnt As New ViewModel.PrintTaxForms

		'find if there is a selected payer inthe combo box 
		If cboPayer.Text = "" Or cboPayer.Text = prnt.SelectPayer Or cboPayer.Text = "Select Company" Then

			Me.txtCompList.Text = prnt.SelectPayer 'populate the payers into company name label 
			cboTaxForm.Text = prnt.SelectTaxForm 'for reset tax form section when user select payer company after selecting tax form
			lstPayees.DataSource = Nothing
			lstPrinted.DataSource = Nothing
			lstPayees.Items.Clear()
			lstPrinted.Items.Clear()
			cmdPreview.Enabled = False
			cmdPrint.Enabled = False
			cmdUp.Enabled = False
			cmdDown.Enabled = False
			cmdSelectAll.Enabled = False
			Me.txtSearch.Enabled = False

			' Set the label text to refer to  ACA recipients (common)
			'When PrintAcaForms is opened from the Print Forms pulldown menu from the Tax Software menu, which is considered to be the "old" way
			'of doing ACA forms, the top of this form is labeled "Tax Forms to Print for ". Otherwise, it is considered the "new" way of doing
			'ACA forms, and this form is opened from the Print button on the Client window, and the top of the form is labeled "Print ".
			'If we are in ACA flavor of Tax Software, PrintAcaForms is always opened from the Print Forms pulldown menu from the Tax Software menu,
			'and so the top of the form is always labeled "Tax Forms to Print for ".
			'The top of this form is labeled "Print " for 1095-B, 1095-C, 1094-B and 1094-C in the ACA flavor of Tax Software
			If _currMdiHostVm.TaxSoftware.Contains("ACA") Then
				LabelPrintAca()

				CopySelectionForAca(True)
			Else
				LabelPrintTfp()

				CopySelectionForAca(False)
				If opt1095B.Checked OrElse opt1095C.Checked OrElse opt1094B.Checked OrElse opt1094C.Checked Then
					LabelPrintAca()

					CopySelectionForAca(True)
				End If
			End If

			Return
		End If

		If Not cboPayer.Text = "" Then 'populate the company name label if only no blank is selected.
			txtCompList.Text = cboPayer.Text
			'***** 10/19/2011 TFS 29970 - Added to allow Select Company to break if it does not exists.
		End If
		'***** 10/19/2011 TFS 29970 Added to allow Select Company to break if it does not exists.
		If cboPayer.SelectedValue Is Nothing Then Exit Sub
		txtCompID.Text = cboPayer.SelectedValue.ToString()
		' Change the tax form to the one directly after this change P.
		cboTaxForm_SelectedValueChanged(cboTaxForm, Nothing)

		If optW2C.Checked Then
			fraYearW2C.Visible = True

			' The W-2C year list is reloaded for each payer, because the available years depend on
			' the filer.
			_vmw2C.RetrieveTaxYear(txtCompID.Text, 0)
			YearListW2C()
		Else
			fraYearW2C.Visible = False
		End If

		'checking tax form is selected or not if selected getting the corresponding recipeints 
		If cboSort.Text = prnt.SelectSortOption Then 'condition modified to validate password protected and non-password protected company selection
			cboSort.Text = "TIN"
		End If

		' With no tax form chosen there is nothing to load beyond the payer label.
		If cboTaxForm.Text = prnt.SelectTaxForm Then
			Exit Sub
		Else
			' Reset to prepare screen for possible new selections
			ResetListboxes()

			ResetButton1094()

			' Set this on for all forms because it is only visible for
			' 1099-R and 5498 (not SE) (10 May 2004)
			Display2NdFormAlign()

			DisplayFormAlignment()

			CalculateTwip()
			SetupTaxPrintUi()
		End If
	End Sub

	Private Sub SetupTaxPrintUi()
		If optW3.Checked = True Then
			If opt1096.CheckState = CheckState.Unchecked Then
				ResetTaxDatatransmittal()
				SetViewModelW3(txtCompID.Text, GetFillingMethod())
				' The state picker is shown only when there is more than one entry to choose from.
				If cboState.Items.Count > 1 Then
					cboState.Visible = True
					lblState.Visible = True
				Else
					cboState.Visible = False
					lblState.Visible = False
				End If
				Fra1096Expand()
				' A W-3 prints as one transmittal, so there is no recipient list to show.
				fraPayees.Visible = False ' Hide the payees scrollable textbox as we don't need it for W3 (23 May 2004)
				If lstPrinted.Items.Count = 0 Then
					cmdPrint.Enabled = False
				End If

			End If
		End If
		If opt1096.CheckState = CheckState.Checked Then
			Fra1096Standard()
			ResetTaxDatatransmittal()
			If chkCorrected.CheckState = CheckState.Unchecked Then

				' The 0 or 1 passed here is replaced inside SetViewModel1096 by the chkCorrected
				' state.
				SetViewModel1096(_taxFormTable, txtCompID.Text, 0, GetFillingMethod())
			ElseIf chkCorrected.CheckState = CheckState.Checked Then


				SetViewModel1096(_taxFormTable, txtCompID.Text, 1, GetFillingMethod())

			End If

			FillTaxData1096()
			fraPayees.Visible = False ' Hide the payees scrollable textbox as we don't need it for 1096 Transmittal (23 May 2004)
		End If

		If optW3C.Checked = True AndAlso opt1096.CheckState = CheckState.Unchecked Then
			ResetTaxDataTransmittal3C()
			SetViewModelW3C(txtCompID.Text, GetFillingMethod())
			fraYear.Visible = True
			fraPayees.Visible = False ' Hide the payees scrollable textbox as we don't need it for W3 (23 May 2004)
		Else
			fraYear.Visible = False

		End If


		' For W-2 and W-3 forms, and their corrected versions, a visible non-empty list resets the
		' paper choice to preprinted.
		If (lstPayees.Items.Count > 0 OrElse lstPrinted.Items.Count > 0) And ((optW2.Checked = True OrElse optW3.Checked = True) Or optW2C.Checked = True OrElse optW3C.Checked = True) And lstPayees.Visible = True Then

			'v.2012.0 Changed code in the name of AP-1 for Reset_Button
			optPreprinted.Checked = True
			optLaser.Checked = False
		End If

		' TFS 3897
		If opt1096.CheckState = CheckState.Checked OrElse optW3.Checked = True Then
			'Copy ( TFS - 52609)
			If (lstPayees.Items.Count > 0) Then
				cmdPreview.Enabled = False
				cmdPrint.Enabled = False
			ElseIf (lstPayees.Items.Count = 0) Then
				cmdPreview.Enabled = True
				cmdPrint.Enabled = True

			End If
			cmdUp.Enabled = False
			cmdDown.Enabled = False
			cmdSelectAll.Enabled = True


		End If

		' TFS 52609 
		If lstPayees.Items.Count = 0 And lstPrinted.Items.Count = 0 Then
			cmdPreview.Enabled = False
			cmdPrint.Enabled = False
			cmdUp.Enabled = False
			cmdDown.Enabled = False
			cmdSelectAll.Enabled = False
		End If

		If Not cboPayer.Text = "" Then 'populate the company name label if only no blank is selected.
			Me.txtCompList.Text = cboPayer.Text
			Me.txtCompList.Visible = True
		End If

	End Sub
	Private Sub cboPayer_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboPayer.KeyPress
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		' Unlike the other lists, typed keys pass through here so the payer can be searched. The
		' company label is hidden while typing and shown again in cboPayer_Leave.
		txtCompList.Visible = False
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

#End Region

	'The purpose of this change is to incorporate view model functionality in the Code Behind
	'TFS 55689
	Private Sub cboPayer_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboPayer.Leave
		If Not cboPayer.Text = "" Then 'populate the company name label if only no blank is selected.
			Me.txtCompList.Text = cboPayer.Text
			Me.txtCompList.Visible = True
		End If
	End Sub

	Private Sub cboSort_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSort.SelectedIndexChanged
		If Not cboSort.Text = "" Then
			CollectingRecipients()

			DisplayPrintTotalBox()

			cmdSelectAll.Text = _vm.SelectAllRecipients

		End If
	End Sub
	Private Sub cboSort_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboSort.KeyPress
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		KeyAscii = 0
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	Private Sub cboState_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboState.SelectedIndexChanged
		CollectingRecipients()

		For Each dr As DataRow In ViewModel.PrintTaxW3.DtTaxStates.Rows
			' Ids are compared as strings, and a missing selection is skipped. txtStateId takes
			' the StateId of the last matching row.
			If cboState.SelectedValue IsNot Nothing AndAlso dr("Id").ToString() = cboState.SelectedValue.ToString() Then
				Me.txtStateId.Text = dr("StateId").ToString()
			End If
		Next

		' "X", or any text that is not a two-letter code, loads data for all states. A two-letter
		' code loads totals for that state and its state Id.
		If Not cboState.Text = "X" Then
			If cboState.Text.Length = 2 Then
				'tfs 15408
				_vmw3.RetrieveTaxStates(txtCompID.Text, GetFillingMethod())
				_vmw3.RetrieveTaxDataByState(txtCompID.Text, cboState.Text, txtStateId.Text, GetFillingMethod())
			Else
				_vmw3.RetrieveTaxData(txtCompID.Text, GetFillingMethod())

			End If
		Else
			_vmw3.RetrieveTaxData(txtCompID.Text, GetFillingMethod())
		End If

		FillTaxDataW3()
	End Sub

	Private Sub cboState3c_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboState3C.SelectedIndexChanged
		' _changeflag stops this handler from running while the 3C state list is being filled.
		If _changeflag = True Then
			For Each dr As DataRow In ViewModel.PrintTaxW3C.DtTaxStates.Rows
				' The comparison between objects relies on late binding. For example, Id 5 matches
				' SelectedValue 5 only when both convert to equal values.
				If dr("Id") = cboState3C.SelectedValue Then
					lblStateCorrect.Text = dr("StateCodeCorrect").ToString()
					lblStateIdCorrect.Text = dr("StateIdCorrect").ToString()
					lblStateReported.Text = dr("StateCodeReported").ToString()
					lblStateIdReported.Text = dr("StateIdReported").ToString()
				End If
			Next

			CollectingRecipients()
		End If
	End Sub
	Private Sub cboState_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboState.KeyPress
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		KeyAscii = 0
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	Private Sub cboState3C_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboState3C.KeyPress
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		KeyAscii = 0
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub


	''The following procedure comes from the module module3. This the procedure run
	''when the dropdown list box cboTaxForms is clicked.
	Private Sub cboTaxFor_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboTaxForm.KeyPress
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		KeyAscii = 0
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

#Region "Properties"
	'this field is avaiable for print alignment(1099Misc,Div,Oid) 
	Public Property StrFormLink() As String
		Get
			Return _StrFormLink
		End Get
		Set(ByVal value As String)
			_StrFormLink = value
		End Set
	End Property


#End Region


End Class
