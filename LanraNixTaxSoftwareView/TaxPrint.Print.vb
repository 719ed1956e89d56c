' Handles the Print button of the tax form printing window. After an optional e-file prompt, it
' makes the chosen printer the Windows default and turns the selected rows of one of two list
' boxes into "id + padding + transaction code" entries in lstSSN. It then checks the printing,
' copy and orientation choices and runs every checked form option, asking the matching view model
' to prepare data, sending a Crystal Reports document for each copy, and marking entries printed
' only after their reports have gone out. The text boxes txtRecipId and txtTrans carry each
' entry's values into the view model calls, and lstSSN and lstTemp are shared work lists emptied
' at the end. Option Strict is off so the late-bound WScript.Network calls compile, and the
' Finally block restores the earlier default printer.
Option Strict Off
Option Explicit On

Imports LanraNix.Utilities
Imports LanraNix.TaxSoftware.ViewModel
Imports CrystalDecisions.CrystalReports.Engine

Partial Friend Class TaxPrint
    Inherits System.Windows.Forms.Form

#Region "Event handlers"

    ''' <summary>
    ''' Runs in a fixed order: e-file prompt, printer switch, the instructions-only shortcut, input
    ''' checks, building lstSSN, copy and orientation checks, then one block per form type, then a
    ''' reset of the window. Each form block reads lstSSN, so any block that clears lstSSN changes
    ''' what the later blocks see if more than one form option is checked. Every early Exit Sub
    ''' skips the reset at the end, which leaves the user's selections in place; the Finally block
    ''' still runs.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrint.Click
        ' Declared outside the Try so the Finally block can still read the saved printer name
        ' after an exception or an early exit.
        Dim strDefaultPrinterName, strPrinterName As String
        ' Declared outside the Try and left Nothing until CreateObject succeeds, so the Finally
        ' block tries to restore the printer only after the switch could have happened.
        Dim objNetwork As Object
        Try
            ' A DialogResult that is never assigned holds DialogResult.None, so printing goes
            ' ahead whenever the e-file dialog is not shown at all.
            Dim EfileForm As DialogResult
            ' The e-file dialog appears only when the host view model's CheckEfilePopUp flag is
            ' False and CheckEfileShow returns True.
            If _currMdiHostVm.CheckEfilePopUp = False Then
                If CheckEfileShow() Then
                    Dim EncourageEfile As New EfileEncourage
                    With EncourageEfile
                        ' Places the dialog's left edge one pixel past this form's width.
                        .Left = Me.Width + 1
                        EfileForm = .ShowDialog()
                        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so
                        ' it is disposed here once its result has been read.
                        .Dispose()
                    End With
                End If
            End If

            ' If the user answers OK in the e-file dialog, the whole print path is skipped. The
            ' default printer is never changed in that case, and the Finally block has nothing to
            ' undo because objNetwork is still Nothing.
            If EfileForm <> Windows.Forms.DialogResult.OK Then
                Dim sStr, sTemp As String
                Dim i, r, j, k, m, n, m1, m2, m3, m4, m5, m6, m7, m8, m9, m10, m11, m12, m13, m14, m15, m16, m17, m18 As Integer
                Dim l, l1, l2 As Integer
                Dim sFile As String
                Dim sCombined As String
                Dim bBoth As Boolean

                Dim reportPage As CrystalDecisions.CrystalReports.Engine.ReportDocument
                ' This instance supplies the caption for the Select All button and the two
                ' reserved transaction codes that this handler appends to lstSSN for the totals
                ' and void slots.
                Dim PrintPage As PrintTaxForms = New ViewModel.PrintTaxForms

                ' bBoth is never reassigned in this handler, so every 1099-C print call receives
                ' False and every 1099-S print call receives Not bBoth, which is True.
                bBoth = False

                ' The current default printer is saved before anything changes, so the Finally
                ' block can put it back.
                strDefaultPrinterName = My.Forms.MdiHost.GetDefaultPrinterName()
                strPrinterName = ViewModel.PrintTaxForms.GetPrinterName

                ' The Windows Script Host network object is created late-bound; its
                ' SetDefaultPrinter changes the default printer for the current Windows user.
                objNetwork = CreateObject("WScript.Network")

                ' From here until the Finally block, the printer named by
                ' PrintTaxForms.GetPrinterName is the Windows default.
                objNetwork.SetDefaultPrinter(strPrinterName)

                ' Instructions-only mode: it clears the selection in the list that holds the
                ' entries, prints the instructions, unchecks the box and leaves. Forms are printed
                ' only by a later click with the box unchecked.
                If chkPrintInstructions.CheckState = CheckState.Checked Then
                    ' If only one list has items, that list is cleared. If both have items,
                    ' _bList1 or _bList2 picks the list to clear. If neither list has items,
                    ' nothing is deselected.
                    If lstPayees.Items.Count = 0 And lstPrinted.Items.Count > 0 Then
                        For k = 0 To lstPrinted.Items.Count - 1
                            lstPrinted.SetSelected(k, False)
                        Next
                    ElseIf lstPrinted.Items.Count = 0 And lstPayees.Items.Count > 0 Then
                        For k = 0 To lstPayees.Items.Count - 1
                            lstPayees.SetSelected(k, False)
                        Next
                    ElseIf lstPayees.Items.Count > 0 And lstPrinted.Items.Count > 0 Then
                        If _bList1 Then
                            For k = 0 To lstPayees.Items.Count - 1
                                lstPayees.SetSelected(k, False)
                            Next
                        ElseIf _bList2 Then
                            For k = 0 To lstPrinted.Items.Count - 1
                                lstPrinted.SetSelected(k, False)
                            Next
                        End If
                    End If
                    ' The selections in both lists are dealt with before TaxFormInstructions runs.
                    TaxFormInstructions()

                    ' Unchecking here means the next click takes the normal form printing path.
                    chkPrintInstructions.CheckState = CheckState.Unchecked
                    cmdSelectAll.Text = PrintPage.SelectAllRecipients
                    Exit Sub
                End If

                ' A visible lblMessage stops the click silently, with no message box. As with
                ' every Exit Sub, the Finally block still restores the printer.
                If lblMessage.Visible = True Then
                    Exit Sub
                End If

                ' The year checks apply only when a company id is filled in. W-2C needs
                ' cboYearW2C, and W-3C needs cboYear, the same combo later passed to
                ' PrepareW3CByFilerByState.
                If txtCompID.Text <> "" Then
                    If optW2C.Checked = True And Trim(cboYearW2C.Text) = "" Then
                        MsgBox("Please select the year to report W-2C tax.", MsgBoxStyle.Information, "Print Tax Form")
                        Exit Sub
                    ElseIf optW3C.Checked = True And Trim(cboYear.Text) = "" Then
                        MsgBox("Please select the year to report W3C tax.", MsgBoxStyle.Information, "Print Tax Form")
                        Exit Sub
                    End If
                End If

                ' Ten spaces placed between the recipient id and the transaction code in every
                ' lstSSN entry.
                Dim strSSN As String = New String(" "c, 10)
                Dim iFiledNumW2 As Integer = 0

                ' lstSSN is rebuilt from scratch on every click, so leftovers from an earlier run,
                ' such as one that exited early, cannot mix with the new selection.
                lstSSN.Items.Clear()
                txtLink.Text = StrFormLink

                Dim fn As String

                ' _bList1 and _bList2 choose the source of the entries: lstPayees or lstPrinted.
                ' If neither flag is set, lstSSN stays empty, and only the forms that the
                ' emptiness check below allows can go on.
                If _bList1 = True Then
                    For Each selItem As DataRowView In Me.lstPayees.SelectedItems
                        ' Column 0 of the bound row becomes the recipient id part of the entry.
                        fn = selItem.Item(0).ToString
                        ' Only the trimmed right-hand two characters of column 1 are kept, as the
                        ' entry's transaction code.
                        sStr = Trim(StringUtil.GetRight(selItem.Item(1).ToString, 2))
                        ' The entry is id + ten spaces + code. Every later step recovers the two
                        ' parts with Trim around StringUtil.GetLeft(…, 9) and GetRight(…, 3), so
                        ' the padding keeps them in separate slices. For example, a five-character
                        ' id and a two-character code make a 17-character entry.
                        sCombined = fn & strSSN & sStr
                        lstSSN.Items.Add(sCombined)
                    Next

                    ' The 2-up totals slot is added only for the recipient forms. W-2C, W-3, W-3C,
                    ' 1096 and the 1095-B, 1095-C, 1094-B and 1094-C options never get it.
                    If optW2C.Checked = False And optW3.Checked = False And optW3C.Checked = False And opt1096.CheckState = CheckState.Unchecked Then
                        If opt2Up.Checked = True Then
                            If chkTotal.CheckState = CheckState.Checked And opt1095B.Checked = False And opt1095C.Checked = False And opt1094B.Checked = False And opt1094C.Checked = False Then
                                ' The fixed id "99999" with the totals transaction code marks an
                                ' entry that the print routines can tell apart from a real
                                ' recipient.
                                lstSSN.Items.Add("99999" & strSSN & PrintPage.ValueOfTransIdForTotals)
                            End If
                        End If
                    End If

                    ' The 3-up padding applies to any form except W-2, and only when chkTotal is
                    ' checked. It can add entries on top of a 2-up totals entry if both layouts
                    ' were selected.
                    If opt3Up.Checked = True Then
                        If optW2.Checked = False Then
                            ' _intTotal is a class field, so the count taken here is still held
                            ' after the handler returns.
                            _intTotal = lstSSN.Items.Count
                            If chkTotal.CheckState = CheckState.Checked Then
                                ' The padding fills the last three-form sheet and puts the totals
                                ' entry last. With 4 entries, 4 Mod 3 = 1, so a void and a totals
                                ' entry are added, making 6 entries, or two full sheets. With 5
                                ' entries, one totals entry makes 6. With 6 entries, the totals
                                ' entry makes 7. An empty list gets nothing.
                                If _intTotal >= 3 Then
                                    If _intTotal Mod 3 = 1 Then
                                        lstSSN.Items.Add("99999" & strSSN & PrintPage.ValueOfTransIdForVoid)
                                        lstSSN.Items.Add("99999" & strSSN & PrintPage.ValueOfTransIdForTotals)
                                    ElseIf _intTotal Mod 3 = 0 Then
                                        lstSSN.Items.Add("99999" & strSSN & PrintPage.ValueOfTransIdForTotals)
                                    ElseIf _intTotal Mod 3 = 2 Then
                                        lstSSN.Items.Add("99999" & strSSN & PrintPage.ValueOfTransIdForTotals)
                                    End If
                                ElseIf _intTotal = 1 Then
                                    lstSSN.Items.Add("99999" & strSSN & PrintPage.ValueOfTransIdForVoid)
                                    lstSSN.Items.Add("99999" & strSSN & PrintPage.ValueOfTransIdForTotals)
                                Else
                                    ' With two entries, the totals entry takes the third slot of
                                    ' the sheet.
                                    If _intTotal = 2 Then
                                        lstSSN.Items.Add("99999" & strSSN & PrintPage.ValueOfTransIdForTotals)
                                    End If
                                End If
                            End If
                        End If
                    End If
                ElseIf _bList2 = True Then
                    ' Same building and padding as the lstPayees branch above, reading the rows
                    ' selected in lstPrinted instead.
                    For Each selItem As DataRowView In Me.lstPrinted.SelectedItems
                        fn = selItem.Item(0).ToString
                        sStr = Trim(StringUtil.GetRight(selItem.Item(1).ToString, 2))
                        sCombined = fn & strSSN & sStr
                        lstSSN.Items.Add(sCombined)
                    Next

                    If optW2C.Checked = False And optW3.Checked = False And optW3C.Checked = False And opt1096.CheckState = CheckState.Unchecked Then
                        If opt2Up.Checked = True Then
                            If chkTotal.CheckState = CheckState.Checked And opt1095B.Checked = False And opt1095C.Checked = False And opt1094B.Checked = False And opt1094C.Checked = False Then
                                lstSSN.Items.Add("99999" & strSSN & PrintPage.ValueOfTransIdForTotals)
                            End If
                        End If
                    End If

                    If opt3Up.Checked = True Then
                        If optW2.Checked = False Then
                            _intTotal = lstSSN.Items.Count
                            If chkTotal.CheckState = CheckState.Checked Then
                                If _intTotal >= 3 Then
                                    If _intTotal Mod 3 = 1 Then
                                        lstSSN.Items.Add("99999" & strSSN & PrintPage.ValueOfTransIdForVoid)
                                        lstSSN.Items.Add("99999" & strSSN & PrintPage.ValueOfTransIdForTotals)
                                    ElseIf _intTotal Mod 3 = 0 Then
                                        lstSSN.Items.Add("99999" & strSSN & PrintPage.ValueOfTransIdForTotals)
                                    ElseIf _intTotal Mod 3 = 2 Then
                                        lstSSN.Items.Add("99999" & strSSN & PrintPage.ValueOfTransIdForTotals)
                                    End If
                                ElseIf _intTotal = 1 Then
                                    lstSSN.Items.Add("99999" & strSSN & PrintPage.ValueOfTransIdForVoid)
                                    lstSSN.Items.Add("99999" & strSSN & PrintPage.ValueOfTransIdForTotals)
                                Else
                                    If _intTotal = 2 Then
                                        lstSSN.Items.Add("99999" & strSSN & PrintPage.ValueOfTransIdForTotals)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                ' An empty lstSSN is accepted only for W-3, W-3C, 1094-B, 1094-C and 1096. The
                ' 1094 blocks still check for entries themselves further down.
                If lstSSN.Items.Count = 0 And optW3.Checked = False And optW3C.Checked = False And opt1094B.Checked = False And opt1094C.Checked = False And opt1096.CheckState = CheckState.Unchecked Then
                    MsgBox("Please select recipient(s)/payee(s) to print.", MsgBoxStyle.Information, "Print Tax Form")
                    Exit Sub
                End If

                ' CalculateTwip runs before every print call that reads txtTwipUpDown1,
                ' txtTwipUpDown2 and txtTwipLeftRight.
                Call CalculateTwip()

                ' One of the two paper styles must be chosen; the form blocks below pick their
                ' report classes from this choice.
                If optPreprinted.Checked = False And optLaser.Checked = False Then
                    MsgBox("Please select Printing option (Pre-printed or Laser Generated) to print.", MsgBoxStyle.Information, "Tax Form Printing")
                    Exit Sub
                End If

                ' Readjust ChkA,B or ChkC based on OptA,B or C. This is important concerning reprinting 1095 forms.
                ' If this readjustment is not made then you will see a mismatch between check box and option buttons. 
                ' For example, Option C is selected but chkA is checked.

                If opt1095B.Checked Or opt1095C.Checked Or opt1094B.Checked Or opt1094C.Checked Then
                    If optA.Checked = True Then
                        chkA.CheckState = CheckState.Checked
                        chkB.CheckState = CheckState.Unchecked
                        chkC.CheckState = CheckState.Unchecked
                    End If

                    If optB.Checked = True Then
                        chkA.CheckState = CheckState.Unchecked
                        chkB.CheckState = CheckState.Checked
                        chkC.CheckState = CheckState.Unchecked
                    End If

                    If optC.Checked = True Then
                        chkA.CheckState = CheckState.Unchecked
                        chkB.CheckState = CheckState.Unchecked
                        chkC.CheckState = CheckState.Checked
                    End If
                End If

                ' At least one copy box (A, B, C, D, 1, 2 or B2) must be checked. For 1095 and
                ' 1094 forms this check sees the boxes already lined up with the option buttons
                ' above.
                If chkA.CheckState = CheckState.Unchecked And chkB.CheckState = CheckState.Unchecked And chkC.CheckState = CheckState.Unchecked And chkD.CheckState = CheckState.Unchecked And chk1.CheckState = CheckState.Unchecked And chk2.CheckState = CheckState.Unchecked And chkB2.CheckState = CheckState.Unchecked Then
                    MsgBox("Please select Copy option to print.", MsgBoxStyle.Information, "Tax Form Printing")
                    Exit Sub
                End If

                ' Orientation is needed only for copy B or C of a 1095 form. Copy A and all other
                ' forms skip this check.
                If opt1095B.Checked Or opt1095C.Checked Then
                    If chkB.CheckState = CheckState.Checked Or chkC.CheckState = CheckState.Checked Then
                        If optPortrait.Checked = False And optLandscape.Checked = False Then
                            MsgBox("Please select Portrait or Landscape orientation to print.", MsgBoxStyle.Information, "Tax Form Printing")
                            Exit Sub
                        End If
                    End If
                End If

                ' W-2 form 
                If optW2.Checked = True Then
                    ' W-2 is handed entirely to PrintForm2Up. That routine reads the shared lstSSN
                    ' and form controls instead of taking arguments.
                    iFiledNumW2 = 0
                    PrintForm2Up()
                End If

                If optW2C.Checked = True Then
                    Dim sCopy As String

                    Dim iCorrectNum As Integer = 0

                    ' W-2C prints in two passes. Every entry is prepared and printed first, and
                    ' only then is each entry marked printed. An exception during printing jumps
                    ' to Catch before any entry has been marked.
                    Do Until iCorrectNum = lstSSN.Items.Count
                        ' Selected recipient id
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(iCorrectNum).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(iCorrectNum).ToString, 3))


                        ' Prepare must run before each print, because the print call takes only
                        ' the report and the offsets and works from what was last prepared.
                        _vmw2C.PrepareW2C(txtCompID.Text, txtRecipId.Text, txtTrans.Text)

                        Dim W2comprA As CrystalDecisions.CrystalReports.Engine.ReportDocument

                        ' A new report instance is created for every entry, so no document is
                        ' reused between recipients.
                        W2comprA = New rptw2corr_a_pre
                        _vmw2C.PrintW2cPreprinted(W2comprA, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text)

                        iCorrectNum += 1
                    Loop

                    Dim iPrintedNum As Integer = 0

                    Do Until iPrintedNum = lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(iPrintedNum).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(iPrintedNum).ToString, 3))

                        ' The marking loop walks lstSSN again from the start, so each printed
                        ' entry is marked exactly once.
                        _vmw2C.SetPrintedW2C(txtRecipId.Text, txtTrans.Text)

                        iPrintedNum += 1
                    Loop
                End If


                If optW3C.Checked = True Then
                    ' show the user which state of W-3C is being printed
                    If (cboState3C.Text.ToString <> "X") Then
                        sStr = "you are viewing/printing " & cboState3C.Text.ToString & " state of W-3C."
                        i = MsgBox(sStr, MsgBoxStyle.OkOnly, "W-3C")
                    End If
                    iFiledNumW2 = 0
                    ' This loop only moves through lstSSN; when it ends, the two text boxes hold
                    ' the last entry's id and code.
                    Do Until iFiledNumW2 = lstSSN.Items.Count
                        ' Selected recipient id
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(iFiledNumW2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(iFiledNumW2).ToString, 3))
                        iFiledNumW2 = iFiledNumW2 + 1
                    Loop
                    Dim stateCodeCorrect As String = ""
                    Dim stateIdCorrect As String = ""
                    Dim stateCodeReported As String = ""
                    Dim stateIdReported As String = ""
                    ' The four state values stay empty unless the combo text is longer than one
                    ' character.
                    If Len(cboState3C.Text) > 1 Then
                        For Each r1 As DataRow In PrintTaxW3C.DtTaxStates.Rows
                            ' With Option Strict off, this comparison is resolved at run time. If
                            ' several rows share the selected Id, the last one in the table
                            ' provides the four values.
                            If r1.Item("Id") = cboState3C.SelectedValue Then
                                stateCodeCorrect = r1.Item("StateCodeCorrect").ToString
                                stateIdCorrect = r1.Item("StateIdCorrect").ToString
                                stateCodeReported = r1.Item("StateCodeReported").ToString
                                stateIdReported = r1.Item("StateIdReported").ToString
                            End If
                        Next
                    End If
                    ' The year comes from cboYear, which the W-3C check near the top required to
                    ' be non-blank whenever a company id was given.
                    _vmw3C.PrepareW3CByFilerByState(txtCompID.Text, stateCodeCorrect, stateIdCorrect, stateCodeReported, stateIdReported, cboYear.Text)

                    Dim W3C As CrystalDecisions.CrystalReports.Engine.ReportDocument

                    W3C = New rptw3corr_pre

                    _vmw3C.PrintW3CPreprinted(W3C, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text)

                    ' After a W-3C run the form is set back to copy A, pre-printed, regardless of
                    ' what was chosen before.
                    chkA.CheckState = CheckState.Checked
                    optPreprinted.Checked = True
                End If

                If optW3.Checked = True Then

                    ' Without a second-list selection, the W-3 is prepared for the whole filer at
                    ' once. A one-character state combo text means by filer, and anything longer
                    ' means by state using txtStateId.
                    If (_bList2 = False) OrElse (_bList2 = True AndAlso lstSSN.Items.Count < 1) Then
                        If cboState.Text.Length = 1 Then
                            _vmw3.PrepareW3ByFiler(txtCompID.Text)
                        Else
                            _vmw3.PrepareW3ByFilerByState(txtCompID.Text, cboState.Text, txtStateId.Text)
                        End If
                    End If

                    ' With payees selected in the second list, the user chooses between a W-3 for
                    ' those payees only, a W-3 for the whole payer, or cancelling.
                    If _bList2 = True And lstSSN.Items.Count > 0 Then
                        sStr = "Would you like to print W-3 form for " & lstSSN.Items.Count & " payee(s) only?" & vbCrLf
                        sStr = sStr & "Click YES to print W-3 form for those payees." & vbCrLf
                        sStr = sStr & "Click NO to print W-3 form for the payer." & vbCrLf
                        sStr = sStr & "Click CANCEL to terminate this process."

                        ' j is compared only with the Yes, No and Cancel results. Any other button
                        ' falls through and prints whatever was prepared last.
                        j = MsgBox(sStr, MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel, "Print Tax Form")

                        If j = MsgBoxResult.Yes Then

                            ' The order matters. All W-2s are set unfinished, only the listed ones
                            ' are made finished again, the W-3 is prepared while that narrower set
                            ' is in place, and then every W-2 is set finished again.
                            _vmw3.RevertW2ToUnFinished()

                            iFiledNumW2 = 0
                            ' Selected recepientId
                            Do Until iFiledNumW2 = lstSSN.Items.Count
                                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(iFiledNumW2).ToString, 9))
                                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(iFiledNumW2).ToString, 3))
                                _vmw3.ConvertListOfFinishedW2(txtRecipId.Text, txtTrans.Text)

                                iFiledNumW2 = iFiledNumW2 + 1
                            Loop
                            If cboState.Text.Length = 1 Then
                                _vmw3.PrepareW3ByFiler(txtCompID.Text)
                            Else
                                _vmw3.PrepareW3ByFilerByState(txtCompID.Text, cboState.Text, txtStateId.Text)
                            End If

                            _vmw3.ConvertAllW2ToFinished()

                        ElseIf j = MsgBoxResult.No Then
                            ' For the whole-payer choice, lstSSN is cleared before preparing, so a
                            ' 1094 or 1099 block that runs later in the same click sees an empty
                            ' list.
                            lstSSN.Items.Clear()
                            If cboState.Text.Length = 1 Then
                                _vmw3.PrepareW3ByFiler(txtCompID.Text)
                            Else
                                _vmw3.PrepareW3ByFilerByState(txtCompID.Text, cboState.Text, txtStateId.Text)
                            End If

                        ElseIf j = MsgBoxResult.Cancel Then
                            ' Cancel empties lstSSN and leaves before printing; the window reset
                            ' at the end is skipped.
                            lstSSN.Items.Clear()
                            Exit Sub
                        End If

                    End If
                    ' The report class follows the same one-character test used when preparing:
                    ' rptw3pre for the filer, rptw3preByState for a state.
                    If cboState.Text.Length = 1 Then
                        Dim W3 As CrystalDecisions.CrystalReports.Engine.ReportDocument

                        W3 = New rptw3pre()
                        _vmw3.PrintW3Preprinted(W3, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text)
                    Else
                        Dim W3State As CrystalDecisions.CrystalReports.Engine.ReportDocument

                        W3State = New rptw3preByState()
                        _vmw3.PrintW3Preprinted(W3State, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text)
                    End If

                    ' As with W-3C, a W-3 run leaves the form on copy A, pre-printed.
                    chkA.CheckState = CheckState.Checked
                    optPreprinted.Checked = True

                End If

                ' 1095-B tax form 
                If opt1095B.Checked = True Then
                    ' 1095-B prints one report per entry, with each entry prepared just before its
                    ' report. The last four SSN digits are requested when optYes is on.
                    For iFiledNumW2 = 0 To lstSSN.Items.Count - 1
                        ' Selected recepientId
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(iFiledNumW2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(iFiledNumW2).ToString, 3))
                        _vm1095B.Prepare1095B(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        If optYes.Checked Then
                            _vm1095B.PrintLast4Ssn()
                        End If

                        ' For pre-printed paper the continuation box wins over orientation: a
                        ' checked continuation box always gives the portrait continuation report,
                        ' even when landscape is selected.
                        If optPreprinted.Checked Then
                            If chkContinuation.CheckState = CheckState.Checked Then
                                reportPage = New rpt95b_portrait_cont_pre
                            ElseIf optPortrait.Checked = True Then
                                reportPage = New rpt95b_portrait_pre
                            Else
                                reportPage = New rpt95b_landscape_pre
                            End If
                            _vm1095B.Print1095BPreprinted(reportPage, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text)
                        End If
                        ' For laser output, orientation is chosen first and the continuation box
                        ' then picks between the plain and the continuation layout, giving four
                        ' possible reports.
                        If optLaser.Checked Then
                            If optPortrait.Checked Then
                                If chkContinuation.CheckState = CheckState.Checked Then
                                    reportPage = New rpt95b_portrait_cont_lazer
                                Else
                                    reportPage = New rpt95b_portrait_lazer
                                End If
                            Else
                                If chkContinuation.CheckState = CheckState.Checked Then
                                    reportPage = New rpt95b_landscape_cont_lazer
                                Else
                                    reportPage = New rpt95b_landscape_lazer
                                End If

                            End If
                            _vm1095B.Print1095BLaserGenerated(reportPage)
                        End If
                    Next

                    ' The entries are marked printed only after the loop above has printed every
                    ' one of them.
                    Dim iPrintedNum2 As Integer = 0

                    Do Until iPrintedNum2 = lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(iPrintedNum2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(iPrintedNum2).ToString, 3))

                        _vm1095B.SetPrinted1095B(txtRecipId.Text, txtTrans.Text)
                        iPrintedNum2 = iPrintedNum2 + 1
                    Loop

                End If 'end of 1095-B tax form

                ' 1095-C tax form 
                If opt1095C.Checked = True Then
                    ' 1095-C follows the 1095-B steps exactly: prepare, optional last four SSN
                    ' digits, the same report selection rules, then a separate marking pass.
                    For iFiledNumW2 = 0 To lstSSN.Items.Count - 1
                        ' Selected recepientId
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(iFiledNumW2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(iFiledNumW2).ToString, 3))
                        _vm1095C.Prepare1095C(txtCompID.Text, txtRecipId.Text, txtTrans.Text)

                        If optYes.Checked Then
                            _vm1095C.PrintLast4Ssn()
                        End If

                        If optPreprinted.Checked Then
                            If chkContinuation.CheckState = CheckState.Checked Then
                                reportPage = New rpt95c_portrait_cont_pre
                            ElseIf optPortrait.Checked = True Then
                                reportPage = New rpt95c_portrait_pre
                            Else
                                reportPage = New rpt95c_landscape_pre
                            End If
                            _vm1095C.Print1095CPreprinted(reportPage, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text)
                        End If
                        If optLaser.Checked Then
                            If optPortrait.Checked Then
                                If chkContinuation.CheckState = CheckState.Checked Then
                                    reportPage = New rpt95c_portrait_cont_lazer
                                Else
                                    reportPage = New rpt95c_portrait_lazer
                                End If
                            Else
                                If chkContinuation.CheckState = CheckState.Checked Then
                                    reportPage = New rpt95c_landscape_cont_lazer
                                Else
                                    reportPage = New rpt95c_landscape_lazer
                                End If

                            End If
                            _vm1095C.Print1095CLaserGenerated(reportPage)
                        End If
                    Next
                    Dim iPrintedNum As Integer = 0
                    Do Until iPrintedNum = lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(iPrintedNum).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(iPrintedNum).ToString, 3))

                        _vm1095C.SetPrinted1095C(txtRecipId.Text, txtTrans.Text)
                        iPrintedNum = iPrintedNum + 1
                    Loop

                End If 'end of 1095-C tax form

                If opt1094B.Checked = True Then
                    ' 1094-B prints only on pre-printed paper with copy A checked; any other
                    ' choice stops the click here.
                    If optPreprinted.Checked = False Or chkA.CheckState = CheckState.Unchecked Then
                        MsgBox("Please select Printing and Copy options to print 1094-B.", MsgBoxStyle.Information, "Print Tax Form")
                        Exit Sub
                    End If
                    If lstSSN.Items.Count = 0 Then
                        MsgBox("Please select policy holder(s) to print their 1094-B.", MsgBoxStyle.Information, "Print Tax Form")
                        Exit Sub
                    End If
                    ' Without the corrected box, printing needs the first list as source and a Yes
                    ' answer. If the first list is not the source, nothing is printed in this
                    ' block, but the marking loop below still runs.
                    If chkCorrected.CheckState = CheckState.Unchecked Then
                        If _bList1 = True And lstSSN.Items.Count > 0 Then
                            sStr = "Would you like to print 1094-B form for " & lstSSN.Items.Count & " policy holder(s) only?" & vbCrLf
                            sStr = sStr & "Click YES to print 1094-B form for those policy holders." & vbCrLf
                            sStr = sStr & "Click NO to terminate this process."

                            j = MsgBox(sStr, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print Tax Form")

                            If j = MsgBoxResult.Yes Then
                                ' The entry count is passed to Prepare1094B as well as the company
                                ' id.
                                _vm1094B.Prepare1094B(txtCompID.Text, lstSSN.Items.Count)
                                reportPage = New rpt94b_pre
                                _vm1094B.Print1094BPreprinted(reportPage, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text)
                            ElseIf j = MsgBoxResult.No Then
                                lstSSN.Items.Clear()
                                Exit Sub
                            End If
                        End If
                    ElseIf chkCorrected.CheckState = CheckState.Checked And lstSSN.Items.Count > 0 Then
                        MsgBox("You are about to print 1094-B tax correction.", MsgBoxStyle.Information, "Print Tax Form")
                        _vm1094B.Prepare1094B(txtCompID.Text, lstSSN.Items.Count)
                        reportPage = New rpt94b_pre
                        _vm1094B.Print1094BPreprinted(reportPage, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text)
                    ElseIf chkCorrected.CheckState = CheckState.Checked And lstSSN.Items.Count = 0 Then
                        MsgBox("Please select policy holder(s) to print their 1094-B correction.", MsgBoxStyle.Information, "Print Tax Form")
                        Exit Sub
                    End If
                    ' Every entry in lstSSN is marked printed for 1094-B once the branches above
                    ' are done, whichever of them printed.
                    For iPrinted As Integer = 0 To lstSSN.Items.Count - 1
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(iPrinted).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(iPrinted).ToString, 3))
                        _vm1094B.SetPrinted1094B(txtRecipId.Text, txtTrans.Text)
                    Next
                End If
                If opt1094C.Checked = True Then
                    If optPreprinted.Checked = False Or chkA.CheckState = CheckState.Unchecked Then
                        MsgBox("Please select Printing and Copy options to print 1094-C.", MsgBoxStyle.Information, "Print Tax Form")
                        Exit Sub
                    End If
                    If lstSSN.Items.Count = 0 Then
                        MsgBox("Please select employee(s) to print their 1094-C.", MsgBoxStyle.Information, "Print Tax Form")
                        Exit Sub
                    End If

                    '#22819
                    Dim ToContinue As Boolean
                    ' Page 1 first opens the Print1094Cmsg dialog for the company, and its
                    ' msgResult decides whether to go on. Pages 2 and 3 always go on.
                    If optPage1.Checked = True Then
                        Dim prt1094CMsg As New Print1094Cmsg(_currMdiHostVm, Nothing)
                        prt1094CMsg.RecipId = txtCompID.Text
                        prt1094CMsg.ShowDialog()
                        ToContinue = prt1094CMsg.msgResult
                    Else
                        ToContinue = True
                    End If

                    If ToContinue = True Then
                        sStr = "Would you like to print 1094-C form for " & lstSSN.Items.Count & " employee(s) only?" & vbCrLf
                        sStr = sStr & "Click YES to print 1094-C form for those employees." & vbCrLf
                        sStr = sStr & "Click NO to terminate this process."
                        ' Without the corrected box, page 1 also needs the first list as source
                        ' and a Yes answer. Pages 2 and 3 print from the first list without any
                        ' question.
                        If chkCorrected.CheckState = CheckState.Unchecked Then
                            If lstSSN.Items.Count > 0 Then
                                If _bList1 = True And optPage1.Checked = True Then
                                    j = MsgBox(sStr, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print Tax Form")
                                    If j = MsgBoxResult.Yes Then
                                        _vm1094C.Prepare1094C(txtCompID.Text, lstSSN.Items.Count)
                                        reportPage = New rpt94c_landscape_p1_pre
                                        _vm1094C.Print1094CPreprinted(reportPage, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text)
                                    ElseIf j = MsgBoxResult.No Then
                                        lstSSN.Items.Clear()
                                        Exit Sub
                                    End If
                                End If
                                If _bList1 = True And optPage1.Checked = False Then
                                    _vm1094C.Prepare1094C(txtCompID.Text, lstSSN.Items.Count)
                                    ' Only the page 2 and page 3 reports are chosen here, because
                                    ' page 1 is handled in the branch above.
                                    If optPage2.Checked = True Then reportPage = New rpt94c_landscape_p2_pre
                                    If optPage3.Checked = True Then reportPage = New rpt94c_landscape_p3_pre
                                    _vm1094C.Print1094CPreprinted(reportPage, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text)
                                End If
                            End If
                        ElseIf chkCorrected.CheckState = CheckState.Checked And lstSSN.Items.Count > 0 Then
                            MsgBox("You are about to print 1094-C tax correction.", MsgBoxStyle.Information, "Print Tax Form")
                            _vm1094C.Prepare1094C(txtCompID.Text, lstSSN.Items.Count)
                            If optPage1.Checked = True Then reportPage = New rpt94c_landscape_p1_pre
                            If optPage2.Checked = True Then reportPage = New rpt94c_landscape_p2_pre
                            If optPage3.Checked = True Then reportPage = New rpt94c_landscape_p3_pre
                            _vm1094C.Print1094CPreprinted(reportPage, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text)
                        ElseIf chkCorrected.CheckState = CheckState.Checked And lstSSN.Items.Count = 0 Then
                            MsgBox("Please select employee(s) to print their 1094-C correction.", MsgBoxStyle.Information, "Print Tax Form")
                            Exit Sub
                        End If
                        ' Marking runs only when the user continued past the page 1 dialog; all
                        ' entries in lstSSN are marked.
                        For iPrinted As Integer = 0 To lstSSN.Items.Count - 1
                            txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(iPrinted).ToString, 9))
                            txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(iPrinted).ToString, 3))
                            _vm1094C.SetPrinted1094C(txtRecipId.Text, txtTrans.Text)
                        Next

                    End If
                End If


                ' Each form option is tested on its own, and each is skipped whenever the 1096 box
                ' is checked. W-2G goes to the two-per-sheet routine.
                If optW2G.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm2Up()
                End If

                ' The remaining single-call options go either to PrintForm3Up (three forms per
                ' sheet) or to PrintForm2Up. Both routines read lstSSN and the form controls
                ' directly.
                If opt99A.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm3Up()
                End If

                If opt99B.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm2Up()
                End If

                ' 1099-C is printed here in groups of three. Lists with more than three entries
                ' take the group loop below, and three or fewer take a single pass further down.
                If opt99C.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    l = lstSSN.Items.Count
                    l1 = 0
                    If l > 3 Then
                        If chkA.CheckState = CheckState.Checked Then
                            ' CInt((l + 1) / 3) equals the number of sheets, l / 3 rounded up. For
                            ' l = 4 it is CInt(1.67) = 2, for l = 6 it is CInt(2.33) = 2, and for
                            ' l = 7 it is CInt(2.67) = 3.
                            l2 = CInt((l + 1) / 3)

                            For k = 1 To l2
                                lstTemp.Items.Clear()

                                ' Up to three entries starting at offset l1 are copied into
                                ' lstTemp. The bounds check leaves a short last group, for example
                                ' one entry when l = 4.
                                For i = 0 To 2
                                    If l1 + i < lstSSN.Items.Count Then
                                        lstTemp.Items.Add(lstSSN.Items(l1 + i).ToString)
                                    End If
                                    ' The count l is reduced here, but it is set again from
                                    ' lstSSN.Items.Count before it is next read.
                                    l = l - i
                                Next

                                For m = 0 To lstTemp.Items.Count - 1
                                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(m).ToString, 9))
                                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(m).ToString, 3))
                                    ' All entries of the group are prepared first, and the print
                                    ' call then works from that prepared data.
                                    _vm1099C.Prepare1099C(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                Next

                                Dim rpt99C_A As CrystalDecisions.CrystalReports.Engine.ReportDocument

                                rpt99C_A = New rpt99c_a_pre
                                ' Copy A of 1099-C always uses the pre-printed report, even when
                                ' laser output is selected.
                                _vm1099C.Print1099CPreprinted(rpt99C_A, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, bBoth)

                                ' After For i = 0 To 2 ends, i is 3, so l1 advances by three: it
                                ' goes 0, 3, 6 on successive sheets.
                                l1 = l1 + i
                            Next k
                        End If

                        ' l and l1 are reset before each copy, so copies B and C start again from
                        ' the first entry.
                        l = lstSSN.Items.Count
                        l1 = 0
                        If chkB.CheckState = CheckState.Checked Then
                            l2 = CInt((l + 1) / 3)

                            For k = 1 To l2
                                lstTemp.Items.Clear()

                                For i = 0 To 2
                                    If l1 + i < lstSSN.Items.Count Then
                                        lstTemp.Items.Add(lstSSN.Items(l1 + i).ToString)
                                    End If
                                    l = l - i
                                Next

                                For m = 0 To lstTemp.Items.Count - 1
                                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(m).ToString, 9))
                                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(m).ToString, 3))
                                    _vm1099C.Prepare1099C(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                Next

                                ' Only copies B and C request the last four SSN digits, and only
                                ' when optYes is on.
                                If optYes.Checked = True Then
                                    _vm1099C.PrintLast4Ssn()
                                End If

                                If optPreprinted.Checked = True Then
                                    Dim rpt99C_B As CrystalDecisions.CrystalReports.Engine.ReportDocument

                                    rpt99C_B = New rpt99c_b_pre
                                    _vm1099C.Print1099CPreprinted(rpt99C_B, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, bBoth)
                                ElseIf optLaser.Checked = True Then
                                    Dim rpt99C_B_Laser As CrystalDecisions.CrystalReports.Engine.ReportDocument

                                    rpt99C_B_Laser = New rpt99c_b_laser
                                    _vm1099C.Print1099CLaserGenerated(rpt99C_B_Laser)
                                End If

                                l1 = l1 + i
                            Next k
                        End If

                        l = lstSSN.Items.Count
                        l1 = 0
                        If chkC.CheckState = CheckState.Checked Then
                            l2 = CInt((l + 1) / 3)

                            For k = 1 To l2
                                lstTemp.Items.Clear()

                                For i = 0 To 2
                                    If l1 + i < lstSSN.Items.Count Then
                                        lstTemp.Items.Add(lstSSN.Items(l1 + i).ToString)
                                    End If
                                    l = l - i
                                Next

                                For m = 0 To lstTemp.Items.Count - 1
                                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(m).ToString, 9))
                                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(m).ToString, 3))
                                    _vm1099C.Prepare1099C(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                Next
                                ' The totals page prints only for the group whose last entry,
                                ' still held in txtTrans, carries the totals code. With 3-up
                                ' padding that is the last group. For 4 payees padded to 6
                                ' entries, the second group ends with the totals entry.
                                If chkTotal.Checked = True Then
                                    If txtTrans.Text = PrintPage.ValueOfTransIdForTotals Then
                                        ' the following loop is added 4:34pm, 10/15/2009
                                        For r = 0 To lstSSN.Items.Count - 1
                                            txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(r).ToString, 9))
                                            txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(r).ToString, 3))
                                            ' Every entry in lstSSN, including the void and totals
                                            ' entries, is passed to Combined1099C before
                                            ' PrintTotal, so the totals cover the whole run and
                                            ' not just the last group.
                                            _vm1099C.Combined1099C(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                        Next

                                        _vm1099C.PrintTotal(txtCompID.Text, txtTrans.Text)
                                    End If
                                End If

                                If optPreprinted.Checked = True Then
                                    Dim rpt99C_C As CrystalDecisions.CrystalReports.Engine.ReportDocument

                                    rpt99C_C = New rpt99c_c_pre
                                    _vm1099C.Print1099CPreprinted(rpt99C_C, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, bBoth)
                                ElseIf optLaser.Checked = True Then
                                    Dim rpt99C_C_Laser As CrystalDecisions.CrystalReports.Engine.ReportDocument

                                    rpt99C_C_Laser = New rpt99c_c_laser
                                    _vm1099C.Print1099CLaserGenerated(rpt99C_C_Laser)
                                End If

                                l1 = l1 + i
                            Next k
                        End If
                    End If

                    ' This pass runs only for three or fewer entries. For longer lists, the count
                    ' read here is again above three, so the group loop above stays the only one
                    ' that printed.
                    l = lstSSN.Items.Count
                    l1 = 0
                    If l <= 3 Then
                        If chkA.CheckState = CheckState.Checked Then
                            lstTemp.Items.Clear()

                            ' With at most three entries, one group holds all of them and a single
                            ' report is printed for each checked copy.
                            For i = 0 To 2
                                If l1 + i < lstSSN.Items.Count Then
                                    lstTemp.Items.Add(lstSSN.Items(l1 + i).ToString)
                                End If
                                l = l - i
                            Next

                            For m = 0 To lstTemp.Items.Count - 1
                                txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(m).ToString, 9))
                                txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(m).ToString, 3))
                                _vm1099C.Prepare1099C(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                            Next

                            Dim rpt99C_A As CrystalDecisions.CrystalReports.Engine.ReportDocument

                            rpt99C_A = New rpt99c_a_pre
                            _vm1099C.Print1099CPreprinted(rpt99C_A, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, bBoth)
                        End If

                        l = lstSSN.Items.Count
                        l1 = 0
                        If l <= 3 Then
                            If chkB.CheckState = CheckState.Checked Then
                                lstTemp.Items.Clear()

                                For i = 0 To 2
                                    If l1 + i < lstSSN.Items.Count Then
                                        lstTemp.Items.Add(lstSSN.Items(l1 + i).ToString)
                                    End If
                                    l = l - i
                                Next

                                For m = 0 To lstTemp.Items.Count - 1
                                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(m).ToString, 9))
                                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(m).ToString, 3))
                                    _vm1099C.Prepare1099C(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                Next

                                If optYes.Checked = True Then
                                    _vm1099C.PrintLast4Ssn()
                                End If

                                If optPreprinted.Checked = True Then
                                    Dim rpt99C_B As CrystalDecisions.CrystalReports.Engine.ReportDocument

                                    rpt99C_B = New rpt99c_b_pre
                                    _vm1099C.Print1099CPreprinted(rpt99C_B, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, bBoth)
                                ElseIf optLaser.Checked = True Then
                                    Dim rpt99C_B_Laser As CrystalDecisions.CrystalReports.Engine.ReportDocument

                                    rpt99C_B_Laser = New rpt99c_b_laser
                                    _vm1099C.Print1099CLaserGenerated(rpt99C_B_Laser)
                                End If
                            End If
                        End If

                        l = lstSSN.Items.Count
                        l1 = 0
                        If l <= 3 Then
                            If chkC.CheckState = CheckState.Checked Then
                                lstTemp.Items.Clear()

                                For i = 0 To 2
                                    If l1 + i < lstSSN.Items.Count Then
                                        lstTemp.Items.Add(lstSSN.Items(l1 + i).ToString)
                                    End If
                                    l = l - i
                                Next

                                For m = 0 To lstTemp.Items.Count - 1
                                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(m).ToString, 9))
                                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(m).ToString, 3))
                                    _vm1099C.Prepare1099C(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                Next

                                ' The same totals rule applies to the single sheet: the totals
                                ' page is built only when its last entry carries the totals code.
                                If chkTotal.Checked = True Then
                                    If txtTrans.Text = PrintPage.ValueOfTransIdForTotals Then
                                        ' the following loop is added 4:34pm, 10/15/2009
                                        For r = 0 To lstSSN.Items.Count - 1
                                            txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(r).ToString, 9))
                                            txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(r).ToString, 3))
                                            _vm1099C.Combined1099C(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                        Next

                                        _vm1099C.PrintTotal(txtCompID.Text, txtTrans.Text)
                                    End If
                                End If

                                If optPreprinted.Checked = True Then
                                    Dim rpt99C_C As CrystalDecisions.CrystalReports.Engine.ReportDocument

                                    rpt99C_C = New rpt99c_c_pre
                                    _vm1099C.Print1099CPreprinted(rpt99C_C, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, bBoth)
                                ElseIf optLaser.Checked = True Then
                                    Dim rpt99C_C_Laser As CrystalDecisions.CrystalReports.Engine.ReportDocument

                                    rpt99C_C_Laser = New rpt99c_c_laser
                                    _vm1099C.Print1099CLaserGenerated(rpt99C_C_Laser)
                                End If
                            End If
                        End If
                    End If

                    ' Added on 09/02/2009 to fix bug #9086
                    ' Fixed some other spots in the code too like opt99S and opt98 etc.

                    For m = 0 To lstSSN.Items.Count - 1
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(m).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(m).ToString, 3))
                        ' Marking happens once per entry, after every copy and group has printed,
                        ' and does not depend on which copies were checked.
                        _vm1099C.SetPrinted1099C(txtRecipId.Text, txtTrans.Text)
                    Next

                End If

                ' The next options go to the shared routines: 1099-CAP, 1099-G, 1099-LTC,
                ' 1099-MSA, 1099-PATR and 1099-Q to three-per-sheet, and 1099-DIV, 1099-INT,
                ' 1099-MISC, 1099-OID and 1099-R to two-per-sheet.
                If opt99CAP.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm3Up()
                End If

                If opt99DIV.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm2Up()
                End If

                If opt99G.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm3Up()
                End If

                If opt99INT.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm2Up()
                End If

                If opt99LTC.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm3Up()
                End If

                If opt99MISC.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm2Up()
                End If

                If opt99MSA.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm3Up()
                End If

                If opt99OID.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm2Up()
                End If

                If opt99PATR.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm3Up()
                End If

                If opt99Q.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm3Up()
                End If

                If opt99R.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm2Up()
                End If

                ' 1099-S uses the same three-per-sheet grouping as 1099-C, with its own view
                ' model. Its print calls receive Not bBoth, which is True here, where 1099-C
                ' receives False.
                If opt99S.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    l = lstSSN.Items.Count
                    l1 = 0
                    If l > 3 Then
                        If chkA.CheckState = CheckState.Checked Then
                            ' The same rounding-up sheet count: 5 entries give CInt(2.0) = 2
                            ' sheets, and 8 entries give CInt(3.0) = 3.
                            l2 = CInt((l + 1) / 3)

                            For k = 1 To l2
                                lstTemp.Items.Clear()

                                For i = 0 To 2
                                    If l1 + i < lstSSN.Items.Count Then
                                        lstTemp.Items.Add(lstSSN.Items(l1 + i).ToString)
                                    End If
                                    l = l - i
                                Next

                                For m = 0 To lstTemp.Items.Count - 1
                                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(m).ToString, 9))
                                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(m).ToString, 3))
                                    _vm1099S.Prepare1099S(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                Next

                                Dim rpt99S_A As CrystalDecisions.CrystalReports.Engine.ReportDocument

                                rpt99S_A = New rpt99s_a_pre
                                ' Copy A of 1099-S is always pre-printed, like copy A of 1099-C.
                                _vm1099S.Print1099sPreprinted(rpt99S_A, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Not bBoth)

                                ' l1 moves forward by the final loop value 3 after each sheet.
                                l1 = l1 + i
                            Next k
                        End If

                        l = lstSSN.Items.Count
                        l1 = 0
                        ' The copy B and C loops repeat the more-than-three check, so they run
                        ' only when the same condition as copy A holds.
                        If l > 3 Then
                            If chkB.CheckState = CheckState.Checked Then
                                l2 = CInt((l + 1) / 3)

                                For k = 1 To l2
                                    lstTemp.Items.Clear()

                                    For i = 0 To 2
                                        If l1 + i < lstSSN.Items.Count Then
                                            lstTemp.Items.Add(lstSSN.Items(l1 + i).ToString)
                                        End If
                                        l = l - i
                                    Next

                                    For m = 0 To lstTemp.Items.Count - 1
                                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(m).ToString, 9))
                                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(m).ToString, 3))
                                        _vm1099S.Prepare1099S(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                    Next

                                    If optYes.Checked = True Then
                                        _vm1099S.PrintLast4Ssn()
                                    End If

                                    If optPreprinted.Checked = True Then
                                        Dim rpt99S_B As CrystalDecisions.CrystalReports.Engine.ReportDocument

                                        rpt99S_B = New rpt99s_b_pre
                                        _vm1099S.Print1099sPreprinted(rpt99S_B, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Not bBoth)
                                    ElseIf optLaser.Checked = True Then
                                        Dim rpt99S_B_Laser As CrystalDecisions.CrystalReports.Engine.ReportDocument

                                        rpt99S_B_Laser = New rpt99s_b_laser
                                        _vm1099S.Print1099SLaserGenerated(rpt99S_B_Laser)
                                    End If

                                    l1 = l1 + i
                                Next k
                            End If
                        End If

                        l = lstSSN.Items.Count
                        l1 = 0
                        If l > 3 Then
                            If chkC.CheckState = CheckState.Checked Then
                                l2 = CInt((l + 1) / 3)

                                For k = 1 To l2
                                    lstTemp.Items.Clear()

                                    For i = 0 To 2
                                        If l1 + i < lstSSN.Items.Count Then
                                            lstTemp.Items.Add(lstSSN.Items(l1 + i).ToString)
                                        End If
                                        l = l - i
                                    Next

                                    For m = 0 To lstTemp.Items.Count - 1
                                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(m).ToString, 9))
                                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(m).ToString, 3))
                                        _vm1099S.Prepare1099S(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                    Next
                                    If chkTotal.Checked = True Then
                                        ' The totals page is produced only on the sheet whose last
                                        ' entry, left in txtTrans, is the totals entry.
                                        If txtTrans.Text = PrintPage.ValueOfTransIdForTotals Then
                                            ' the following loop is added 4:34pm, 10/15/2009
                                            For r = 0 To lstSSN.Items.Count - 1
                                                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(r).ToString, 9))
                                                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(r).ToString, 3))
                                                ' Combined1099S is called for every lstSSN entry
                                                ' before PrintTotal, so the totals cover the whole
                                                ' run.
                                                _vm1099S.Combined1099S(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                            Next

                                            _vm1099S.PrintTotal(txtCompID.Text, txtTrans.Text)
                                        End If
                                    End If

                                    If optPreprinted.Checked = True Then
                                        Dim rpt99S_C As CrystalDecisions.CrystalReports.Engine.ReportDocument

                                        rpt99S_C = New rpt99s_c_pre
                                        _vm1099S.Print1099sPreprinted(rpt99S_C, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Not bBoth)
                                    ElseIf optLaser.Checked = True Then
                                        Dim rpt99S_C_Laser As CrystalDecisions.CrystalReports.Engine.ReportDocument

                                        rpt99S_C_Laser = New rpt99s_c_laser
                                        _vm1099S.Print1099SLaserGenerated(rpt99S_C_Laser)
                                    End If

                                    l1 = l1 + i
                                Next k
                            End If
                        End If
                    End If

                    ' Single-sheet path for one to three entries, mirroring the 1099-C one: each
                    ' checked copy gets one report with all entries prepared first.
                    l = lstSSN.Items.Count
                    l1 = 0
                    If l <= 3 Then
                        ' ___ print form opt99S type A
                        If chkA.CheckState = CheckState.Checked Then
                            lstTemp.Items.Clear()

                            For i = 0 To 2
                                If l1 + i < lstSSN.Items.Count Then
                                    lstTemp.Items.Add(lstSSN.Items(l1 + i).ToString)
                                End If
                                l = l - i
                            Next

                            For m = 0 To lstTemp.Items.Count - 1
                                txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(m).ToString, 9))
                                txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(m).ToString, 3))
                                _vm1099S.Prepare1099S(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                            Next

                            Dim rpt99S_PreprintedTypeA As CrystalDecisions.CrystalReports.Engine.ReportDocument

                            rpt99S_PreprintedTypeA = New rpt99s_a_pre
                            _vm1099S.Print1099sPreprinted(rpt99S_PreprintedTypeA, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Not bBoth)
                        End If

                        l = lstSSN.Items.Count
                        l1 = 0
                        If l <= 3 Then
                            If chkB.CheckState = CheckState.Checked Then
                                lstTemp.Items.Clear()

                                For i = 0 To 2
                                    If l1 + i < lstSSN.Items.Count Then
                                        lstTemp.Items.Add(lstSSN.Items(l1 + i).ToString)
                                    End If
                                    l = l - i
                                Next

                                For m = 0 To lstTemp.Items.Count - 1
                                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(m).ToString, 9))
                                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(m).ToString, 3))
                                    _vm1099S.Prepare1099S(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                Next

                                If optYes.Checked = True Then
                                    _vm1099S.PrintLast4Ssn()
                                End If


                                If optPreprinted.Checked = True Then
                                    Dim rpt99S_B As CrystalDecisions.CrystalReports.Engine.ReportDocument

                                    rpt99S_B = New rpt99s_b_pre
                                    _vm1099S.Print1099sPreprinted(rpt99S_B, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Not bBoth)
                                ElseIf optLaser.Checked = True Then
                                    Dim rpt99S_B_Laser As CrystalDecisions.CrystalReports.Engine.ReportDocument

                                    rpt99S_B_Laser = New rpt99s_b_laser
                                    _vm1099S.Print1099SLaserGenerated(rpt99S_B_Laser)
                                End If
                            End If
                        End If

                        l = lstSSN.Items.Count
                        l1 = 0
                        If l <= 3 Then
                            If chkC.CheckState = CheckState.Checked Then
                                lstTemp.Items.Clear()

                                For i = 0 To 2
                                    If l1 + i < lstSSN.Items.Count Then
                                        lstTemp.Items.Add(lstSSN.Items(l1 + i).ToString)
                                    End If
                                    l = l - i
                                Next

                                For m = 0 To lstTemp.Items.Count - 1
                                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(m).ToString, 9))
                                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(m).ToString, 3))
                                    _vm1099S.Prepare1099S(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                Next

                                ' The totals rule is the same on the single sheet: only when the
                                ' last entry in lstTemp carries the totals code.
                                If chkTotal.Checked = True Then
                                    If txtTrans.Text = PrintPage.ValueOfTransIdForTotals Then
                                        ' the following loop is added 4:34pm, 10/15/2009
                                        For r = 0 To lstSSN.Items.Count - 1
                                            txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(r).ToString, 9))
                                            txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(r).ToString, 3))
                                            _vm1099S.Combined1099S(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                        Next

                                        _vm1099S.PrintTotal(txtCompID.Text, txtTrans.Text)
                                    End If
                                End If

                                If optPreprinted.Checked = True Then
                                    Dim rpt99S_C As CrystalDecisions.CrystalReports.Engine.ReportDocument

                                    rpt99S_C = New rpt99s_c_pre
                                    _vm1099S.Print1099sPreprinted(rpt99S_C, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Not bBoth)
                                ElseIf optLaser.Checked = True Then
                                    Dim rpt99S_C_Laser As CrystalDecisions.CrystalReports.Engine.ReportDocument

                                    rpt99S_C_Laser = New rpt99s_c_laser
                                    _vm1099S.Print1099SLaserGenerated(rpt99S_C_Laser)
                                End If
                            End If
                        End If
                    End If

                    ' Added on 09/02/2009 to fix bug #9086
                    ' Fixed some other spots in the code too like opt99S and opt98 etc.

                    For m = 0 To lstSSN.Items.Count - 1
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(m).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(m).ToString, 3))
                        ' 1099-S entries are marked printed in one pass after every copy has been
                        ' sent.
                        _vm1099S.SetPrinted1099S(txtRecipId.Text, txtTrans.Text)
                    Next

                End If

                ' The last options go to the shared routines: 1098 and 5498 to two-per-sheet, and
                ' 1098-E, 1098-T, 3921, 3922, 5498-ESA and 5498-MSA to three-per-sheet.
                If opt98.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm2Up()
                End If

                If opt98E.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm3Up()
                End If

                If opt98T.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm3Up()
                End If

                If opt3921.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm3Up()
                End If

                If opt3922.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm3Up()
                End If

                If opt5498.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm2Up()
                End If

                If opt5498ESA.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm3Up()
                End If

                If opt5498MSA.Checked = True And opt1096.CheckState = CheckState.Unchecked Then
                    PrintForm3Up()
                End If

                ' 1096 takes over whenever its box is checked, and every per-recipient form above
                ' was skipped because each of them requires the box to be unchecked.
                If opt1096.CheckState = CheckState.Checked Then
                    Dim intCorrected As Integer = 0
                    If chkCorrected.CheckState = CheckState.Checked Then
                        ' intCorrected is passed as 1 to every 1096 prepare call when the
                        ' corrected box is checked, and 0 otherwise.
                        intCorrected = 1
                        MsgBox("You are about to print 1096 tax form correction.", MsgBoxStyle.Information, "Print Tax Form")
                    ElseIf chkCorrected.CheckState = CheckState.Checked And lstSSN.Items.Count = 0 Then
                        MsgBox("Please select payee(s) to print their 1096 correction.", MsgBoxStyle.Information, "Print Tax Form")
                    End If
                    ' Without a second-list selection, lstSSN is cleared and the 1096 is prepared
                    ' for the whole filer. A filing method of 2 means by filer; any other value is
                    ' passed on to Prepare1096ByMethod.
                    If (_bList2 = False) OrElse (_bList2 = True AndAlso lstSSN.Items.Count < 1) Then
                        lstSSN.Items.Clear()
                        If GetFillingMethod() = 2 Then
                            _vm1096.Prepare1096ByFiler(txtCompID.Text, _taxFormTable, intCorrected)
                        Else
                            ' GetFillingMethod is called again for the argument, so the value used
                            ' is read a second time and not carried over from the test above.
                            _vm1096.Prepare1096ByMethod(txtCompID.Text, _taxFormTable, GetFillingMethod, intCorrected)
                        End If
                    End If


                    If _bList2 = True And lstSSN.Items.Count > 0 Then
                        sStr = "Would you like to print 1096 form for " & lstSSN.Items.Count & " payee(s) only?" & vbCrLf
                        sStr = sStr & "Click YES to print 1096 form for those payees." & vbCrLf
                        sStr = sStr & "Click NO to print 1096 form for the payer." & vbCrLf
                        sStr = sStr & "Click CANCEL to terminate this process."

                        ' Only Yes, No and Cancel are acted on; any other result prints what was
                        ' last prepared.
                        j = MsgBox(sStr, MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel, "Print Tax Form")

                        If j = MsgBoxResult.Yes Then
                            ' The order mirrors the W-3 case. All tax forms in _taxFormTable are
                            ' set unfinished, the listed ones are made finished again, the 1096 is
                            ' prepared from that set, and then all are set finished.
                            _vm1096.RevertTaxFormToUnFinished(_taxFormTable)
                            ' Selected recepientId
                            For iFiledNumW2 = 0 To lstSSN.Items.Count - 1
                                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(iFiledNumW2).ToString, 9))
                                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(iFiledNumW2).ToString, 3))
                                _vm1096.ConvertListOfFinishedTaxForm(_taxFormTable, txtRecipId.Text, txtTrans.Text)
                            Next

                            If GetFillingMethod() = 2 Then
                                _vm1096.Prepare1096ByFiler(txtCompID.Text, _taxFormTable, intCorrected)
                            Else
                                _vm1096.Prepare1096ByMethod(txtCompID.Text, _taxFormTable, GetFillingMethod, intCorrected)
                            End If

                            _vm1096.ConvertAllToFinished(_taxFormTable)
                        ElseIf j = MsgBoxResult.No Then
                            ' For the whole-payer choice, the entries are dropped and the 1096 is
                            ' prepared for the entire filer.
                            lstSSN.Items.Clear()
                            If GetFillingMethod() = 2 Then
                                _vm1096.Prepare1096ByFiler(txtCompID.Text, _taxFormTable, intCorrected)
                            Else
                                _vm1096.Prepare1096ByMethod(txtCompID.Text, _taxFormTable, GetFillingMethod, intCorrected)
                            End If
                        ElseIf j = MsgBoxResult.Cancel Then
                            ' Cancel leaves before printing and skips the window reset at the end.
                            lstSSN.Items.Clear()
                            Exit Sub
                        End If

                    End If

                    ' The report class follows the filing method: rpt1096pre for method 2, and
                    ' rpt1096preByMethod for any other value.
                    If GetFillingMethod() = 2 Then
                        reportPage = New rpt1096pre()
                    Else
                        reportPage = New rpt1096preByMethod()
                    End If

                    _vm1096.Print1096Preprinted(reportPage, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text)


                    ' A 1096 run leaves the form on copy A, pre-printed, like W-3 and W-3C.
                    chkA.CheckState = CheckState.Checked
                    optPreprinted.Checked = True
                End If
                ' This reset runs only when the click reaches the end without an early exit or an
                ' exception. It hides the second-form box and restores the Select All caption.
                chkSecondForm.CheckState = CheckState.Unchecked
                chkSecondForm.Visible = False
                cmdSelectAll.Text = PrintPage.SelectAllRecipients

                ' The list boxes and the 1094 buttons are reset before the working text boxes and
                ' the two work lists are cleared.
                Call ResetListboxes()
                Call ResetButton1094()
                Call ResetListboxes()
                txtRecipId.Text = ""
                txtTrans.Text = ""
                ' Emptying lstSSN and lstTemp makes the next click start from the list selections
                ' alone.
                lstSSN.Items.Clear()
                lstTemp.Items.Clear()
            End If
        Catch ex As Exception
            ' An exception whose message mentions the RPC server is reported as a printer problem.
            ' Any other exception shows its own message, and the Finally block then restores the
            ' default printer.
            If ex.Message.Contains("RPC server") Then
                MsgBox("There is error in the selected printer.  Please check your printer and try to print again.", MsgBoxStyle.Information, "Printer")
            Else
                MsgBox(ex.Message)
            End If

        Finally
            ' The earlier default printer is put back on every way out, early exits and errors included.
            If objNetwork IsNot Nothing Then objNetwork.SetDefaultPrinter(strDefaultPrinterName)
        End Try
    End Sub

#End Region

End Class
