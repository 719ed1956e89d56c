' Sets up the print dialog's controls for the 1096 summary option, the multi-form page layouts and
' each form from 3921 to 1099-LTC. Each form handler runs only when its radio button becomes
' checked, clears the shared form flags and sets its own, resets copies, SSN truncation, line-up
' and e-file, and then stores its code in StrFormLink. The 1096 handler reads StrFormLink to
' decide whether 1096 may be checked at all. When 1096 is unchecked, that handler calls whichever
' form handler matches the set flag, directly with a new EventArgs, so the form's own layout comes
' back. The layout handlers recompute positions through CalculateTwip and Print2NdForm.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.Utilities

Partial Friend Class TaxPrint
    Inherits System.Windows.Forms.Form

#Region "Tax Checkbox clicks"


    ''' <summary>
    ''' Handles both checking and unchecking of 1096, because CheckStateChanged fires on every
    ''' change. With no form chosen, or with a W-2, W-3, W-2C or W-3C form, the box is forced back
    ''' to unchecked. That second change raises the event again, but StrFormLink is the same, so the
    ''' assignment changes nothing and the re-entry stops there.
    ''' </summary>
    Private Sub opt1096_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt1096.CheckStateChanged
        ' VB's Or evaluates every comparison, and the test is true if StrFormLink equals any of
        ' the five listed values. For example, with StrFormLink = "1099INT" it goes to the Else
        ' branch, and with "W3C" the box is unchecked.
        If StrFormLink = "" Or StrFormLink = "W2" Or StrFormLink = "W3" Or StrFormLink = "W2C" Or StrFormLink = "W3C" Then
            opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            ' The common setup below runs whether 1096 has just been checked or unchecked. The
            ' Unchecked block further down then undoes the parts that apply only to the 1096 page.
            cmdSelectAll.Text = _vm.SelectAllRecipients
            OffW2()
            Frm1099Format()
            ' Both multi-up layouts are turned off while 1096 is active. If 1096 is being
            ' unchecked, the block below enables 3-up again and may then call a form handler that
            ' picks 2-up instead.
            opt2Up.Enabled = False
            opt3Up.Enabled = False
            EnabledCopies(False)
            BonusMisc(False)
            TruncateSsn(False)
            chkA.Enabled = True
            optA.Enabled = True
            ' Copy A on preprinted paper is the only combination this handler sets up for 1096.
            ' Each form handler sets the same three choices again after resetting its copies.
            optA.Checked = True
            chkA.CheckState = System.Windows.Forms.CheckState.Checked
            optPreprinted.Enabled = True
            optPreprinted.Checked = True
            DiplayRecipientList(True)
            lbSort.Visible = True
            ' lbSort is shown and cboSort is hidden here, so the recipient list uses the lbSort
            ' control while 1096 is handled. The second-form alignment controls are hidden until
            ' the Unchecked block shows them again.
            cboSort.Visible = False
            cboForm2Alignment.Visible = False
            lblLine.Visible = False
            lbl2ndForm.Visible = False
            ' This is the branch for leaving 1096. It hides the 1096 info frame and rebuilds the
            ' normal layout for the form that was selected before.
            If opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                fra96Info.Visible = False
                opt3Up.Enabled = True
                ' Frm1099Format runs a second time, after opt3Up is enabled again. That way the
                ' format sees the restored layout choices rather than the 1096 state.
                Frm1099Format()
                EnabledCopies(True)
                ' Each flag is tested in turn, and a handler is called for every flag that is
                ' True. Every called handler checks its own radio button's Checked value, so it
                ' does nothing unless that button is still checked. The handlers are called
                ' directly instead of through the event, because the radio buttons' checked state
                ' has not changed and no event would fire.
                If _b1098 Then opt98_CheckedChanged(opt98, New System.EventArgs())
                If _b1098E Then opt98E_CheckedChanged(opt98E, New System.EventArgs())
                If _b1098T Then opt98T_CheckedChanged(opt98T, New System.EventArgs())
                If _b1099A Then opt99A_CheckedChanged(opt99A, New System.EventArgs())
                If _b1099B Then opt99B_CheckedChanged(opt99B, New System.EventArgs())
                If _b1099C Then opt99C_CheckedChanged(opt99C, New System.EventArgs())
                ' The handler called here runs ResetTaxBoolean and then sets its own flag again.
                ' So after one matching handler has run, the flags tested later in this list
                ' reflect whatever ResetTaxBoolean left behind.
                If _b1099Cap Then opt99CAP_CheckedChanged(opt99CAP, New System.EventArgs())
                If _b1099Div Then opt99DIV_CheckedChanged(opt99DIV, New System.EventArgs())
                If _b1099G Then opt99G_CheckedChanged(opt99G, New System.EventArgs())
                If _b1099Int Then opt99INT_CheckedChanged(opt99INT, New System.EventArgs())
                If _b1099Ltc Then opt99LTC_CheckedChanged(opt99LTC, New System.EventArgs())
                If _b1099Misc Then opt99MISC_CheckedChanged(opt99MISC, New System.EventArgs())
                If _b1099Msa Then opt99MSA_CheckedChanged(opt99MSA, New System.EventArgs())
                If _b1099Oid Then opt99OID_CheckedChanged(opt99OID, New System.EventArgs())
                If _b1099Patr Then opt99PATR_CheckedChanged(opt99PATR, New System.EventArgs())
                If _b1099Q Then opt99Q_CheckedChanged(opt99Q, New System.EventArgs())
                If _b1099R Then opt99R_CheckedChanged(opt99R, New System.EventArgs())
                If _b1099S Then opt99S_CheckedChanged(opt99S, New System.EventArgs())
                If _b3921 Then opt3921_CheckedChanged(opt3921, New System.EventArgs())
                If _b3922 Then opt3922_CheckedChanged(opt3922, New System.EventArgs())
                If _b5498 Then opt5498_CheckedChanged(opt5498, New System.EventArgs())
                If _b5498Esa Then opt5498ESA_CheckedChanged(opt5498ESA, New System.EventArgs())
                If _b5498Msa Then opt5498MSA_CheckedChanged(opt5498MSA, New System.EventArgs())
                If _bW2G Then optW2G_CheckedChanged(optW2G, New System.EventArgs())
                ' These controls are shown again only after the form handler has run. Their
                ' visibility does not depend on which form was chosen.
                cboForm2Alignment.Visible = True
                lblLine.Visible = True
                lbl2ndForm.Visible = True
            End If
            ' From this point the steps run for both 1096 states. The second-form checkbox stays
            ' hidden in either case.
            chkSecondForm.Visible = False
            ' The index-changed handler is called here, while each form handler calls the
            ' value-changed one. The payer data is reloaded after the layout and flag changes
            ' above.
            cboPayer_SelectedIndexChanged(cboPayer, New System.EventArgs())
            DisplayPrintTotalBox()
            FormatAca(False)
            fraPage1094C.Visible = False
            DisplayFormAlignment()
            ' CalculateTwip runs after alignment and the print-total box have been redisplayed, so
            ' it works from the final set of visible and enabled options.
            CalculateTwip()
            ' The frame caption is changed only when both 1096 and Corrected are checked.
            ' Otherwise this code leaves the caption as it was.
            If opt1096.Checked = True AndAlso chkCorrected.Checked = True Then
                fra96Info.Text = "1096 Corrected Info"
            End If
        End If
    End Sub

    ''' <summary>
    ''' eventSender is used late-bound, so its Checked value is read from the sender at run time.
    ''' The handler therefore acts only on the button that has just become checked, not on the one
    ''' losing its check.
    ''' </summary>
    Private Sub opt2Up_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt2Up.CheckedChanged
        If (eventSender.Checked) Then
            ' CalculateTwip runs before Print2NdForm, so second-form placement is worked out for
            ' the layout that has just been picked. Unlike the 3-up and 4-up handlers, 2-up always
            ' enables alignment, even for W-2.
            CalculateTwip()
            Print2NdForm()
            EnableAlignment(True)
            W2MultiFormFormat()
        End If
    End Sub


    ''' <summary>
    ''' Sets up Form 3921. SSN truncation is turned off for this form, the same as for 3922, and
    ''' unlike the 5498, 1098 and 1099 handlers below. Off1099 is called here, while the 1099
    ''' handlers call Off98.
    ''' </summary>
    Private Sub opt3921_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt3921.CheckedChanged
        If eventSender.Checked Then
            ' ResetTaxBoolean must run before the flag is set. If the order were reversed, the
            ' reset could clear the flag this handler has just set, and the 1096 handler would
            ' then find no form to restore.
            ResetTaxBoolean()
            _b3921 = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(False)
            Off1099()
            OffW2()
            Frm1099Format()
            ' Without 1096, copies are cleared and the basic set is applied, and 3-up is chosen.
            ' Checking opt3Up raises its own handler, which recalculates the page. With 1096
            ' checked, copies are only cleared, and the multi-up layout is left alone.
            If opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                opt3Up.Enabled = True
                opt3Up.Checked = True
            ElseIf opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            ' Copy D stays enabled for 3921, unlike most handlers here, because this handler does
            ' not disable chkD or optD.
            chkA.CheckState = System.Windows.Forms.CheckState.Checked
            optA.Checked = True
            optPreprinted.Checked = True
            ' StrFormLink is assigned before the payer refresh runs, so the refresh sees the new
            ' form code. The 1096 handler also reads this value later.
            StrFormLink = "3921"
            chkEfile.CheckState = System.Windows.Forms.CheckState.Unchecked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets up Form 3922. It is the same as the 3921 handler except that Copy D is disabled, and it
    ''' stores its own code.
    ''' </summary>
    Private Sub opt3922_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt3922.CheckedChanged
        If eventSender.Checked Then
            ResetTaxBoolean()
            _b3922 = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(False)
            Off1099()
            OffW2()
            Frm1099Format()
            If opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                opt3Up.Enabled = True
                opt3Up.Checked = True
            ElseIf opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            chkA.CheckState = System.Windows.Forms.CheckState.Checked
            optA.Checked = True
            optPreprinted.Checked = True
            StrFormLink = "3922"
            chkEfile.CheckState = System.Windows.Forms.CheckState.Unchecked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            FormatAca(False)
            fraPage1094C.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Shared by the 3-up and both 4-up layouts. For W-2 the second-form alignment combo is
    ''' disabled, and for any other form alignment is enabled. The print-total box is redrawn after
    ''' the multi-form format has been applied.
    ''' </summary>
    Private Sub opt3Up_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt3Up.CheckedChanged
        If eventSender.Checked Then
            CalculateTwip()
            Print2NdForm()
            If optW2.Checked Then
                cboForm2Alignment.Enabled = False
            Else
                EnableAlignment(True)
            End If
            W2MultiFormFormat()
            DisplayPrintTotalBox()
        End If

    End Sub

    ''' <summary>
    ''' Does the same work as the 3-up handler for the horizontal four-per-page layout.
    ''' </summary>
    Private Sub opt4Horiz_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt4Horiz.CheckedChanged
        If eventSender.Checked Then
            CalculateTwip()
            Print2NdForm()
            If optW2.Checked Then
                cboForm2Alignment.Enabled = False
            Else
                EnableAlignment(True)
            End If
            W2MultiFormFormat()
            DisplayPrintTotalBox()
        End If

    End Sub

    ''' <summary>
    ''' Does the same work as the 3-up handler for the vertical four-per-page layout.
    ''' </summary>
    Private Sub opt4Vert_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt4Vert.CheckedChanged
        If eventSender.Checked Then
            CalculateTwip()
            Print2NdForm()
            If optW2.Checked Then
                cboForm2Alignment.Enabled = False
            Else
                EnableAlignment(True)
            End If
            W2MultiFormFormat()
            DisplayPrintTotalBox()
        End If

    End Sub

    ''' <summary>
    ''' Sets up Form 5498. SSN truncation is turned on. When 1096 is unchecked, 3-up is disabled and
    ''' 2-up is checked instead, unlike 5498-ESA and 5498-MSA, which use 3-up.
    ''' </summary>
    Private Sub opt5498_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt5498.CheckedChanged
        If eventSender.Checked Then
            ResetTaxBoolean()
            _b5498 = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off1099()
            OffW2()
            Frm1099Format()
            If opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                ' opt3Up is disabled before opt2Up is checked. Checking opt2Up runs its own
                ' handler, which recalculates the page for two forms.
                opt3Up.Enabled = False
                opt2Up.Enabled = True
                opt2Up.Checked = True
            ElseIf opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            chkA.CheckState = System.Windows.Forms.CheckState.Checked
            optA.Checked = True
            optPreprinted.Checked = True
            StrFormLink = "5498"
            chkEfile.CheckState = System.Windows.Forms.CheckState.Unchecked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            ' The second-form checkbox is hidden for 5498, as it is for the other 2-up forms and
            ' for 1099-LTC.
            chkSecondForm.Visible = False
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets up Form 5498-ESA, with SSN truncation on, 3-up when 1096 is off, Copy D disabled and
    ''' e-file unchecked.
    ''' </summary>
    Private Sub opt5498ESA_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt5498ESA.CheckedChanged
        If eventSender.Checked Then
            ResetTaxBoolean()
            _b5498Esa = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off1099()
            OffW2()
            Frm1099Format()
            If opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                opt3Up.Enabled = True
                opt3Up.Checked = True
            ElseIf opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            chkA.CheckState = System.Windows.Forms.CheckState.Checked
            optA.Checked = True
            optPreprinted.Checked = True
            StrFormLink = "5498ESA"
            chkEfile.CheckState = System.Windows.Forms.CheckState.Unchecked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets up Form 5498-MSA. It matches the 5498-ESA setup apart from its flag and form code.
    ''' </summary>
    Private Sub opt5498MSA_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt5498MSA.CheckedChanged
        If eventSender.Checked Then
            ResetTaxBoolean()
            _b5498Msa = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off1099()
            OffW2()
            Frm1099Format()
            If opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                opt3Up.Enabled = True
                opt3Up.Checked = True
            ElseIf opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            chkA.CheckState = System.Windows.Forms.CheckState.Checked
            optA.Checked = True
            optPreprinted.Checked = True
            StrFormLink = "5498MSA"
            chkEfile.CheckState = System.Windows.Forms.CheckState.Unchecked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets up Form 1098. It uses the 1099-MISC line-up. The 2-up layout is set before the 1096
    ''' test, so 2-up is chosen whether or not 1096 is checked. Compare 1099-INT, which sets 2-up
    ''' only when 1096 is off.
    ''' </summary>
    Private Sub opt98_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt98.CheckedChanged
        If eventSender.Checked Then
            ResetTaxBoolean()
            _b1098 = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off1099()
            OffW2()
            ' Line-up runs before Frm1099Format, as in every handler that uses one. 1098, 1099-B,
            ' 1099-DIV and 1099-INT use LineUpDown1099Misc, while the 3921, 3922 and 5498 handlers
            ' use no line-up at all.
            LineUpDown1099Misc()
            Frm1099Format()
            opt3Up.Enabled = False
            opt2Up.Enabled = True
            opt2Up.Checked = True
            If opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
            ElseIf opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            chkA.CheckState = System.Windows.Forms.CheckState.Checked
            optA.Checked = True
            optPreprinted.Checked = True
            StrFormLink = "1098"
            ' E-file is checked for 1098, 1098-T, 1099-B, 1099-C, 1099-DIV and 1099-INT. Every
            ' other handler in this file unchecks it.
            chkEfile.CheckState = System.Windows.Forms.CheckState.Checked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            chkSecondForm.Visible = False
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets up Form 1098-E, with the standard line-up, 3-up when 1096 is off, Copy D disabled and
    ''' e-file unchecked.
    ''' </summary>
    Private Sub opt98E_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt98E.CheckedChanged
        If eventSender.Checked Then
            ResetTaxBoolean()
            _b1098E = True
            ResetTaxBoolean()
            _b1098E = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off1099()
            OffW2()
            LineUpDown()
            Frm1099Format()
            If opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                opt3Up.Enabled = True
                opt3Up.Checked = True
            ElseIf opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            chkA.CheckState = System.Windows.Forms.CheckState.Checked
            optA.Checked = True
            optPreprinted.Checked = True
            StrFormLink = "1098E"
            chkEfile.CheckState = System.Windows.Forms.CheckState.Unchecked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets up Form 1098-T. It matches the 1098-E setup, except that e-file is checked.
    ''' </summary>
    Private Sub opt98T_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt98T.CheckedChanged
        If eventSender.Checked Then
            ResetTaxBoolean()
            _b1098T = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off1099()
            OffW2()
            LineUpDown()
            Frm1099Format()
            If opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                opt3Up.Enabled = True
                opt3Up.Checked = True
            ElseIf opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            chkA.CheckState = System.Windows.Forms.CheckState.Checked
            optA.Checked = True
            optPreprinted.Checked = True
            StrFormLink = "1098T"
            chkEfile.CheckState = System.Windows.Forms.CheckState.Checked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Sets up Form 1099-A. The 1099 handlers from here on call Off98 in place of Off1099, with the
    ''' standard line-up and 3-up layout.
    ''' </summary>
    Private Sub opt99A_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt99A.CheckedChanged
        If eventSender.Checked Then
            ResetTaxBoolean()
            _b1099A = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off98()
            OffW2()
            LineUpDown()
            Frm1099Format()
            If opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                opt3Up.Enabled = True
                opt3Up.Checked = True
            ElseIf opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            chkA.CheckState = System.Windows.Forms.CheckState.Checked
            optA.Checked = True
            optPreprinted.Checked = True
            StrFormLink = "1099A"
            chkEfile.CheckState = System.Windows.Forms.CheckState.Unchecked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            FormatAca(False)
            fraPage1094C.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Sets up Form 1099-B. Like 1098, it forces 2-up no matter what the 1096 state is, uses the
    ''' 1099-MISC line-up, checks e-file and hides the second-form checkbox.
    ''' </summary>
    Private Sub opt99B_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt99B.CheckedChanged
        If eventSender.Checked Then
            ResetTaxBoolean()
            _b1099B = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off98()
            OffW2()
            LineUpDown1099Misc()
            Frm1099Format()
            opt3Up.Enabled = False
            opt2Up.Enabled = True
            opt2Up.Checked = True
            If opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
            ElseIf opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            chkA.CheckState = System.Windows.Forms.CheckState.Checked
            optA.Checked = True
            optPreprinted.Checked = True
            StrFormLink = "1099B"
            chkEfile.CheckState = System.Windows.Forms.CheckState.Checked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            chkSecondForm.Visible = False
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets up Form 1099-C, with the standard line-up and 3-up, and with e-file checked.
    ''' </summary>
    Private Sub opt99C_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt99C.CheckedChanged
        If eventSender.Checked Then
            ResetTaxBoolean()
            _b1099C = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off98()
            OffW2()
            LineUpDown()
            Frm1099Format()
            If opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                opt3Up.Enabled = True
                opt3Up.Checked = True
            ElseIf opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            chkA.CheckState = System.Windows.Forms.CheckState.Checked
            optA.Checked = True
            optPreprinted.Checked = True
            StrFormLink = "1099C"
            chkEfile.CheckState = System.Windows.Forms.CheckState.Checked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets up Form 1099-CAP, with the standard line-up and 3-up, and with e-file unchecked.
    ''' </summary>
    Private Sub opt99CAP_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt99CAP.CheckedChanged
        If eventSender.Checked Then
            ResetTaxBoolean()
            _b1099Cap = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off98()
            OffW2()
            LineUpDown()
            Frm1099Format()
            If opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                opt3Up.Enabled = True
                opt3Up.Checked = True
            ElseIf opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            chkA.CheckState = System.Windows.Forms.CheckState.Checked
            optA.Checked = True
            optPreprinted.Checked = True
            StrFormLink = "1099CAP"
            chkEfile.CheckState = System.Windows.Forms.CheckState.Unchecked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets up Form 1099-DIV. It follows the 1099-B pattern: 2-up is chosen before the 1096 test,
    ''' e-file is checked and the second form is hidden.
    ''' </summary>
    Private Sub opt99DIV_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt99DIV.CheckedChanged
        If eventSender.Checked Then
            ResetTaxBoolean()
            _b1099Div = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off98()
            OffW2()
            LineUpDown1099Misc()
            Frm1099Format()
            opt3Up.Enabled = False
            opt2Up.Enabled = True
            opt2Up.Checked = True
            If opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
            ElseIf opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            chkA.CheckState = System.Windows.Forms.CheckState.Checked
            optA.Checked = True
            optPreprinted.Checked = True
            StrFormLink = "1099DIV"
            chkEfile.CheckState = System.Windows.Forms.CheckState.Checked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            chkSecondForm.Visible = False

            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets up Form 1099-G, with the standard line-up and 3-up, and with e-file unchecked.
    ''' </summary>
    Private Sub opt99G_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt99G.CheckedChanged
        If eventSender.Checked Then
            ResetTaxBoolean()
            _b1099G = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off98()
            OffW2()
            LineUpDown()
            Frm1099Format()
            If opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                opt3Up.Enabled = True
                opt3Up.Checked = True
            ElseIf opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            chkA.CheckState = System.Windows.Forms.CheckState.Checked
            optA.Checked = True
            optPreprinted.Checked = True
            StrFormLink = "1099G"
            chkEfile.CheckState = System.Windows.Forms.CheckState.Unchecked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets up Form 1099-INT. It uses the 1099-MISC line-up, but the switch to 2-up is inside the
    ''' 1096-unchecked branch. With 1096 checked, the multi-up choices set by the 1096 handler stay
    ''' as they are.
    ''' </summary>
    Private Sub opt99INT_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt99INT.CheckedChanged
        If eventSender.Checked Then
            ResetTaxBoolean()
            _b1099Int = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off98()
            OffW2()
            LineUpDown1099Misc()
            Frm1099Format()
            If opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                opt3Up.Enabled = False
                opt2Up.Enabled = True
                opt2Up.Checked = True
            ElseIf opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            chkA.CheckState = System.Windows.Forms.CheckState.Checked
            optA.Checked = True
            optPreprinted.Checked = True
            StrFormLink = "1099INT"
            ' E-file is checked for 1099-INT, and the second-form checkbox is hidden after the
            ' payer refresh.
            chkEfile.CheckState = System.Windows.Forms.CheckState.Checked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            chkSecondForm.Visible = False
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets up Form 1099-LTC. It is the only 1099 handler here that leaves Copy D enabled, and it
    ''' hides the second-form checkbox even though it uses the 3-up layout.
    ''' </summary>
    Private Sub opt99LTC_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt99LTC.CheckedChanged
        If eventSender.Checked Then
            ResetTaxBoolean()
            _b1099Ltc = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off98()
            OffW2()
            LineUpDown()
            Frm1099Format()
            If opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                opt3Up.Enabled = True
                opt3Up.Checked = True
            ElseIf opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkA.CheckState = System.Windows.Forms.CheckState.Checked
            optA.Checked = True
            optPreprinted.Checked = True
            ' The code "1099LTC" is stored before the payer refresh, so the 1096 handler's
            ' StrFormLink test lets 1096 be checked for this form.
            StrFormLink = "1099LTC"
            chkEfile.CheckState = System.Windows.Forms.CheckState.Unchecked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            chkSecondForm.Visible = False
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub

#End Region

End Class
