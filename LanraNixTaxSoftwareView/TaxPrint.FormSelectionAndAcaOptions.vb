' Switches the print dialog between IRS form types and tracks which recipients are selected for
' printing. SelectTaxForm maps the text in cboTaxForm to one radio button and prepares the copy
' check boxes. For the ACA forms, checking that button fires its CheckedChanged handler, which
' rebuilds the layout, copy, print-type and efile options and then calls the payer refresh
' directly. OffW2, Off1099 and Off98 clear groups of radio buttons and show or hide frames, and
' SelectLink re-checks a form from the code held in StrFormLink. The two list handlers share
' _bList1, _bList2 and _intCount to record which list holds the current selection and how many
' recipients it has.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.Utilities

Partial Friend Class TaxPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks the form from the combo box text, always starting from UnchkCopies so each branch
    ''' builds its copy choices from nothing. Text that matches no Case leaves only the cleared
    ''' copies. Setting an option's Checked to True raises its CheckedChanged event only when the
    ''' value actually changes, so reselecting the form already checked does not rerun its handler.
    ''' "1099-SA" checks opt99MSA and "5498-SA" checks opt5498MSA.
    ''' </summary>
    Private Sub SelectTaxForm()
        UnchkCopies()
        Select Case cboTaxForm.Text
            Case "W-2"
                BasicCopies()
                ExtraCopies()
                optW2.Checked = True
            Case "W-2C"
                BasicCopies()
                ExtraCopies()
                optW2C.Checked = True
            Case "W-3"
                optW3.Checked = True
                ' A CheckState of 1 is Checked, so copy A is preselected for the W-3 summary forms
                ' before the recipient list is shown.
                chkA.CheckState = 1
                DiplayRecipientList(True)
            Case "W-3C"
                optW3C.Checked = True
                chkA.CheckState = 1
                DiplayRecipientList(True)
            Case "1094-B"
                opt1094B.Checked = True
            Case "1094-C"
                opt1094C.Checked = True
            Case "1095-B"
                OffW2()
                BasicCopies()
                ' Copy D is turned off for most forms here. The only branches that set chkD and
                ' optD back to enabled are 1099-R and 3921.
                chkD.Enabled = False
                optD.Enabled = False
                opt1095B.Checked = True
            Case "1095-C"
                OffW2()
                BasicCopies()
                opt1095C.Checked = True
            Case "W-2G"
                OffW2()
                BasicCopies()
                ExtraCopies()
                optW2G.Checked = True
            Case "1099-A"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt99A.Checked = True
            Case "1099-B"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt99B.Checked = True
            Case "1099-C"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt99C.Checked = True
            Case "1099-CAP"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt99CAP.Checked = True
            Case "1099-DIV"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt99DIV.Checked = True
            Case "1099-G"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt99G.Checked = True
            Case "1099-INT"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt99INT.Checked = True
            Case "1099-LTC"
                OffW2()
                BasicCopies()
                opt99LTC.Checked = True
            Case "1099-MISC"
                OffW2()
                BasicCopies()
                ExtraCopies()
                opt99MISC.Checked = True
            Case "1099-SA"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt99MSA.Checked = True
            Case "1099-OID"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt99OID.Checked = True
            Case "1099-PATR"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt99PATR.Checked = True
            Case "1099-Q"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt99Q.Checked = True
            Case "1099-R"
                OffW2()
                BasicCopies()
                ExtraCopies()
                chkD.Enabled = True
                optD.Enabled = True
                ' For 1099-R copy D stays available while copies 1 and 2 are disabled, the reverse
                ' of the other 1099 branches.
                opt1.Enabled = False
                opt2.Enabled = False
                chk1.Enabled = False
                chk2.Enabled = False
                opt99R.Checked = True
            Case "1099-S"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt99S.Checked = True
            Case "1098"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt98.Checked = True
            Case "1098-E"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt98E.Checked = True
            Case "1098-T"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt98T.Checked = True
            Case "3921"
                OffW2()
                BasicCopies()
                chkD.Enabled = True
                optD.Enabled = True
                opt3921.Checked = True
            Case "3922"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt3922.Checked = True
            Case "5498"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt5498.Checked = True
            Case "5498-ESA"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt5498ESA.Checked = True
            Case "5498-SA"
                OffW2()
                BasicCopies()
                chkD.Enabled = False
                optD.Enabled = False
                opt5498MSA.Checked = True
            ' 1096 sets up no copies; SelectLink re-checks whichever form StrFormLink still names
            ' from the previous selection.
            Case "1096"
                OffW2()
                SelectLink()
        End Select
    End Sub
    ''' <summary>
    ''' Unchecks the four W-2 family options, hides the 1096 information frame and the state combo,
    ''' and shows fra1099. Off1099 hides fra1099, so callers that run Off1099 and then OffW2, as the
    ''' 1094 and 1095 handlers do, end with the frame visible.
    ''' </summary>
    Private Sub OffW2()
        optW2.Checked = False
        optW2C.Checked = False
        optW3.Checked = False
        optW3C.Checked = False

        fra96Info.Visible = False
        cboState.Visible = False
        fra1099.Visible = True
    End Sub
    ''' <summary>
    ''' Unchecks the 1099 family, including opt99H, which no SelectTaxForm branch selects but
    ''' SelectLink can check from the code "1099H".
    ''' </summary>
    Private Sub Off1099()
        opt99A.Checked = False
        opt99B.Checked = False
        opt99C.Checked = False
        opt99CAP.Checked = False
        opt99DIV.Checked = False
        opt99G.Checked = False
        opt99H.Checked = False
        opt99INT.Checked = False
        opt99LTC.Checked = False
        opt99MISC.Checked = False
        opt99MSA.Checked = False
        opt99OID.Checked = False
        opt99PATR.Checked = False
        opt99Q.Checked = False
        opt99R.Checked = False
        opt99S.Checked = False
        fra1099.Visible = False
    End Sub
    ''' <summary>
    ''' Clears the W-2G, 1098, 3921, 3922, 5498 and ACA options and hides fra1099.
    ''' </summary>
    Private Sub Off98()
        optW2G.Checked = False
        opt98.Checked = False
        opt98E.Checked = False
        opt98T.Checked = False
        opt3921.Checked = False
        opt3922.Checked = False
        opt5498.Checked = False
        opt5498ESA.Checked = False
        opt5498MSA.Checked = False
        opt1095B.Checked = False
        opt1095C.Checked = False
        opt1094B.Checked = False
        opt1094C.Checked = False
        fra1099.Visible = False
    End Sub
    ''' <summary>
    ''' Only 1099-MISC can print 2-up, and that branch also disables 3-up. Any other form leaves
    ''' opt3Up as it was. The 4-up layouts and both year frames are always turned off.
    ''' </summary>
    Private Sub Frm1099Format()
        If opt99MISC.Checked = True Then
            'Allow 2 up main form printing
            opt2Up.Enabled = True
            opt3Up.Enabled = False
        Else
            'Don't allow main form printing except 1 up
            opt2Up.Enabled = False
        End If
        opt4Horiz.Enabled = False
        opt4Vert.Enabled = False
        fraYear.Visible = False
        fraYearW2C.Visible = False
    End Sub
    ''' <summary>
    ''' Re-enables the 2-up and 4-up layouts for W-2 printing and leaves opt3Up unchanged.
    ''' </summary>
    Private Sub FrmW2Format()
        opt2Up.Enabled = True
        opt4Horiz.Enabled = True
        opt4Vert.Enabled = True
    End Sub
    ''' <summary>
    ''' StrFormLink codes carry no hyphens, for example "1099MISC" checks opt99MISC. The values are
    ''' distinct, so at most one If matches. Codes with no match here, such as "1094B" or "1095C"
    ''' set by the ACA handlers, check nothing.
    ''' </summary>
    Private Sub SelectLink()
        If StrFormLink = "W2G" Then optW2G.Checked = True
        If StrFormLink = "1099A" Then opt99A.Checked = True
        If StrFormLink = "1099B" Then opt99B.Checked = True
        If StrFormLink = "1099C" Then opt99C.Checked = True
        If StrFormLink = "1099CAP" Then opt99CAP.Checked = True
        If StrFormLink = "1099DIV" Then opt99DIV.Checked = True
        If StrFormLink = "1099G" Then opt99G.Checked = True
        If StrFormLink = "1099H" Then opt99H.Checked = True
        If StrFormLink = "1099INT" Then opt99INT.Checked = True
        If StrFormLink = "1099LTC" Then opt99LTC.Checked = True
        If StrFormLink = "1099MISC" Then opt99MISC.Checked = True
        If StrFormLink = "1099MSA" Then opt99MSA.Checked = True
        If StrFormLink = "1099OID" Then opt99OID.Checked = True
        If StrFormLink = "1099PATR" Then opt99PATR.Checked = True
        If StrFormLink = "1099Q" Then opt99Q.Checked = True
        If StrFormLink = "1099R" Then opt99R.Checked = True
        If StrFormLink = "1099S" Then opt99S.Checked = True
        If StrFormLink = "1098" Then opt98.Checked = True
        If StrFormLink = "1098E" Then opt98E.Checked = True
        If StrFormLink = "1098T" Then opt98T.Checked = True
        If StrFormLink = "3921" Then opt3921.Checked = True
        If StrFormLink = "3922" Then opt3922.Checked = True
        If StrFormLink = "5498" Then opt5498.Checked = True
        If StrFormLink = "5498ESA" Then opt5498ESA.Checked = True
        If StrFormLink = "5498MSA" Then opt5498MSA.Checked = True
    End Sub
    ''' <summary>
    ''' Counts the selected rows in lstPayees and marks the payee list as the active one through
    ''' _bList1 and _bList2. For example, with 3 of 5 rows selected the count is 3 and neither
    ''' branch of the select-all test runs, so cmdSelectAll keeps its text. With 5 of 5 it reads
    ''' deselect, and with 0 it reads select and the analysis label returns.
    ''' </summary>
    Private Sub lstPayees_SelectedIndexChanged(eventSender As Object, eventArgs As EventArgs) Handles lstPayees.SelectedIndexChanged
        _bList1 = True
        _bList2 = False
        _intCount = 0
        Dim intIdx As Integer

        For intIdx = 0 To lstPayees.Items.Count - 1
            If lstPayees.GetSelected(intIdx) = True Then
                lblAnalysis.Visible = False
                lblCount.Visible = True
                _intCount = _intCount + 1
            End If
        Next intIdx
        ' Concatenating onto "" turns the count into text ahead of the suffix taken from the view
        ' model.
        lblCount.Text = "" & _intCount & _vm.SelectPayeesToPrint
        If _intCount > 0 Then
            _bList1 = True
            _bList2 = False
        End If
        If _intCount = 0 Then
            lblAnalysis.Visible = True
            lblCount.Visible = False
            cmdSelectAll.Text = _vm.SelectAllRecipients
        ElseIf _intCount = lstPayees.Items.Count Then
            lblAnalysis.Visible = False
            lblCount.Visible = True
            cmdSelectAll.Text = _vm.DeselectAllRecipients
        End If
        DisplayPrintTotalBox()

        ' The down button is disabled for 1094-B, 1094-C, W-3 or a checked 1096, and enabled only
        ' when all four are off. If opt1096 is in any state other than 0 or 1, neither branch runs
        ' and the button keeps its state.
        If opt1094B.Checked = True _
          OrElse opt1094C.Checked = True _
          OrElse optW3.Checked = True _
          OrElse opt1096.CheckState = 1 Then
            cmdDown.Enabled = False
        ElseIf opt1094B.Checked = False _
          AndAlso opt1094C.Checked = False _
          AndAlso optW3.Checked = False _
          AndAlso opt1096.CheckState = 0 Then
            cmdDown.Enabled = True
        End If
        Print2NdForm()
        ResetButton1094()
        ' In the Basic version the label says employee instead of payee. Replace is
        ' case-sensitive, so only the lowercase word changes.
        If DirectCast(_currMdiHostVm, LanraNix.TaxSoftware.ViewModel._BaseVM).SoftwareVersion = ApplicationPermissionEnum.Basic Then
            'Change out payee word for employee word
            Dim strCount As String = lblCount.Text
            strCount = strCount.Replace("payee", "employee")
            lblCount.Text = strCount

        End If
    End Sub
    ''' <summary>
    ''' Mirrors the payee handler for lstPrinted but clears every lstPayees selection first, so only
    ''' one list holds a selection and the count reflects lstPrinted alone.
    ''' </summary>
    Private Sub lstPrinted_SelectedIndexChanged(eventSender As Object, eventArgs As EventArgs) Handles lstPrinted.SelectedIndexChanged
        _bList1 = False
        _bList2 = True
        _intCount = 0
        Dim intIdx As Integer
        'Deselect items on first list
        For intIdx = 0 To lstPayees.Items.Count - 1
            lstPayees.SetSelected(intIdx, False)
        Next intIdx
        For intIdx = 0 To lstPrinted.Items.Count - 1
            If lstPrinted.GetSelected(intIdx) = True Then
                lblAnalysis.Visible = False
                lblCount.Visible = True
                _intCount = _intCount + 1
            End If
        Next intIdx
        ' Uses the printed-recipients suffix from the view model instead of the payee suffix.
        lblCount.Text = "" & _intCount & _vm.SelectAllPrintedRecipients
        If _intCount > 0 Then
            _bList1 = False
            _bList2 = True
        End If
        If _intCount = 0 Then
            lblAnalysis.Visible = True
            lblCount.Visible = False
            cmdSelectAll.Text = _vm.SelectAllRecipients
        ElseIf _intCount = lstPrinted.Items.Count Then
            lblAnalysis.Visible = False
            lblCount.Visible = True
            cmdSelectAll.Text = _vm.DeselectAllRecipients
        End If
        ' This handler calls ResetButton1094 before Print2NdForm, the reverse of the payee
        ' handler, and does not update cmdDown.
        DisplayPrintTotalBox()
        ResetButton1094()
        Print2NdForm()

        If DirectCast(_currMdiHostVm, LanraNix.TaxSoftware.ViewModel._BaseVM).SoftwareVersion = ApplicationPermissionEnum.Basic Then
            'Change out payee word for employee word
            Dim strCount As String = lblCount.Text
            strCount = strCount.Replace("payee", "employee")
            lblCount.Text = strCount

        End If
    End Sub
    ''' <summary>
    ''' Runs only when the button becomes checked, not when it is cleared. eventSender is read
    ''' late-bound as the checked control. The handler syncs the combo text from the enum
    ''' description, clears the other form groups, and forces single-up, preprinted printing with
    ''' copy A.
    ''' </summary>
    Private Sub opt1094B_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles opt1094B.CheckedChanged
        If eventSender.Checked Then
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.F1094B)
            Off1099()
            OffW2()
            LineUpDown1095()
            ColumnLeftRight1095()
            opt1096.CheckState = 0
            opt2Up.Checked = False
            opt2Up.Enabled = False
            opt3Up.Enabled = False
            opt4Horiz.Enabled = False
            opt4Vert.Enabled = False
            CopySelectionForAca(True)
            BonusMisc(False)
            EnabledCopies(False)
            TruncateSsn(False)
            fraPrinting.Enabled = True
            optPreprinted.Enabled = True
            ' Preprinted is forced and laser is disabled, unlike the 1095 handlers, which leave
            ' both enabled and unchecked.
            optPreprinted.Checked = True
            optLaser.Enabled = False
            optLaser.Checked = False
            chkA.Enabled = True
            optA.Enabled = True
            optA.Checked = True
            chkA.CheckState = 1
            opt1094B.Checked = True
            DiplayRecipientList(True)
            lbSort.Visible = True
            cboSort.Visible = False
            ' SelectLink has no case for "1094B", so choosing 1096 after this form re-checks no
            ' form option.
            StrFormLink = "1094B"
            chkEfile.CheckState = 0
            ' Calls the payer handler directly so payer-dependent displays refresh against the
            ' form just chosen.
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            chkSecondForm.Visible = False
            DisplayPrintTotalBox()
            EnableAlignment(True)
            fraFormat.Enabled = False
            fra96Info.Visible = False
            fraYear.Visible = False
            fraYearW2C.Visible = False
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Same setup as 1094-B, plus a narrower copy frame, hidden orientation and continuation
    ''' options, and a visible 1094-C page frame.
    ''' </summary>
    Private Sub opt1094C_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles opt1094C.CheckedChanged
        If eventSender.Checked Then
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.F1094C)
            Off1099()
            OffW2()
            LineUpDown1095()
            ColumnLeftRight1095()
            opt1096.CheckState = 0
            opt2Up.Checked = False
            opt2Up.Enabled = False
            opt3Up.Enabled = False
            opt4Horiz.Enabled = False
            opt4Vert.Enabled = False
            CopySelectionForAca(True)
            BonusMisc(False)
            EnabledCopies(False)
            TruncateSsn(False)
            fraPrinting.Enabled = True
            optPreprinted.Enabled = True
            optPreprinted.Checked = True
            optLaser.Enabled = False
            optLaser.Checked = False
            chkA.Enabled = True
            optA.Enabled = True
            optA.Checked = True
            chkA.CheckState = 1
            opt1094C.Checked = True
            DiplayRecipientList(True)
            lbSort.Visible = True
            cboSort.Visible = False
            StrFormLink = "1094C"
            chkEfile.CheckState = 0
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            chkSecondForm.Visible = False
            DisplayPrintTotalBox()
            EnableAlignment(True)
            fraFormat.Enabled = False
            fra96Info.Visible = False
            fraYear.Visible = False
            fraYearW2C.Visible = False
            ' Width is in pixels for a WinForms control.
            fraCopy.Width = 200
            FormatAca(False)
            fraOrientation.Visible = False
            chkContinuation.Visible = False
            fraPage1094C.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' ResetTaxBoolean runs first and _b1095B is assigned afterwards, so whatever the reset does to
    ''' the flags, this one ends True. SSN truncation is turned on and both preprinted and laser
    ''' stay selectable.
    ''' </summary>
    Private Sub opt1095B_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles opt1095B.CheckedChanged
        If eventSender.Checked Then
            ResetTaxBoolean()
            cboState.Visible = False
            fraYearW2C.Visible = False
            _b1095B = True
            BonusMisc(False)
            TruncateSsn(True)
            Off1099()
            OffW2()
            LineUpDown1095()
            ColumnLeftRight1095()
            EnabledCopies(True)
            opt2Up.Checked = False
            opt2Up.Enabled = False
            opt3Up.Enabled = False
            opt4Horiz.Enabled = False
            opt4Vert.Enabled = False
            opt1096.CheckState = 0
            ' opt1096 is disabled as well as unchecked, whereas the 1094 handlers only uncheck it.
            opt1096.Enabled = False
            opt1095B.Checked = True
            optPreprinted.Enabled = True
            optPreprinted.Checked = False
            optLaser.Enabled = True
            optLaser.Checked = False
            StrFormLink = "1095B"
            chkEfile.CheckState = 0 'Disable efile than can not reflect saved data.
            ' Copies are rebuilt from nothing: basic copies only, copy D disabled and copy A left
            ' unchecked.
            UnchkCopies()
            BasicCopies()
            chkD.Enabled = False
            optD.Enabled = False
            chkA.CheckState = 0
            CopySelectionForAca(True)
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            chkSecondForm.Visible = False
            fraFormat.Enabled = False
            fraYear.Visible = False
            fra96Info.Visible = False
            ' The whole copy frame is disabled even though EnabledCopies(True) ran earlier, so the
            ' user cannot change the copies just set.
            fraCopy.Enabled = False
            DisplayPrintTotalBox()
            EnableAlignment(True)
            FormatAca(True)
            optLandscape.Checked = False
            fraOrientation.Visible = False
            fraPage1094C.Visible = False
            ' The continuation option names Part IV for 1095-B and Part III for 1095-C.
            chkContinuation.Text = "Continuation Form (Part IV)"

        End If
    End Sub
    ''' <summary>
    ''' Mirrors the 1095-B handler with the _b1095C flag. Here CopySelectionForAca runs before the
    ''' copies are enabled and rebuilt, and the continuation label differs.
    ''' </summary>
    Private Sub opt1095C_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles opt1095C.CheckedChanged
        If eventSender.Checked Then
            ResetTaxBoolean()
            cboState.Visible = False
            fraYearW2C.Visible = False
            _b1095C = True
            BonusMisc(False)
            TruncateSsn(True)
            Off1099()
            OffW2()
            LineUpDown1095()
            ColumnLeftRight1095()
            CopySelectionForAca(True)
            EnabledCopies(True)
            opt2Up.Checked = False
            opt2Up.Enabled = False
            opt3Up.Enabled = False
            opt4Horiz.Enabled = False
            opt4Vert.Enabled = False
            opt1096.CheckState = 0
            opt1096.Enabled = False
            opt1095C.Checked = True
            optPreprinted.Enabled = True
            optPreprinted.Checked = False
            optLaser.Enabled = True
            optLaser.Checked = False
            StrFormLink = "1095C"
            chkEfile.CheckState = 0 'Disable efile than can not reflect saved data.
            UnchkCopies()
            BasicCopies()
            chkD.Enabled = False
            optD.Enabled = False
            chkA.CheckState = 0
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            chkSecondForm.Visible = False
            fraFormat.Enabled = False
            fra96Info.Visible = False
            fraYear.Visible = False
            fraCopy.Enabled = False
            DisplayPrintTotalBox()
            EnableAlignment(True)
            FormatAca(True)
            optLandscape.Checked = False
            fraOrientation.Visible = False
            fraPage1094C.Visible = False
            chkContinuation.Text = "Continuation Form (Part III)"

        End If
    End Sub

End Class
