' Returns the recipients selected in the printed list to a not-printed state for whichever tax or
' ACA form option is checked. The click handler first turns each selected data row into a
' fixed-layout text line in lstSSN. It then reads each line back to split out a recipient id and a
' transaction suffix. Those two values go into txtRecipId and txtTrans and are passed to that
' form's view model SetNotPrinted method. Finally the lists and the 1094 button are reset, and
' lstSSN is emptied so its lines never carry into the next click.
Imports LanraNix.Utilities

Partial Friend Class TaxPrint
	Inherits System.Windows.Forms.Form

#Region " Fields "

#End Region

#Region " Methods "

	''' <summary>
	''' Handles the move-up button. Nothing is changed unless lstPrinted has rows and at least one
	''' of them is selected. Each selected row is then passed to the view model of the checked form
	''' option.
	''' </summary>
	Private Sub cmdUp_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdUp.Click

		Dim Line As String
		Dim Recip As String
		Dim i As Integer
		Dim EIN As String

		' An empty printed list ends the click silently, before lstSSN or txtLink are touched.
		If lstPrinted.Items.Count = 0 Then
			Return
		End If
		i = 0
		' lstSSN is cleared so that only this click's selection is processed.
		lstSSN.Items.Clear()
		' Ten spaces separate the recipient id from the suffix, so the later left-9 and right-3
		' slices land in separate parts of the line. Example: recipient "123456789" with column 1
		' ending in "07" gives "123456789" + ten spaces + "07". The left nine characters give back
		' "123456789", and the right three, " 07", trim to "07".
		EIN = New String(" "c, 10)
		txtLink.Text = StrFormLink

		' Only the selected rows are used. Column 0 supplies the recipient id, and the trimmed
		' last two characters of column 1 supply the transaction suffix.
		For Each row As DataRowView In lstPrinted.SelectedItems
			Recip = row.Item(0).ToString()
			Line = Trim(StringUtil.GetRight(row.Item(1).ToString(), 2))
			' Line is reused here to hold the combined working line that the form blocks below
			' slice apart again.
			Line = Recip & EIN & Line
			lstSSN.Items.Add(Line)
		Next row

		' If the printed list has rows but none is selected, lstSSN is still empty here, so the
		' user is asked to select first and nothing is marked.
		If lstSSN.Items.Count = 0 Then
			' ACA builds word the prompt in terms of employees, other builds in terms of
			' recipients or payees.
			If _currMdiHostVm.SoftwareVersion = Enums.ApplicationPermissionEnum.LSACA Then
				MsgBox("Please select employee(s) from the bottom window first.", MsgBoxStyle.Critical, "Print ACA Form")
			Else
				MsgBox("Please select recipient(s)/payee(s) from the bottom window first.", MsgBoxStyle.Critical, "Print Tax Form")
			End If
			Return
		End If

		' Each form option runs the same loop over lstSSN and differs only in the view model and
		' method it calls. A new form type needs its own block following this pattern.
		If opt1095B.Checked Then
			While i <> lstSSN.Items.Count
				' Recipient ids longer than nine characters are cut to nine here, and shorter ones
				' lose their trailing padding through Trim.
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				' When the suffix is two characters or fewer, the right three characters include
				' at least one padding space, so Trim leaves just the suffix. An empty suffix
				' gives an empty string.
				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				' The values are passed through the text boxes' Text properties, so after the loop
				' the boxes hold the last processed recipient and suffix.
				_vm1095B.SetNotPrinted1095B(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt1095C.Checked Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1095C.SetNotPrinted1095C(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt1094B.Checked Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1094B.SetNotPrinted1094B(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt1094C.Checked Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1094C.SetNotPrinted1094C(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If optW2.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vmw2.SetNotPrintedW2(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If

		If optW2C.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vmw2C.SetNotPrintedW2C(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If optW2G.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vmW2G.SetNotPrintedW2g(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If

		' Each 1099 option, like the 1098, 3921, 3922 and 5498 options further down, is paired
		' with its own view model. Method names vary in style, for example SetNotPrinted99B versus
		' SetNotPrinted1099A, so each block must call its exact name.
		If opt99A.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1099A.SetNotPrinted1099A(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt99B.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1099B.SetNotPrinted99B(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt99C.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1099C.SetNotPrinted1099C(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt99CAP.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1099Cap.SetNotPrinted1099Cap(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt99DIV.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1099Div.SetNotPrinted99Div(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt99G.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1099G.SetNotPrinted1099G(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt99INT.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1099Int.SetNotPrinted99Int(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt99LTC.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1099Ltc.SetNotPrinted1099Ltc(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt99MISC.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1099Misc.SetNotPrinted99Misc(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt99MSA.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1099Sa.SetNotPrinted1099SA(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt99OID.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1099OId.SetNotPrinted99Oid(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt99PATR.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1099Patr.SetNotPrinted1099Patr(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt99Q.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1099Q.SetNotPrinted1099Q(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt99R.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1099R.SetNotPrinted99R(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt99S.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1099S.SetNotPrinted1099S(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		' The 1098 options use the same recipient-id and suffix slicing as every other block, so
		' the working-line layout built above serves all forms.
		If opt98.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1098.SetNotPrinted1098(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt98E.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1098E.SetNotPrinted1098E(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt98T.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm1098T.SetNotPrinted1098T(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If

		If opt3921.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm3921.SetNotPrinted3921(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt3922.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm3922.SetNotPrinted3922(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt5498.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm5498.SetNotPrinted5498(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt5498ESA.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm5498Esa.SetNotPrinted5498Esa(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If
		If opt5498MSA.Checked = True Then
			While i <> lstSSN.Items.Count
				txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(i).ToString(), 9))

				txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(i).ToString(), 3))
				_vm5498Sa.SetNotPrinted5498Sa(txtRecipId.Text, txtTrans.Text)
				i = i + 1
			End While
		End If

		' The reset calls run after the form blocks whether or not any option was checked. When
		' none is checked, nothing is marked but the lists are still reset.
		Call ResetListboxes()
		' lstSSN is emptied after the list reset so the working lines are not left behind for the
		' next click or shown to the user.
		lstSSN.Items.Clear()
		Call ResetButton1094()
	End Sub

#End Region

End Class
