' Event handlers on the print form that keep its controls consistent as the user picks years, copy
' checkboxes and alignment. Choosing a year makes _vmw3C fetch the states for that year, refills
' and shows or hides cboState3C, and then reruns the sort handler. The checkbox handlers turn each
' other's boxes on and off, and those changes fire the other handlers in turn. The WinForms
' CheckState setter raises its event only when the value actually changes, so these chains stop
' once the boxes settle. cmdAlign passes the alignment combo values to _vm and then recalculates
' the twips.
Imports LanraNix.TaxSoftware.ViewModel

Partial Friend Class TaxPrint
	Inherits System.Windows.Forms.Form

	Private Sub cboYear_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboYear.SelectedIndexChanged
		
		' A blank or all-space year skips the whole refresh, so the state list keeps its previous
		' contents.
		If Trim(cboYear.Text) <> "" Then
			' The company ID, the filing method and the chosen year together select which states
			' the view model returns.
			_vmw3C.RetrieveTaxStates(txtCompID.Text, GetFillingMethod, cboYear.Text)
			LoadStatesW3C()
			' The state combo stays visible only when LoadStatesW3C put at least one item into it.
			If cboState3C.Items.Count > 0 Then
				cboState3C.Visible = True
			Else
				cboState3C.Visible = False
			End If
			' The sort handler runs again with cboSort as sender, so its logic now sees the new
			' year.
			cboSort_SelectedIndexChanged(cboSort, New System.EventArgs())
		End If

	End Sub

	Private Sub cboYear_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboYear.KeyPress
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		' Every key is replaced by character 0, so the test below is always true and typed text
		' never reaches the combo.
		KeyAscii = 0
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	Private Sub cboYearW2C_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboYearW2C.SelectedIndexChanged
		' This handler only reruns the sort logic; the states list does not change with this year.
		cboSort_SelectedIndexChanged(cboSort, New System.EventArgs())
	End Sub

	Private Sub cboYearW2C_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboYearW2C.KeyPress
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		' As with cboYear, any keystroke is swallowed and a year can be picked only from the list.
		KeyAscii = 0
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	Private Sub chk2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chk2.CheckStateChanged
		' For W-2 in a 3-up or 4-up layout, checking copy 2 forces A off and B and C on.
		If chk2.CheckState = System.Windows.Forms.CheckState.Checked AndAlso optW2.Checked Then
			If opt3Up.Checked OrElse opt4Horiz.Checked OrElse opt4Vert.Checked Then
				chkA.CheckState = System.Windows.Forms.CheckState.Unchecked
				chkB.CheckState = System.Windows.Forms.CheckState.Checked
				chkC.CheckState = System.Windows.Forms.CheckState.Checked
			End If
		End If
		' This runs for every form type, so checking 2 always clears B2.
		If chk2.CheckState = System.Windows.Forms.CheckState.Checked Then
			chkB2.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
	End Sub

	Private Sub chkA_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkA.CheckStateChanged
		If chkA.CheckState = System.Windows.Forms.CheckState.Checked AndAlso optW2.Checked Then
			If opt3Up.Checked OrElse opt4Horiz.Checked OrElse opt4Vert.Checked Then
				chkB.CheckState = System.Windows.Forms.CheckState.Unchecked
				chkC.CheckState = System.Windows.Forms.CheckState.Unchecked
				chk2.CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
		End If
		' CheckState 0 is Unchecked. Clearing A in a W-2 multi-up layout turns B, C and 2 back on.
		If chkA.CheckState = 0 AndAlso optW2.Checked Then
			If opt3Up.Checked OrElse opt4Horiz.Checked OrElse opt4Vert.Checked Then
				chkB.CheckState = System.Windows.Forms.CheckState.Checked
				chkC.CheckState = System.Windows.Forms.CheckState.Checked
				chk2.CheckState = System.Windows.Forms.CheckState.Checked
			End If
		End If
	End Sub

	Private Sub chkB_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkB.CheckStateChanged
		' For 1094 and 1095 forms, PrintOtherCopy runs only while chkA is disabled and landscape
		' is chosen.
		If opt1095B.Checked = True Or opt1095C.Checked = True Or opt1094B.Checked = True Or opt1094C.Checked = True Then
			If chkA.Enabled = False And optLandscape.Checked = True Then
				PrintOtherCopy()
			End If
		End If

		' For each form option listed here, the chkB state decides whether TruncateSsn gets True
		' or False.
		If opt1095B.Checked = True Or opt1095C.Checked = True Or opt98.Checked Or opt98E.Checked Or opt98T.Checked Or opt99A.Checked _
				Or opt99B.Checked Or opt99C.Checked Or opt99CAP.Checked Or opt99DIV.Checked Or opt99G.Checked Or opt99INT.Checked _
				Or opt99LTC.Checked Or opt99MISC.Checked Or opt99MSA.Checked Or opt99OID.Checked Or opt99PATR.Checked _
				Or opt99Q.Checked Or opt99S.Checked Or opt5498.Checked Or opt5498ESA.Checked Or opt5498MSA.Checked Then
			If chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
				TruncateSsn(True)
			Else
				TruncateSsn(False)
			End If
		End If
		If chkB.CheckState = System.Windows.Forms.CheckState.Checked AndAlso optW2.Checked Then
			If opt3Up.Checked OrElse opt4Horiz.Checked OrElse opt4Vert.Checked Then
				' Setting chkB to Checked inside its own handler raises no second event, because
				' its value is already Checked.
				chkA.CheckState = System.Windows.Forms.CheckState.Unchecked
				chkB.CheckState = System.Windows.Forms.CheckState.Checked
				chkC.CheckState = System.Windows.Forms.CheckState.Checked
				chk2.CheckState = System.Windows.Forms.CheckState.Checked
			End If
		End If
	End Sub

	Private Sub chkB2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkB2.CheckStateChanged
		' Only checking B2 acts. Unchecking it leaves the cleared boxes alone and does not show
		' chkTotal again.
		If chkB2.CheckState = System.Windows.Forms.CheckState.Checked Then
			chkA.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkBB.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkB.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkD.CheckState = System.Windows.Forms.CheckState.Unchecked
			chk2.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkTotal.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkTotal.Visible = False
		End If
	End Sub


	Private Sub chkBB_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkBB.CheckStateChanged
		' Same as B2 except that chkD and chk2 are left untouched.
		If chkBB.CheckState = System.Windows.Forms.CheckState.Checked Then
			chkA.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkB.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkB2.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkTotal.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkTotal.Visible = False
		End If
	End Sub

	Private Sub chkC_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkC.CheckStateChanged
		If opt1095B.Checked = True Or opt1095C.Checked = True Or opt1094B.Checked = True Or opt1094C.Checked = True Then
			If chkA.Enabled = False And optLandscape.Checked = True Then
				PrintOtherCopy()
			End If
		End If

		If chkC.CheckState = System.Windows.Forms.CheckState.Checked AndAlso optW2.Checked Then
			If opt3Up.Checked OrElse opt4Horiz.Checked OrElse opt4Vert.Checked Then
				chkA.CheckState = System.Windows.Forms.CheckState.Unchecked
				chkB.CheckState = System.Windows.Forms.CheckState.Checked
				chk2.CheckState = System.Windows.Forms.CheckState.Checked
			End If
		End If

		' For opt99R, chkC rather than chkB controls the truncation.
		If opt99R.Checked Then
			If chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
				TruncateSsn(True)
			Else
				TruncateSsn(False)
			End If
		End If
	End Sub

	Private Sub chkContinuation_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkContinuation.CheckStateChanged
		' The first call is always followed by a second one, so the final state follows chkB
		' whatever the form type.
		TruncateSsn(False)
		If chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
			TruncateSsn(True)
		Else
			TruncateSsn(False)
		End If
		' Checking continuation with preprinted forms forces portrait; unchecking it with optA
		' forces landscape.
		If chkContinuation.CheckState = System.Windows.Forms.CheckState.Checked AndAlso optPreprinted.Checked Then
			optPortrait.Checked = True
		End If
		If chkContinuation.CheckState = 0 AndAlso optA.Checked Then
			optPortrait.Checked = False
			optLandscape.Checked = True
		End If
		' The payer handler runs again after the orientation has been adjusted.
		cboPayer_SelectedIndexChanged(cboPayer, New System.EventArgs())
	End Sub

	Private Sub chkCorrected_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCorrected.CheckStateChanged
		' Any change to Corrected, on or off, clears e-file.
		chkEfile.CheckState = System.Windows.Forms.CheckState.Unchecked
		cboPayer_SelectedIndexChanged(cboPayer, New System.EventArgs())
		' The frame title is set only here. Unchecking Corrected does not restore the old title.
		If opt1096.Checked = True AndAlso chkCorrected.Checked = True Then
			fra96Info.Text = "1096 Corrected Info"
		End If
	End Sub

	Private Sub chkSecondFor_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSecondForm.CheckStateChanged
		' Second form excludes both Void and Total. For example, checking it unchecks Total, and
		' Total's own handler then clears Void as well.
		If chkSecondForm.CheckState = System.Windows.Forms.CheckState.Checked Then
			chkVoid.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkTotal.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
	End Sub

	Private Sub chkTotal_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTotal.CheckStateChanged
		If chkTotal.CheckState = System.Windows.Forms.CheckState.Checked Then
			chkSecondForm.CheckState = System.Windows.Forms.CheckState.Unchecked
		Else
			' Unchecking Total also clears Void, so Void ends up checked only when it is checked
			' after Total.
			chkVoid.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
	End Sub

	Private Sub chkVoid_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkVoid.CheckStateChanged
		If chkVoid.CheckState = System.Windows.Forms.CheckState.Checked Then
			chkSecondForm.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
	End Sub

	Private Sub cmdAlign_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAlign.Click

		Dim formId As String

		' For the 1096 the fixed ID "1096" is used instead of cboTaxForm.Text.
		If opt1096.Checked Then
			formId = "1096"
		Else
			formId = cboTaxForm.Text
		End If
		_vm.UpdateAlignment(formId, cboLineUpDown.Text, cboLeftRight.Text, cboForm2Alignment.Text)

		' CalculateTwip runs only after _vm has received the new alignment values.
		CalculateTwip()

	End Sub
End Class
