' Partial form logic that reshapes the tax print screen for the selected form type, fills the
' alignment combo boxes, and keeps the recipient search box and recipient lists consistent. Most
' helpers only toggle visibility, enabled state or check state, so their effect depends on the
' order in which the form calls them; ScreenUIforAca shows this, since later lines override what
' earlier helpers set. The form-level field _intCount is written by DisplayPrintTotalBox and then
' read by Print2NdForm. Me.Text is also shared state: LabelPrintAca and LabelPrintTfp write the
' title, and CopyFormatAca reads it to decide whether to reapply the ACA layout.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports LanraNix.Utilities.View.WinForms
Partial Friend Class TaxPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zeroes the four twip offset boxes; each Integer 0 is converted implicitly to the text "0".
    ''' </summary>
    Private Sub ResetTwipCount()

        txtTwipUpDown1.Text = 0
        txtTwipUpDown2.Text = 0
        txtTwipLeftRight.Text = 0
        txtTwip2ndForm.Text = 0

    End Sub
    Private Sub Print2NdForm()

        ' _intCount is set by DisplayPrintTotalBox, so the second-form option can appear only when
        ' exactly one recipient is selected.
        If _intCount = 1 Then
            ' VB evaluates And before Or, so W-2 qualifies whatever the 1096 box says, while each
            ' 1099/5498 option qualifies only with 1096 unchecked; the whole group must then also
            ' have 2-Up and preprinted paper chosen.
            If (optW2.Checked Or opt99B.Checked And opt1096.CheckState = CheckState.Unchecked Or opt99DIV.Checked And opt1096.CheckState = CheckState.Unchecked Or opt99INT.Checked And opt1096.CheckState = CheckState.Unchecked Or opt99MISC.Checked And (opt1096.CheckState = CheckState.Unchecked) Or opt99R.Checked And opt1096.CheckState = CheckState.Unchecked Or opt5498.Checked And opt1096.CheckState = CheckState.Unchecked) And opt2Up.Checked And optPreprinted.Checked = True Then
                chkSecondForm.Visible = True
            Else
                chkSecondForm.Visible = False
            End If
        Else
            chkSecondForm.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Turns the vertical alignment combo and the second-form alignment combo on or off together;
    ''' bEnable is only read.
    ''' </summary>
    Private Sub EnableAlignment(ByRef bEnable As Boolean)

        cboLineUpDown.Enabled = bEnable
        cboForm2Alignment.Enabled = bEnable

    End Sub

    ''' <summary>
    ''' Presets the copy check boxes for W-2 and does nothing when W-2 is not the chosen form. The
    ''' 1/2/D/A option buttons are hidden or disabled in both layouts, so only the check boxes drive
    ''' copy selection.
    ''' </summary>
    Private Sub W2MultiFormFormat()

        ' Layouts other than 2-Up start with copies B, C and 2 checked and copies A, D and 1
        ' cleared.
        If optW2.Checked And opt2Up.Checked = False Then
            chkA.CheckState = CheckState.Unchecked
            chkB.CheckState = CheckState.Checked
            chkC.CheckState = CheckState.Checked
            chk2.CheckState = CheckState.Checked
            chkD.CheckState = CheckState.Unchecked
            chk1.CheckState = CheckState.Unchecked

            optA.Visible = False
            optB.Visible = False
            optC.Visible = False
            opt2.Visible = False

            optD.Enabled = False
            opt1.Enabled = False
            optD.Checked = False
            opt1.Checked = False
        ElseIf optW2.Checked And opt2Up.Checked = True Then
            chkB.CheckState = CheckState.Unchecked
            chkC.CheckState = CheckState.Unchecked
            chk2.CheckState = CheckState.Unchecked
            chkD.CheckState = CheckState.Unchecked
            chk1.CheckState = CheckState.Unchecked

            chkB.Enabled = True
            chkC.Enabled = True
            chk2.Enabled = True

            optA.Visible = False
            optB.Visible = False
            optC.Visible = False
            opt2.Visible = False

            optD.Enabled = False
            opt1.Enabled = False
            optB.Checked = False
            optC.Checked = False
            optD.Checked = False
            opt1.Checked = False
            opt2.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Clears every per-form flag so that only the form chosen next is marked; ScreenUIforAca calls
    ''' this before it lays out the ACA screen.
    ''' </summary>
    Private Sub ResetTaxBoolean()

        _bW2 = False
        _bW2C = False
        _bW2G = False
        _b1098 = False
        _b1098E = False
        _b1098T = False
        _b1099A = False
        _b1099B = False
        _b1099C = False
        _b1099Cap = False
        _b1099Div = False
        _b1099G = False
        _b1099Int = False
        _b1099Ltc = False
        _b1099Misc = False
        _b1099Msa = False
        _b1099Oid = False
        _b1099Patr = False
        _b1099Q = False
        _b1099R = False
        _b1099S = False
        _b3921 = False
        _b3922 = False
        _b5498 = False
        _b5498Esa = False
        _b5498Msa = False
        _b1095B = False
        _b1095C = False

    End Sub 'ResetTaxBoolean
    ''' <summary>
    ''' Reruns the recipient collection for each real edit, then drops a list selection that no
    ''' longer starts with the typed text.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSearch.TextChanged

        Dim searchRecep As String
        Dim intTextLength As Integer

        Dim prntForm As New PrintTaxForms
        searchRecep = prntForm.SearchRecipient

        ' Text equal to the placeholder prompt is not a search, so restoring the prompt on focus
        ' changes does not refresh the lists.
        If txtSearch.Text <> searchRecep Then
            CollectingRecipients()

            ' Only the list chosen by the top/bottom option is checked. Example: typing "sm" keeps
            ' a selected "Smith, J" because "sm" matches "Sm" when case is ignored.
            If optTop.Checked Then
                intTextLength = (txtSearch.Text).Length
                If lstPayees.SelectedIndex <> -1 Then
                    If lstPayees.SelectedItem.ToString.Substring(0, intTextLength).ToLower = ((txtSearch.Text).Substring(0, intTextLength)).ToLower Then
                    Else
                        lstPayees.SelectedIndex = -1
                    End If
                End If
            ElseIf optBottom.Checked Then
                intTextLength = (txtSearch.Text).Length
                If lstPrinted.SelectedIndex <> -1 Then
                    If lstPrinted.SelectedItem.ToString.Substring(0, intTextLength).ToLower = ((txtSearch.Text).Substring(0, intTextLength)).ToLower Then
                    Else
                        lstPrinted.SelectedIndex = -1
                    End If
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' An empty or all-blank box gets the placeholder back, and all its text is selected so the
    ''' first keystroke replaces the prompt.
    ''' </summary>
    Private Sub txtSearch_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSearch.Enter

        If Trim(txtSearch.Text) = "" Then
            txtSearch.Text = _vm.SearchRecipient
        End If
        txtSearch.SelectionStart = 0
        txtSearch.SelectionLength = Len(txtSearch.Text)

    End Sub

    ''' <summary>
    ''' Unlike the Enter handler, this does not trim, so a box holding only spaces keeps its spaces
    ''' when focus leaves.
    ''' </summary>
    Private Sub txtSearch_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSearch.Leave

        If txtSearch.Text = "" Then
            txtSearch.Text = _vm.SearchRecipient
        End If

    End Sub

    ''' <summary>
    ''' Selects the whole threshold value on click so that typing replaces it.
    ''' </summary>
    Private Sub txtThreshold_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtThreshold.Click

        txtThreshold.SelectionStart = 0
        txtThreshold.SelectionLength = Len(txtThreshold.Text)

    End Sub

    ''' <summary>
    ''' Filters the threshold box to digits plus backspace and tab. Any other key, for example "a"
    ''' (97), becomes character 0 and is marked handled, so it never reaches the text box.
    ''' </summary>
    Private Sub txtThreshold_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtThreshold.KeyPress

        Dim kc As Integer = Asc(eventArgs.KeyChar)

        Select Case kc
            Case 8, 9 'Backspace, horizontal tab
            Case 48 To 57 'Numbers 0 - 9
            Case Else
                kc = 0
        End Select

        eventArgs.KeyChar = Chr(kc)
        If kc = 0 Then
            eventArgs.Handled = True
        End If

    End Sub


    ''' <summary>
    ''' Shows or hides both recipient lists together with their captions.
    ''' </summary>
    Private Sub DiplayRecipientList(ByRef bEnable As Boolean)

        lstPayees.Visible = bEnable
        lstPrinted.Visible = bEnable
        lblTopList.Visible = bEnable
        lblBottomList.Visible = bEnable

    End Sub


    ''' <summary>
    ''' Always resets the masking answer to "No" before the masking frame is shown or hidden, so a
    ''' previous answer never carries over.
    ''' </summary>
    Private Sub TruncateSsn(ByRef bEnable As Boolean)

        optNo.Checked = True
        FraSSN.Enabled = bEnable
        FraSSN.Visible = bEnable

    End Sub


    ''' <summary>
    ''' Hides chkBB in every case and shows chkB2 only when enabled. Both option and check box are
    ''' moved to fixed coordinates and cleared, which matters because DisplayPrintTotalBox shows the
    ''' total box only while chkBB and chkB2 are unchecked.
    ''' </summary>
    Private Sub BonusMisc(ByRef bEnable As Boolean)

        chkBB.Visible = False
        chkB2.Visible = bEnable
        optB2.Visible = False
        optB2.Left = 84
        chkB2.Left = 14
        chkB2.Top = 81
        chkB2.CheckState = CheckState.Unchecked
        optB2.Checked = False

    End Sub


    ''' <summary>
    ''' Switches the copy selector between ACA option buttons (A/B/C) and the regular check boxes,
    ''' and shows the orientation and continuation controls with their choices cleared.
    ''' </summary>
    Private Sub FormatAca(ByRef bEnable As Boolean)

        fraOrientation.Visible = bEnable
        optLandscape.Checked = False
        optLandscape.Visible = bEnable
        optPortrait.Checked = False
        optPortrait.Visible = bEnable
        chkContinuation.CheckState = CheckState.Unchecked
        chkContinuation.Visible = bEnable
        optA.Visible = bEnable
        optB.Visible = bEnable
        optC.Visible = bEnable
        chkA.Visible = Not bEnable
        chkB.Visible = Not bEnable
        chkC.Visible = Not bEnable
        chkD.Visible = Not bEnable
        chk1.Visible = Not bEnable
        chk2.Visible = Not bEnable

    End Sub


    ''' <summary>
    ''' Performs the same option/check-box swap without touching orientation; D, 1, 2 and B2 option
    ''' buttons are hidden whatever the flag.
    ''' </summary>
    Private Sub CopySelectionForAca(ByRef bEnable As Boolean)

        optA.Visible = bEnable
        optB.Visible = bEnable
        optC.Visible = bEnable
        optD.Visible = False
        opt1.Visible = False
        opt2.Visible = False
        optB2.Visible = False
        chkA.Visible = Not bEnable
        chkB.Visible = Not bEnable
        chkC.Visible = Not bEnable
        chkD.Visible = Not bEnable
        chk1.Visible = Not bEnable
        chk2.Visible = Not bEnable

    End Sub


    ''' <summary>
    ''' Lays out the 1096 summary frame; every control position matches Fra1096Standard and only the
    ''' frame height differs.
    ''' </summary>
    Private Sub Fra1096Expand()

        ' At 258 the frame reaches past the state label and combo (Top 232-235). The standard
        ' height of 228 ends above them, so only this height leaves room for them inside the
        ' frame.
        fra96Info.Height = 258

        lblMethod.Top = 16
        cboMethod.Top = 30
        Label5.Top = 58
        txtCount.Top = 72
        Label6.Top = 100
        txtAmt.Top = 114
        Label7.Top = 144
        txtFedTax.Top = 158
        Label8.Top = 188
        txtPrinted.Top = 202
        lblState.Top = 235
        cboState.Top = 232

    End Sub
    ''' <summary>
    ''' Standard 1096 layout, 228 high, which leaves the state row below the frame's lower edge.
    ''' </summary>
    Private Sub Fra1096Standard()

        fra96Info.Height = 228

        lblMethod.Top = 16
        cboMethod.Top = 30
        Label5.Top = 58
        txtCount.Top = 72
        Label6.Top = 100
        txtAmt.Top = 114
        Label7.Top = 144
        txtFedTax.Top = 158
        Label8.Top = 188
        txtPrinted.Top = 202
        lblState.Top = 235
        cboState.Top = 232

    End Sub


    ''' <summary>
    ''' Decides whether the print-total and void boxes appear and records in _intCount how many
    ''' recipients are selected; _intCount stays 0 whenever the first branch is taken.
    ''' </summary>
    Private Sub DisplayPrintTotalBox()

        _intCount = 0
        ' Hides both boxes for summary and ACA forms, corrections, an active 1096, and W-2 in
        ' layouts other than 2-Up.
        If (optW2.Checked And opt2Up.Checked = False) Or optW2C.Checked Or opt1095B.Checked Or opt1095C.Checked Or opt1094B.Checked Or opt1094C.Checked Or optW3.Checked Or optW3C.Checked Or opt1096.CheckState = CheckState.Checked Then
            chkTotal.Visible = False
            chkVoid.Visible = False
            chkTotal.CheckState = CheckState.Unchecked
            chkVoid.CheckState = CheckState.Unchecked
        Else
            If _bList1 Then _intCount = lstPayees.SelectedItems.Count
            ' Because this runs after the _bList1 line, the printed list's count wins when both
            ' flags are set.
            If _bList2 Then _intCount = lstPrinted.SelectedItems.Count

            If _intCount = 0 Then
                chkTotal.Visible = False
                chkVoid.Visible = False
                chkTotal.CheckState = CheckState.Unchecked
                chkVoid.CheckState = CheckState.Unchecked
            ElseIf _intCount > 0 Then
                ' Inside this branch chkTotal is only ever turned on, so if the checks below fail
                ' it keeps the visibility it already had.
                If chkBB.CheckState = CheckState.Unchecked AndAlso chkB2.CheckState = CheckState.Unchecked Then
                    ' AndAlso binds tighter than OrElse. W-2, 1099-R, 1099-LTC, 3921 and W-2G need
                    ' copy D checked; every other form needs copy C checked.
                    If (optW2.Checked OrElse opt99R.Checked OrElse opt99LTC.Checked OrElse opt3921.Checked OrElse optW2G.Checked) AndAlso chkD.CheckState = CheckState.Checked OrElse (Not optW2.Checked) AndAlso (Not opt99R.Checked) AndAlso (Not optW2G.Checked) AndAlso (Not opt99LTC.Checked) AndAlso (Not opt3921.Checked) AndAlso chkC.CheckState = CheckState.Checked Then
                        chkTotal.Visible = True
                    End If

                End If
                chkVoid.Visible = False
                ' Final override: summary and ACA forms never show total or void, whatever was
                ' decided above.
                If optW3.Checked Or optW3C.Checked Or opt1096.CheckState = CheckState.Checked Or opt1095B.Checked = 1 Or opt1095C.Checked = 1 Or opt1094B.Checked = 1 Or opt1094C.Checked = 1 Then
                    chkTotal.Visible = False
                    chkVoid.Visible = False
                End If
            End If

            ' Repeats the copy-C rule for forms outside the W-2/1099-R/3921/W-2G/LTC group, so the
            ' total box appears even when earlier checks left it hidden.
            If chkC.CheckState = CheckState.Checked AndAlso (Not optW2.Checked) AndAlso (Not opt99R.Checked) AndAlso (Not opt3921.Checked) AndAlso (Not optW2G.Checked) AndAlso (Not opt99LTC.Checked) AndAlso _intCount > 0 AndAlso chkBB.CheckState = CheckState.Unchecked AndAlso chkB2.CheckState = CheckState.Unchecked Then
                chkTotal.Visible = True
            End If

            If optW2G.Checked Then
                chkVoid.Visible = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Picks the instruction PDF for the selected form and passes it to
    ''' PrintTaxForms.PrintInstructions. Branch order decides ties: for 1099-R and 2-Up W-2, copy B
    ''' wins when B and C are both checked.
    ''' </summary>
    Private Sub TaxFormInstructions()

        Dim strFilePath As String
        strFilePath = String.Empty

        If opt98.Checked Then
            strFilePath = "1098.pdf"
        ElseIf opt98E.Checked Then
            strFilePath = "1098E.pdf"
        ElseIf opt98T.Checked Then
            strFilePath = "1098t.pdf"
        ElseIf opt99A.Checked Then
            strFilePath = "1099a.pdf"
        ElseIf opt99B.Checked Then
            strFilePath = "1099b.pdf"
        ElseIf opt99C.Checked Then
            strFilePath = "1099c.pdf"
        ElseIf opt99CAP.Checked Then
            strFilePath = "1099cap.pdf"
        ElseIf opt99DIV.Checked Then
            strFilePath = "1099div.pdf"
        ElseIf opt99G.Checked Then
            strFilePath = "1099g.pdf"
        ElseIf opt99INT.Checked Then
            strFilePath = "1099int.pdf"
        ElseIf opt99LTC.Checked Then
            strFilePath = "1099ltc.pdf"
        ElseIf opt99MISC.Checked Then
            strFilePath = "1099misc.pdf"
        ElseIf opt99MSA.Checked Then
            strFilePath = "1099sa.pdf"
        ElseIf opt99OID.Checked Then
            strFilePath = "1099oid.pdf"
        ElseIf opt99PATR.Checked Then
            strFilePath = "1099patr.pdf"
        ElseIf opt99Q.Checked Then
            strFilePath = "1099q.pdf"
        ElseIf (opt99R.Checked And chkB.CheckState = CheckState.Checked) Then
            strFilePath = "1099r-b.pdf"
        ElseIf (opt99R.Checked And chkC.CheckState = CheckState.Checked) Then
            strFilePath = "1099r-c.pdf"
        ElseIf (opt99R.Checked And chkB.CheckState = CheckState.Unchecked And chkC.CheckState = CheckState.Unchecked) Then
            MsgBox("Please select Copy B or C to view/print tax instructions for 1099-R.", MsgBoxStyle.Information, "Print Tax Form")
            Exit Sub
        ElseIf opt99S.Checked Then
            strFilePath = "1099s.pdf"
        ElseIf opt3921.Checked Then
            strFilePath = "3921.pdf"
        ElseIf opt3922.Checked Then
            strFilePath = "3922.pdf"
        ElseIf opt5498.Checked Then
            strFilePath = "5498.pdf"
        ElseIf opt5498ESA.Checked Then
            strFilePath = "5498esa.pdf"
        ElseIf opt5498MSA.Checked Then
            strFilePath = "5498sa.pdf"
        ElseIf optW2G.Checked Then
            strFilePath = "w2g.pdf"
        ElseIf optW2.Checked Then
            ' W-2 instructions depend on layout; 2-Up also depends on the chosen copy.
            If opt2Up.Checked Then
                If chkB.CheckState = CheckState.Checked Then
                    strFilePath = "w2-b.pdf"
                ElseIf chkC.CheckState = CheckState.Checked Then
                    strFilePath = "w2-c.pdf"
                ElseIf chkB.CheckState = CheckState.Unchecked And chkC.CheckState = CheckState.Unchecked Then
                    MsgBox("Please select Copy B or C to view/print tax instructions for W-2.", MsgBoxStyle.Information, "Print Tax Form")
                    Exit Sub
                End If
            ElseIf opt3Up.Checked Then
                strFilePath = "W2-3up.pdf"
            ElseIf opt4Horiz.Checked Then
                strFilePath = "W2-4hor.pdf"
            ElseIf opt4Vert.Checked Then
                strFilePath = "W2-4vertical.pdf"
            End If
        ElseIf opt1095B.Checked Then
            strFilePath = "1095b.pdf"
        ElseIf opt1095C.Checked Then
            strFilePath = "1095c.pdf"

        ElseIf opt1094B.Checked OrElse opt1094C.Checked Then
            Exit Sub

        End If

        Dim prntForm As New PrintTaxForms
        prntForm.PrintInstructions(strFilePath)

    End Sub

    ''' <summary>
    ''' Fills the default vertical offsets in quarter-line steps from 1.25 up to 1.25 down; "0.00
    ''' Line" is item 5 of 11.
    ''' </summary>
    Private Sub LineUpDown()

        cboLineUpDown.Items.Clear()
        cboLineUpDown.Items.Add("1.25 Lines Up")
        cboLineUpDown.Items.Add("1.00 Line Up")
        cboLineUpDown.Items.Add("0.75 Line Up")
        cboLineUpDown.Items.Add("0.50 Line Up")
        cboLineUpDown.Items.Add("0.25 Line Up")
        cboLineUpDown.Items.Add("0.00 Line")
        cboLineUpDown.Items.Add("0.25 Line Down")
        cboLineUpDown.Items.Add("0.50 Line Down")
        cboLineUpDown.Items.Add("0.75 Line Down")
        cboLineUpDown.Items.Add("1.00 Line Down")
        cboLineUpDown.Items.Add("1.25 Lines Down")

    End Sub


    ''' <summary>
    ''' 1099-MISC list adds a 1.50-up entry at the top, which moves "0.00 Line" to item 6 of 12.
    ''' </summary>
    Private Sub LineUpDown1099Misc()

        cboLineUpDown.Items.Clear()
        cboLineUpDown.Items.Add("1.50 Lines Up")
        cboLineUpDown.Items.Add("1.25 Lines Up")
        cboLineUpDown.Items.Add("1.00 Line Up")
        cboLineUpDown.Items.Add("0.75 Line Up")
        cboLineUpDown.Items.Add("0.50 Line Up")
        cboLineUpDown.Items.Add("0.25 Line Up")
        cboLineUpDown.Items.Add("0.00 Line")
        cboLineUpDown.Items.Add("0.25 Line Down")
        cboLineUpDown.Items.Add("0.50 Line Down")
        cboLineUpDown.Items.Add("0.75 Line Down")
        cboLineUpDown.Items.Add("1.00 Line Down")
        cboLineUpDown.Items.Add("1.25 Lines Down")

    End Sub


    ''' <summary>
    ''' 1099-R allows only 0.75 of a line each way; "0.00 Line" is item 3 of 7.
    ''' </summary>
    Private Sub LineUpDown1099R()

        cboLineUpDown.Items.Clear()
        cboLineUpDown.Items.Add("0.75 Line Up")
        cboLineUpDown.Items.Add("0.50 Line Up")
        cboLineUpDown.Items.Add("0.25 Line Up")
        cboLineUpDown.Items.Add("0.00 Line")
        cboLineUpDown.Items.Add("0.25 Line Down")
        cboLineUpDown.Items.Add("0.50 Line Down")
        cboLineUpDown.Items.Add("0.75 Line Down")

    End Sub


    ''' <summary>
    ''' W-2C range runs one line each way; "0.00 Line" is item 4 of 9.
    ''' </summary>
    Private Sub LineUpDownW2C()

        cboLineUpDown.Items.Clear()
        cboLineUpDown.Items.Add("1.00 Line Up")
        cboLineUpDown.Items.Add("0.75 Line Up")
        cboLineUpDown.Items.Add("0.50 Line Up")
        cboLineUpDown.Items.Add("0.25 Line Up")
        cboLineUpDown.Items.Add("0.00 Line")
        cboLineUpDown.Items.Add("0.25 Line Down")
        cboLineUpDown.Items.Add("0.50 Line Down")
        cboLineUpDown.Items.Add("0.75 Line Down")
        cboLineUpDown.Items.Add("1.00 Line Down")

    End Sub


    ''' <summary>
    ''' ACA list is asymmetric: 1.25 lines up but 1.75 down, so "0.00 Line" is item 5 of 13.
    ''' </summary>
    Private Sub LineUpDown1095()

        cboLineUpDown.Items.Clear()
        cboLineUpDown.Items.Add("1.25 Lines Up")
        cboLineUpDown.Items.Add("1.00 Line Up")
        cboLineUpDown.Items.Add("0.75 Line Up")
        cboLineUpDown.Items.Add("0.50 Line Up")
        cboLineUpDown.Items.Add("0.25 Line Up")
        cboLineUpDown.Items.Add("0.00 Line")
        cboLineUpDown.Items.Add("0.25 Line Down")
        cboLineUpDown.Items.Add("0.50 Line Down")
        cboLineUpDown.Items.Add("0.75 Line Down")
        cboLineUpDown.Items.Add("1.00 Line Down")
        cboLineUpDown.Items.Add("1.25 Lines Down")
        cboLineUpDown.Items.Add("1.50 Lines Down")
        cboLineUpDown.Items.Add("1.75 Lines Down")

    End Sub


    ''' <summary>
    ''' Fills the separate offset combo for the second form on a 2-Up sheet, one line each way with
    ''' "0.00 Line" at item 4.
    ''' </summary>
    Private Sub LineUpDownForm2()

        cboForm2Alignment.Items.Clear()
        cboForm2Alignment.Items.Add("1.00 Line Up")
        cboForm2Alignment.Items.Add("0.75 Line Up")
        cboForm2Alignment.Items.Add("0.50 Line Up")
        cboForm2Alignment.Items.Add("0.25 Line Up")
        cboForm2Alignment.Items.Add("0.00 Line")
        cboForm2Alignment.Items.Add("0.25 Line Down")
        cboForm2Alignment.Items.Add("0.50 Line Down")
        cboForm2Alignment.Items.Add("0.75 Line Down")
        cboForm2Alignment.Items.Add("1.00 Line Down")

    End Sub


    ''' <summary>
    ''' Horizontal offsets from 2.00 columns left to 2.00 right in quarter steps; "0.00 Column" is
    ''' item 8 of 17.
    ''' </summary>
    Private Sub ColumnLeftRight()

        cboLeftRight.Items.Clear()
        cboLeftRight.Items.Add("2.00 Columns Left")
        cboLeftRight.Items.Add("1.75 Columns Left")
        cboLeftRight.Items.Add("1.50 Columns Left")
        cboLeftRight.Items.Add("1.25 Columns Left")
        cboLeftRight.Items.Add("1.00 Column Left")
        cboLeftRight.Items.Add("0.75 Column Left")
        cboLeftRight.Items.Add("0.50 Column Left")
        cboLeftRight.Items.Add("0.25 Column Left")
        cboLeftRight.Items.Add("0.00 Column")
        cboLeftRight.Items.Add("0.25 Column Right")
        cboLeftRight.Items.Add("0.50 Column Right")
        cboLeftRight.Items.Add("0.75 Column Right")
        cboLeftRight.Items.Add("1.00 Column Right")
        cboLeftRight.Items.Add("1.25 Columns Right")
        cboLeftRight.Items.Add("1.50 Columns Right")
        cboLeftRight.Items.Add("1.75 Columns Right")
        cboLeftRight.Items.Add("2.00 Columns Right")

    End Sub

    ''' <summary>
    ''' ACA horizontal range narrows to 1.50 columns each way; "0.00 Column" is item 6 of 13.
    ''' </summary>
    Private Sub ColumnLeftRight1095()

        cboLeftRight.Items.Clear()
        cboLeftRight.Items.Clear()
        cboLeftRight.Items.Add("1.50 Columns Left")
        cboLeftRight.Items.Add("1.25 Columns Left")
        cboLeftRight.Items.Add("1.00 Column Left")
        cboLeftRight.Items.Add("0.75 Column Left")
        cboLeftRight.Items.Add("0.50 Column Left")
        cboLeftRight.Items.Add("0.25 Column Left")
        cboLeftRight.Items.Add("0.00 Column")
        cboLeftRight.Items.Add("0.25 Column Right")
        cboLeftRight.Items.Add("0.50 Column Right")
        cboLeftRight.Items.Add("0.75 Column Right")
        cboLeftRight.Items.Add("1.00 Column Right")
        cboLeftRight.Items.Add("1.25 Columns Right")
        cboLeftRight.Items.Add("1.50 Columns Right")
    End Sub

    ''' <summary>
    ''' Enables or disables the main option frames as one group; the payee frame is also shown or
    ''' hidden.
    ''' </summary>
    Private Sub EnableFrames(ByRef bEnable As Boolean)

        fra1099.Enabled = bEnable
        fraFormat.Enabled = bEnable
        fraPrinting.Enabled = bEnable
        fraCopy.Enabled = bEnable
        fraPayees.Enabled = bEnable
        fraPayees.Visible = bEnable

    End Sub

    ''' <summary>
    ''' Only warns; the caller decides whether printing Copy A goes ahead after the user sees it.
    ''' </summary>
    Private Sub EfileCopyA()
        MsgBox("This recipient(s) was previously selected for e-file.  If e-filing has been " & "completed and you print and mail Copy A, this could result in duplicate filing.", MsgBoxStyle.Critical, "Print Tax Form")
    End Sub

    Private Sub ResetButton1094()
        'Enable the Preview, Print, Select All employee buttons
        If opt1094B.Checked OrElse opt1094C.Checked AndAlso optPage1.Checked Then
            If lstPayees.Items.Count > 0 Then
                cmdPreview.Enabled = True
                cmdPrint.Enabled = True
            ElseIf lstPayees.Items.Count = 0 Then
                cmdPreview.Enabled = False
                cmdPrint.Enabled = False
            End If
            cmdUp.Enabled = True
            cmdDown.Enabled = False
            cmdSelectAll.Enabled = True
        End If
        ' 1094-C pages after page 1 enable printing without checking the employee list.
        If opt1094C.Checked AndAlso Not optPage1.Checked Then
            cmdPreview.Enabled = True
            cmdPrint.Enabled = True
            cmdSelectAll.Enabled = True
        End If
    End Sub

    Private Sub PrintIrsCopy()

    End Sub

    Private Sub PrintOtherCopy()

    End Sub
    ''' <summary>
    ''' Applies the ACA layout when the title already contains "ACA" or the chosen form's text
    ''' equals the description of one of the four ACA enum values. LabelPrintAca puts "ACA" into the
    ''' title, so the layout keeps being reapplied until LabelPrintTfp resets it.
    ''' </summary>
    Private Sub CopyFormatAca()
        If Me.Text.Contains("ACA") OrElse cboTaxForm.Text = LanraNix.Utilities.EnumUtil.GetEnumDescription(LanraNix.TaxSoftware.Enums.IrsFormType.FORM_1094B) OrElse cboTaxForm.Text = LanraNix.Utilities.EnumUtil.GetEnumDescription(LanraNix.TaxSoftware.Enums.IrsFormType.FORM_1094C) _
         OrElse cboTaxForm.Text = LanraNix.Utilities.EnumUtil.GetEnumDescription(LanraNix.TaxSoftware.Enums.IrsFormType.FORM_1095B) OrElse cboTaxForm.Text = LanraNix.Utilities.EnumUtil.GetEnumDescription(LanraNix.TaxSoftware.Enums.IrsFormType.FORM_1095C) Then
            ScreenUIforAca()
        End If

    End Sub


    ''' <summary>
    ''' Rebuilds the screen for ACA forms. Order matters because later lines override helpers:
    ''' FormatAca shows the orientation frame and the lines after it hide it again.
    ''' </summary>
    Private Sub ScreenUIforAca()

        LabelPrintAca()
        opt1096.Visible = False

        fraFormat.Visible = False
        fraPrinting.Top = 138
        fraCopy.Top = 230
        fraAlign.Height = 185
        ' Clears the per-form flags before the ACA layout so no 1099/W-2 flag remains set.
        ResetTaxBoolean()
        cboState.Visible = False
        fraYearW2C.Visible = False
        Dim bEnable As Boolean = False
        BonusMisc(bEnable)
        bEnable = True
        TruncateSsn(bEnable)
        Off1099()
        OffW2()
        LineUpDown1095()
        ColumnLeftRight1095()
        ' Copy choices become ACA option buttons, labelled from the view model, with D, 1 and 2
        ' hidden.
        bEnable = True
        EnabledCopies(bEnable)
        opt2Up.Checked = False
        opt2Up.Enabled = False
        opt3Up.Enabled = False
        opt4Horiz.Enabled = False
        opt4Vert.Enabled = False
        opt1096.CheckState = CheckState.Unchecked
        opt1096.Enabled = False
        optPreprinted.Enabled = True
        optPreprinted.Checked = False
        optLaser.Enabled = True
        optLaser.Checked = False
        chkEfile.CheckState = CheckState.Unchecked
        UnchkCopies()
        BasicCopies()
        optA.Text = _vm.CopyIRS
        optB.Text = _vm.CopyEmployee
        optC.Text = _vm.CopyEmployer
        chkD.Enabled = False
        optD.Enabled = False
        optD.Visible = False
        opt1.Visible = False
        opt2.Visible = False
        chkD.Visible = False
        chk1.Visible = False
        chk2.Visible = False
        chkA.CheckState = CheckState.Unchecked
        chkSecondForm.Visible = False
        ' The format and copy frames are disabled after they are configured, so their settings
        ' stay as set here.
        fraFormat.Enabled = False
        fraYear.Visible = False
        fra96Info.Visible = False
        fraCopy.Enabled = False
        bEnable = True
        EnableAlignment(bEnable)
        bEnable = True
        FormatAca(bEnable)
        optLandscape.Checked = False
        fraOrientation.Visible = False
        fraPage1094C.Visible = False
        chkContinuation.Text = "Continuation Form (Part IV)"
    End Sub

    ''' <summary>
    ''' Relabels the screen for employees; the payer placeholders are written only when no real
    ''' payer (index 0 or none) is selected, so a chosen company's text is kept.
    ''' </summary>
    Private Sub LabelPrintAca()
        Me.Text = "ACA Form Printing"
        cmdSelectAll.Text = "Select All Employees"
        lbPayer.Text = "Company:"
        If cboPayer.SelectedIndex <= 0 Then cboPayer.Text = "Select Company"
        If cboPayer.SelectedIndex <= 0 Then txtCompList.Text = "Select Company"
        txtSearch.Text = "Search for Employee"
        lbSort.Text = "Sort Employees:"
        lblTopList.Text = "Employees available to print "
        lblBottomList.Text = "Employees printed"
        lbMoveRecipient.Text = "Move Employees:"
        FraSSN.Text = "Employee SSN Masking"
        lbTruncateSsn.Text = "Show only the last 4 digits of SSN on employee's copy?"
        opt1096.Visible = False
    End Sub
    ''' <summary>
    ''' Restores the recipient wording for regular tax forms and shows the 1096 option that
    ''' LabelPrintAca hides.
    ''' </summary>
    Private Sub LabelPrintTfp()
        Me.Text = "Tax Form Printing"
        lbPayer.Text = "Payer/Company:"
        If cboPayer.SelectedIndex <= 0 Then cboPayer.Text = "Select Payer"
        If cboPayer.SelectedIndex <= 0 Then txtCompList.Text = "Select Payer"
        txtSearch.Text = "Search for Recipient"
        lbSort.Text = "Sort Recipients:"
        lblTopList.Text = "Recipients/Payees without Forms Printed "
        lblBottomList.Text = "Recipients/Payees with Forms Printed "
        lbMoveRecipient.Text = "Move Recipients/Payees:"
        FraSSN.Text = "Recipient TIN Masking"
        lbTruncateSsn.Text = "Show only the last 4 digits of SSN on recipient's copy?"
        opt1096.Visible = True
    End Sub

    ''' <summary>
    ''' Item 0 is skipped, so choosing it leaves _currFilerVm at the previous payer. Any other item
    ''' that is not a FilerVm, or no selection at all, makes TryCast yield Nothing.
    ''' </summary>
    Private Sub cboPayer_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles cboPayer.SelectedValueChanged

        If cboPayer.SelectedIndex <> 0 Then
            _currFilerVm = TryCast(cboPayer.SelectedItem, FilerVm)
        End If

        Dim iHasPayerVm As Boolean = _currFilerVm IsNot Nothing

        Dim oPrntForm As New PrintTaxForms
        txtSearch.Enabled = iHasPayerVm

        ' Without a payer the search box is disabled and reset, and both lists are unbound.
        If Not iHasPayerVm Then
            txtSearch.Text = oPrntForm.SearchRecipient
            lstPayees.DataSource = Nothing
            lstPrinted.DataSource = Nothing
            txtCompList.Text = oPrntForm.SelectPayer
        ElseIf cboTaxForm.Text <> oPrntForm.SelectTaxForm Then
            ResetListboxes()
        End If
    End Sub
End Class
