' Drives the copy-selection controls of the tax printing form. Choosing a tax form in cboTaxForm
' checks the matching form option button, records the data table name in _taxFormTable, picks the
' label layout, sets up the copy options and then refreshes the list boxes, alignment and UI. Each
' copy option button (optA–optD, opt1, optB2) copies its state into the checkbox with the same
' letter. It also adjusts the totals, print-instructions, orientation and SSN-truncation settings
' that depend on the current form. The ACA forms (1094-B/C, 1095-B/C) get special handling:
' choosing one copy unchecks the others and can lead to PrintIrsCopy or PrintOtherCopy. The copy
' handlers read the form option buttons that the combo handler sets, so what they do depends on
' the form selected last.
Imports LanraNix.Entities
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.Utilities
Imports LanraNix.TaxSoftware.EfileService
Imports LanraNix.TaxSoftware.ViewModel.FormState
Imports System.Linq
Partial Friend Class TaxPrint
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Puts the copy controls in their basic state. Copies A–D become selectable, while copies 1
    ''' and 2 are disabled but given their captions from a fresh PrintTaxForms view model.
    ''' ExtraCopies is the counterpart that turns copies 1 and 2 on.
    ''' </summary>
    Sub BasicCopies()
        Dim TaxPrintVM As New PrintTaxForms
        chkA.Enabled = True
        chkB.Enabled = True
        chkC.Enabled = True
        chkD.Enabled = True
        chk1.Enabled = False
        chk2.Enabled = False
        chk1.Text = TaxPrintVM.Copy1
        chk2.Text = TaxPrintVM.Copy2
        optA.Enabled = True
        optB.Enabled = True
        optC.Enabled = True
        optD.Enabled = True
        opt1.Enabled = False
        opt2.Enabled = False
    End Sub

    ''' <summary>
    ''' Enables copies 1 and 2 on top of whatever BasicCopies left, applies the same captions again
    ''' and hides the B2 checkbox; copies A–D are not touched.
    ''' </summary>
    Sub ExtraCopies()
        Dim TaxPrintVM As New PrintTaxForms
        chk1.Enabled = True
        chk2.Enabled = True
        opt1.Enabled = True
        opt2.Enabled = True
        chk1.Text = TaxPrintVM.Copy1
        chk2.Text = TaxPrintVM.Copy2
        chkB2.Visible = False
    End Sub

    ''' <summary>
    ''' Clears every copy checkbox and option button and hides all six copy option buttons. The
    ''' checkboxes stay visible, so no copy can be picked through an option button until something
    ''' shows them again.
    ''' </summary>
    Sub UnchkCopies()
        chkA.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkB.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkC.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkD.CheckState = System.Windows.Forms.CheckState.Unchecked
        chk1.CheckState = System.Windows.Forms.CheckState.Unchecked
        chk2.CheckState = System.Windows.Forms.CheckState.Unchecked
        ' Unchecking an option that was checked raises its CheckedChanged handler below, which
        ' also unchecks its checkbox and can hide or clear chkTotal.
        optA.Checked = False
        optB.Checked = False
        optC.Checked = False
        optD.Checked = False
        opt1.Checked = False
        opt2.Checked = False
        optA.Visible = False
        optB.Visible = False
        optC.Visible = False
        optD.Visible = False
        opt1.Visible = False
        opt2.Visible = False
    End Sub

    ''' <summary>
    ''' Opens side windows next to this form: a test-print notice when _testPrint reports one, and
    ''' an e-file message. Each window is created only if no form of that type is already open, so
    ''' repeated form changes don't stack duplicates.
    ''' </summary>
    Private Sub CheckDisplayTestPrint()
        Dim TaxPrintVM As New PrintTaxForms
        If _currMdiHostVm.TaxSoftware <> "2017 ACA Software by LanraNix" Then
            _currMdiHostVm.TaxSoftware.Substring(0, 3)
        End If
        If _testPrint.CheckTestPrint() Then
            If Application.OpenForms.OfType(Of RollOverMsg)().Count() = 0 Then
                Dim RollOver As New RollOverMsg With {.Text = TaxPrintVM.TestPrintTitle}
                RollOver.picEfileMsg.Visible = False
                RollOver.pnlEfileACAmsg.Visible = False
                RollOver.picTestPrint.Visible = True
                RollOver.picTestPrint.Left = 2
                RollOver.cmdClose.Text = "Close"
                RollOver.cmdOK.Visible = False
                ' The size is fixed to fit the test-print picture alone, since the e-file picture
                ' and ACA panel are hidden above.
                RollOver.Size = New Size(460, 260)
                RollOver.Show()
                ' Left is set to this form's width plus one, e.g. 640 for a form 639 wide, which
                ' places the notice beside this form.
                RollOver.Left = (Me.Width) + 1
            End If


        End If
        If Application.OpenForms.OfType(Of EfileMsg)().Count() = 0 Then
            ' The manual start position lets the Left and Top values assigned below decide where
            ' the window appears.
            Dim Rollover As New EfileMsg With {.StartPosition = FormStartPosition.Manual}
            Rollover.Left = (Me.Width) + 1
            Dim shownMsg As RollOverMsg = Application.OpenForms.OfType(Of RollOverMsg)().FirstOrDefault()
            ' Stacks the e-file message under the test-print notice. It uses the open notice's
            ' height when there is one, otherwise the height of the RollOverMsg default instance.
            ' With the 260-high notice above, Top becomes 261.
            Rollover.Top = If(shownMsg IsNot Nothing, shownMsg.Height, RollOverMsg.Height) + 1
            ' Uses this form's MDI parent so the message opens in the same host window.
            Rollover.MdiParent = Me.MdiParent
            ' SoftwareA gets the shorter Panel2 layout at 175 high; every other version gets
            ' Panel1 at 215.
            If DirectCast(_currMdiHostVm, _BaseVM).SoftwareVersion = LanraNix.TaxSoftware.Enums.ApplicationPermissionEnum.SoftwareA Then
                Rollover.Panel2.Visible = True
                Rollover.Height = 175
            Else
                Rollover.Panel1.Visible = True
                Rollover.Height = 215
            End If
            Rollover.Show()

        End If

    End Sub

    ''' <summary>
    ''' Reacts to a new tax form choice. If txtCompList still shows the select-payer prompt, it puts
    ''' the select-tax-form prompt back, disables the frames and stops. Otherwise it maps the chosen
    ''' description to a form option button and data table, then rebuilds the labels, copy options
    ''' and print UI.
    ''' </summary>
    Private Sub cboTaxForm_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboTaxForm.SelectedValueChanged

        If txtCompList.Text = _vm.SelectPayer Then
            cboTaxForm.Text = _vm.SelectTaxForm
            EnableFrames(False)
            Exit Sub
        Else
            EnableFrames(True)
        End If
        ' The test-print and e-file windows are skipped for continuation printing.
        If chkContinuation.Checked = False Then
            CheckDisplayTestPrint()
        End If
        lstPayees.Enabled = True
        ' Each branch compares against the enum's description text, so the combo items have to use
        ' exactly those descriptions. A text that matches none leaves every form option and
        ' _taxFormTable as they were.
        If cboTaxForm.Text = IrsFormType.WForms2.GetEnumDescription Then
            ' The W-2, W-3, W-2c and W-3c branches neither enable opt1096 nor set _taxFormTable,
            ' so the table name from the previous selection is kept.
            optW2.Checked = True
        ElseIf cboTaxForm.Text = IrsFormType.WForms3.GetEnumDescription Then
            optW3.Checked = True
        ElseIf cboTaxForm.Text = IrsFormType.WForms2C.GetEnumDescription Then
            optW2C.Checked = True
        ElseIf cboTaxForm.Text = IrsFormType.WForms3C.GetEnumDescription Then
            optW3C.Checked = True
        ElseIf cboTaxForm.Text = IrsFormType.Form1099_A.GetEnumDescription Then
            opt99A.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData1099A"
        ElseIf cboTaxForm.Text = IrsFormType.Form1099_B.GetEnumDescription Then
            opt99B.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData1099B"
        ElseIf cboTaxForm.Text = IrsFormType.Form1099_C.GetEnumDescription Then
            opt99C.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData1099C"
        ElseIf cboTaxForm.Text = IrsFormType.Form1099_CAP.GetEnumDescription Then
            opt99CAP.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData1099Cap"
        ElseIf cboTaxForm.Text = IrsFormType.Form1099_DIV.GetEnumDescription Then
            opt99DIV.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData1099Div"
        ElseIf cboTaxForm.Text = IrsFormType.Form1099_G.GetEnumDescription Then
            opt99G.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData1099G"
        ElseIf cboTaxForm.Text = IrsFormType.Form1099_INT.GetEnumDescription Then
            opt99INT.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData1099Int"
        ElseIf cboTaxForm.Text = IrsFormType.Form1099_LTC.GetEnumDescription Then
            opt99LTC.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData1099Ltc"
        ElseIf cboTaxForm.Text = IrsFormType.Form1099_MISC.GetEnumDescription Then
            opt99MISC.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData1099Misc"
        ElseIf cboTaxForm.Text = IrsFormType.Form1099_OID.GetEnumDescription Then
            opt99OID.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData1099Oid"
        ElseIf cboTaxForm.Text = IrsFormType.Form1099_PATR.GetEnumDescription Then
            opt99PATR.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData1099Patr"
        ElseIf cboTaxForm.Text = IrsFormType.Form1099_Q.GetEnumDescription Then
            opt99Q.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData1099Q"
        ElseIf cboTaxForm.Text = IrsFormType.Form1099_R.GetEnumDescription Then
            opt99R.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData1099R"
        ElseIf cboTaxForm.Text = IrsFormType.Form1099_S.GetEnumDescription Then
            opt99S.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData1099S"
        ElseIf cboTaxForm.Text = IrsFormType.Form1099_SA.GetEnumDescription Then
            opt99MSA.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData1099Sa"
        ElseIf cboTaxForm.Text = IrsFormType.Form3921.GetEnumDescription Then
            opt3921.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData3921"
        ElseIf cboTaxForm.Text = IrsFormType.Form3922.GetEnumDescription Then
            opt3922.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData3922"

        ElseIf cboTaxForm.Text = IrsFormType.Form5498.GetEnumDescription Then
            opt5498.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData5498"
        ElseIf cboTaxForm.Text = IrsFormType.Form5498E.GetEnumDescription Then
            opt5498ESA.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData5498Esa"
        ElseIf cboTaxForm.Text = IrsFormType.Form5498SA.GetEnumDescription Then
            opt5498MSA.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData5498Sa"
        ElseIf cboTaxForm.Text = IrsFormType.WForms2G.GetEnumDescription Then
            optW2G.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormDataW2G"
        ElseIf cboTaxForm.Text = IrsFormType.Form1098.GetEnumDescription Then
            opt98.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData1098"
        ElseIf cboTaxForm.Text = IrsFormType.Form1098E.GetEnumDescription Then
            opt98E.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData1098E"
        ElseIf cboTaxForm.Text = IrsFormType.Form1098T.GetEnumDescription Then
            opt98T.Checked = True
            opt1096.Enabled = True
            _taxFormTable = "IrsFormData1098T"
        ElseIf cboTaxForm.Text = IrsFormType.WForms1095B.GetEnumDescription Then
            ' The 1095 forms turn opt1096 off. The 1094 branches below do the same but, like the W
            ' forms, leave _taxFormTable unchanged.
            opt1095B.Checked = True
            opt1096.Enabled = False
            _taxFormTable = "IrsFormData1095B"
        ElseIf cboTaxForm.Text = IrsFormType.WForms1095C.GetEnumDescription Then
            opt1095C.Checked = True
            opt1096.Enabled = False
            _taxFormTable = "IrsFormData1095C"
        ElseIf cboTaxForm.Text = IrsFormType.WForms1094B.GetEnumDescription Then
            opt1094B.Checked = True
            opt1096.Enabled = False
        ElseIf cboTaxForm.Text = IrsFormType.WForms1094C.GetEnumDescription Then
            opt1094C.Checked = True
            opt1096.Enabled = False
        End If

        ' Label layout: ACA software uses the ACA labels. Other software uses the standard labels
        ' and then also calls LabelPrintAca when an ACA form option is checked.
        If _currMdiHostVm.TaxSoftware.Contains("ACA") Then
            LabelPrintAca()
        Else
            LabelPrintTfp()
            If opt1095B.Checked OrElse opt1095C.Checked OrElse opt1094B.Checked OrElse opt1094C.Checked Then
                LabelPrintAca()
            End If
        End If
        ' An ACA window title or an ACA form renames copies A–C to IRS, employee and employer. The
        ' ElseIf is reached only after all four ACA descriptions failed to match, so its test
        ' holds whenever it is checked and it works as a plain Else.
        If Me.Text.Contains("ACA") OrElse cboTaxForm.Text = IrsFormType.WForms1095B.GetEnumDescription _
        OrElse cboTaxForm.Text = IrsFormType.WForms1095C.GetEnumDescription OrElse
        cboTaxForm.Text = IrsFormType.WForms1094B.GetEnumDescription OrElse
        cboTaxForm.Text = IrsFormType.WForms1094C.GetEnumDescription Then
            optA.Text = _vm.CopyIRS
            optB.Text = _vm.CopyEmployee
            optC.Text = _vm.CopyEmployer
            CopySelectionForAca(True)
        ElseIf cboTaxForm.Text <> IrsFormType.WForms1095B.GetEnumDescription AndAlso cboTaxForm.Text <> IrsFormType.WForms1095C.GetEnumDescription AndAlso
        cboTaxForm.Text <> IrsFormType.WForms1094B.GetEnumDescription AndAlso cboTaxForm.Text <> IrsFormType.WForms1094C.GetEnumDescription Then
            CopySelectionForAca(False)
        End If
        ' Refresh order: lists first, then both alignments, the twip calculation, the printed
        ' count and the general UI setup. txtPrinted reads lstPrinted only after ResetListboxes
        ' has run.
        ResetListboxes()
        Display2NdFormAlign()
        DisplayFormAlignment()
        CalculateTwip()
        ' The Integer count is turned into text implicitly, which relies on Option Strict being
        ' off.
        txtPrinted.Text = lstPrinted.Items.Count
        SetupTaxPrintUi()
    End Sub

    ''' <summary>
    ''' Copies optA's state into chkA. For ACA forms, selecting copy A makes it the only checked
    ''' copy, forces landscape, locks portrait off and prints the IRS copy; deselecting it unlocks
    ''' portrait again.
    ''' </summary>
    Private Sub optA_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optA.CheckedChanged

        ' Landscape is cleared first; only the ACA branch below checks it again.
        Me.optLandscape.Checked = False
        ' sender is typed as Object, so .checked is late-bound at run time, which needs Option
        ' Strict off.
        If CBool(sender.checked) Then
            chkA.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            chkA.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' FormatAca gets True only for 1095-B and 1095-C; the 1094 forms get False here.
        If opt1095B.Checked Or opt1095C.Checked Then
            FormatAca(True)
        Else
            FormatAca(False)
        End If


        If opt1095B.Checked OrElse opt1095C.Checked OrElse opt1094B.Checked OrElse opt1094C.Checked Then
            If CBool(sender.checked) Then
                chkA.CheckState = System.Windows.Forms.CheckState.Checked
                chkB.CheckState = System.Windows.Forms.CheckState.Unchecked
                chkC.CheckState = System.Windows.Forms.CheckState.Unchecked
                optLandscape.Checked = True
                optPortrait.Enabled = False
                PrintIrsCopy()
            Else
                optPortrait.Enabled = True
            End If

        End If
        ' Runs on every change of optA, checked or not, and always passes False.
        TruncateSsn(False)
    End Sub 'optA_CheckedChanged

    ''' <summary>
    ''' Copies optB's state into chkB and resets what depends on copy B. It first hides and clears
    ''' the instructions and totals options. Instructions come back for laser output, ACA forms get
    ''' copy B as the only checked copy with the orientation frame shown, and SSN truncation is
    ''' switched on for the listed form families.
    ''' </summary>
    Private Sub optB_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optB.CheckedChanged
        Me.optLandscape.Checked = False
        chkPrintInstructions.Visible = False
        chkPrintInstructions.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkTotal.Visible = False
        chkTotal.CheckState = System.Windows.Forms.CheckState.Unchecked
        If CBool(sender.Checked) Then
            chkB.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            chkB.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        ' Instructions are offered for copy B on laser printers for any form; the next test adds
        ' copy C for W-2 and 1099-R.
        If optLaser.Checked And optB.Checked Then chkPrintInstructions.Visible = True

        If (cboTaxForm.Text = IrsFormType.WForms2.GetEnumDescription Or
           cboTaxForm.Text = IrsFormType.Form1099_R.GetEnumDescription) AndAlso optLaser.Checked AndAlso (optC.Checked Or optB.Checked) Then chkPrintInstructions.Visible = True

        ' In this handler 1094-B and 1094-C lose the instructions option even on laser.
        If cboTaxForm.Text = IrsFormType.WForms1094B.GetEnumDescription Then chkPrintInstructions.Visible = False
        If cboTaxForm.Text = IrsFormType.WForms1094C.GetEnumDescription Then chkPrintInstructions.Visible = False

        If opt1095B.Checked Or opt1095C.Checked Or opt1094B.Checked Or opt1094C.Checked Then
            If CBool(sender.Checked) Then
                chkA.CheckState = System.Windows.Forms.CheckState.Unchecked
                chkB.CheckState = System.Windows.Forms.CheckState.Checked
                chkC.CheckState = System.Windows.Forms.CheckState.Unchecked
                fraOrientation.Visible = True
                PrintIrsCopy()
            Else
                chkB.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If

        End If
        If opt1095B.Checked Or opt1095C.Checked Then
            FormatAca(True)
            If Not optPortrait.Checked AndAlso Not optLandscape.Checked Then
                Dim portraitDefault As Boolean = Not optLandscape.Checked And Not optPortrait.Checked
            End If
        End If
        If opt1095B.Checked Or opt1095C.Checked Or opt1094B.Checked Or opt1094C.Checked Then
            ' optLandscape was cleared at the top of this handler, so this runs only if a call in
            ' between (PrintIrsCopy or FormatAca) checked it again while copy A is disabled.
            If (chkA.Enabled = False) And optLandscape.Checked Then PrintOtherCopy()
        End If
        ' Truncation covers the 1095, 1098, 1099 and 5498 families. With optB checked and a W-2,
        ' W-3, W-2c, W-3c, W-2G, 3921, 3922 or 1094 form, no branch matches and TruncateSsn is not
        ' called, so the previous truncation setting stays.
        If optB.Checked Then

            If opt1095B.Checked Or opt1095C.Checked Then
                TruncateSsn(True)
            ElseIf opt98.Checked Then
                TruncateSsn(True)
            ElseIf opt98E.Checked Then
                TruncateSsn(True)
            ElseIf opt98T.Checked Then
                TruncateSsn(True)
            ElseIf opt99A.Checked Then
                TruncateSsn(True)
            ElseIf opt99B.Checked Then
                TruncateSsn(True)
            ElseIf opt99C.Checked Then
                TruncateSsn(True)
            ElseIf opt99CAP.Checked Then
                TruncateSsn(True)
            ElseIf opt99DIV.Checked Then
                TruncateSsn(True)
            ElseIf opt99G.Checked Then
                TruncateSsn(True)
            ElseIf opt99INT.Checked Then
                TruncateSsn(True)
            ElseIf opt99LTC.Checked Then
                TruncateSsn(True)
            ElseIf opt99MISC.Checked Then
                TruncateSsn(True)
            ElseIf opt99MSA.Checked Then
                TruncateSsn(True)
            ElseIf opt99OID.Checked Then
                TruncateSsn(True)
            ElseIf opt99PATR.Checked Then
                TruncateSsn(True)
            ElseIf opt99Q.Checked Then
                TruncateSsn(True)
            ElseIf opt99R.Checked Then
                TruncateSsn(True)
            ElseIf opt99S.Checked Then
                TruncateSsn(True)
            ElseIf opt5498.Checked Then
                TruncateSsn(True)
            ElseIf opt5498ESA.Checked Then
                TruncateSsn(True)
            ElseIf opt5498MSA.Checked Then
                TruncateSsn(True)
            End If
        Else
            TruncateSsn(False)
        End If
    End Sub

    ''' <summary>
    ''' Keeps chkTotal and chkPrintInstructions in step with copy C. It runs when the user toggles
    ''' chkC and also when optC changes chkC's state.
    ''' </summary>
    Private Sub chkC_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkC.CheckedChanged
        W2OtherFormats()

        ' For W-2 and 1099-R on laser, instructions show while copy B or C is checked and are
        ' hidden and cleared when both are off. An Indeterminate state matches neither test and
        ' leaves them as they are.
        If (cboTaxForm.Text = IrsFormType.WForms2.GetEnumDescription Or
           cboTaxForm.Text = IrsFormType.Form1099_R.GetEnumDescription) AndAlso optLaser.Checked Then
            If chkC.CheckState = System.Windows.Forms.CheckState.Checked OrElse chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                chkPrintInstructions.Visible = True
            ElseIf chkC.CheckState = System.Windows.Forms.CheckState.Unchecked AndAlso chkB.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                chkPrintInstructions.Visible = False
                chkPrintInstructions.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
        End If

        ' Copy C shows totals for most forms. W-2, 1099-R, 1099-LTC, 3921, W-2G and the 1095 forms
        ' are excluded, and for them totals are removed only when copy D is also unchecked, since
        ' optD_CheckedChanged shows totals for the first five. Example: a W-2 with copies C and D
        ' both checked keeps chkTotal as optD left it.
        If chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
            If optW2.Checked = False AndAlso opt99R.Checked = False AndAlso opt99LTC.Checked = False AndAlso opt3921.Checked = False AndAlso
                optW2G.Checked = False AndAlso opt1095B.Checked = False AndAlso opt1095C.Checked = False Then
                chkTotal.Visible = True
            Else
                If chkD.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                    chkTotal.Visible = False
                    chkTotal.CheckState = System.Windows.Forms.CheckState.Unchecked
                End If
            End If

        ElseIf chkD.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            chkTotal.Visible = False
            chkTotal.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

    End Sub

    ''' <summary>
    ''' Copies optC's state into chkC. Changing chkC's state raises chkC_CheckedChanged, so
    ''' W2OtherFormats and that handler's instructions and totals logic run before the next line.
    ''' </summary>
    Private Sub optC_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optC.CheckedChanged
        Me.optLandscape.Checked = False
        If CBool(sender.Checked) Then
            chkC.CheckState = System.Windows.Forms.CheckState.Checked
            ' Uses the same exclusion list as chkC_CheckedChanged; for an excluded form, totals
            ' visibility stays as the chkC handler set it.
            If optW2.Checked = False AndAlso opt99R.Checked = False AndAlso opt99LTC.Checked = False AndAlso opt3921.Checked = False AndAlso
                optW2G.Checked = False AndAlso opt1095B.Checked = False AndAlso opt1095C.Checked = False Then
                chkTotal.Visible = True
            End If
        Else
            chkC.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkTotal.Visible = False
            chkTotal.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' For ACA forms, copy C becomes the only checked copy; unlike copies A and B, no print
        ' routine is called here.
        If opt1095B.Checked OrElse opt1095C.Checked OrElse opt1094B.Checked OrElse opt1094C.Checked Then
            If CBool(sender.Checked) Then
                chkA.CheckState = System.Windows.Forms.CheckState.Unchecked
                chkB.CheckState = System.Windows.Forms.CheckState.Unchecked
                chkC.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                chkC.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
        End If
        If opt1095B.Checked Or opt1095C.Checked Then
            FormatAca(True)
            If Not optPortrait.Checked AndAlso Not optLandscape.Checked Then
                Dim portraitDefault As Boolean = Not optLandscape.Checked And Not optPortrait.Checked
            End If
        End If

        If opt1095B.Checked Or opt1095C.Checked Or opt1094B.Checked Or opt1094C.Checked Then
            ' As with copy B, landscape was cleared at the top, so PrintOtherCopy runs only if
            ' FormatAca checked it again while copy A is disabled.
            If (chkA.Enabled = False) And optLandscape.Checked Then PrintOtherCopy()
        End If
    End Sub


    ''' <summary>
    ''' Copies optB2's state into chkB2; selecting B2 removes the totals option.
    ''' </summary>
    Private Sub optB2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optB2.CheckedChanged

        If CBool(sender.Checked) Then
            chkB2.CheckState = System.Windows.Forms.CheckState.Checked
            chkTotal.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkTotal.Visible = False
            chkTotal.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            chkB2.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Copy D controls totals for W-2, 1099-R, 1099-LTC, 3921 and W-2G, the forms
    ''' chkC_CheckedChanged leaves to it. Checking D shows chkTotal; clearing D hides it without
    ''' unchecking it. For other forms, only chkD's state is updated.
    ''' </summary>
    Private Sub optD_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optD.CheckedChanged

        If CBool(sender.Checked) Then
            chkD.CheckState = System.Windows.Forms.CheckState.Checked
            If optW2.Checked OrElse opt99R.Checked OrElse opt99LTC.Checked OrElse opt3921.Checked OrElse
                optW2G.Checked Then
                chkTotal.Visible = True

            End If
        Else
            chkD.CheckState = System.Windows.Forms.CheckState.Unchecked
            If optW2.Checked OrElse opt99R.Checked OrElse opt99LTC.Checked OrElse opt3921.Checked OrElse
                optW2G.Checked Then
                chkTotal.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies opt1's state into chk1. Selecting copy 1 hides and clears the totals option, while
    ''' deselecting it leaves totals as they are.
    ''' </summary>
    Private Sub opt1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opt1.CheckedChanged

        If CBool(sender.Checked) Then
            chk1.CheckState = System.Windows.Forms.CheckState.Checked
            chkTotal.Visible = False
            chkTotal.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            chk1.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
    End Sub

End Class
