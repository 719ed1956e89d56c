Option Strict Off
Option Explicit On

Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

Partial Friend Class TaxPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the preview for the checked form type. Each form has its own If block rather than an
    ''' ElseIf chain, so every block whose condition holds runs in turn and opens its own viewer.
    ''' The 1099, 1098, W-2G, 3921, 3922 and 5498 blocks also require opt1096 to be unticked,
    ''' because a ticked opt1096 is handled by the last block instead. The W-2, W-2C, W-3C, W-3 and
    ''' 1094/1095 blocks do not test opt1096. Most blocks follow the same order: prepare every
    ''' listed recipient, apply the masking, second-form and totals options, choose the print type
    ''' and copy names, load _viewer, then open a new CrystalViewer with the margins.
    ''' </summary>
    Private Sub cmdPreview_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPreview.Click
        ' Response holds the button code from the most recent MsgBox and is compared against
        ' MsgBoxResult members. It is shared by the W-3, 1094-B, 1094-C and 1096 prompts. The W-3C
        ' reminder also writes to it but never reads it back.
        Dim Response As Integer
        ' Counter indexes the preparation loops and Counter2 the totals loops. Each loop stops
        ' when its index equals lstSSN.Items.Count, so three listed items are visited as 0, 1 and
        ' 2. With an empty list the loop body never runs, and the block still goes on to load and
        ' open its preview.
        Dim Counter2, Counter As Integer
        Dim Preprint As String = String.Empty  'this is the Retrieve name for the preprint or lasergenerated radio buttons.
        ' ReportCopy has no starting value and is shared by every block that runs in this click.
        ' If a block's copy tests assign nothing, it passes Nothing on, or whatever an earlier
        ' block assigned. Examples are laser output with only copy A ticked, or a 1099 block whose
        ' layout option is not the one it tests.
        Dim ReportCopy As String
        ' Only the 1095-B and 1095-C blocks assign and read this value. They are the only blocks
        ' that hand a print layout to the viewers.
        Dim PrintLayout As String
        ' Starts empty so the 1094-C page is passed on empty when no page option is checked.
        Dim PageNumber As String = String.Empty
        ' Holds the text "True" or "False" rather than a Boolean. Like PrintLayout, only the 1095
        ' blocks set and read it.
        Dim ContinuationForm As String
        ' Used here only for the totals transaction id and the viewer title prefixes.
        Dim oPrepareVm As New PrintTaxForms
        ' Stays False unless the W-3 block picks a state. Only the W-3 and W-3C viewers receive
        ' it.
        Dim bIsStateFiling As Boolean

        ' Starts at 0 for the first loop that runs. The W-2C block reuses this value without
        ' resetting it.
        Counter = 0

        ' W-2 is the only block that picks a copy under each of the four layout options. The other
        ' 2-up and 3-up forms pick a copy under just one layout, and W-2C ignores the layout when
        ' choosing its copy.
        If optW2.Checked Then
            ' Counter is already 0 at this point because no earlier block exists. The reset still
            ' keeps this loop starting at the first item if code placed above it ever advanced
            ' Counter.
            Counter = 0
            ' Each list item is split by position: the recipient id comes from the left nine
            ' characters and the transaction id from the right three, both trimmed. For an item
            ' reading "AB1234567  payee  042" this gives "AB1234567" and "042". A shorter id
            ' padded with spaces, such as "12345    ", trims to "12345".
            Do While Counter <> lstSSN.Items.Count
                ' The parts go through the text boxes rather than locals. After the loop the boxes
                ' show the last listed recipient, and later steps read them back from there.
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                ' The trimmed value is written to txtTrans before the prepare call reads it back.
                ' On the last pass it becomes the value that the totals test below compares.
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                ' txtCompID supplies the same company id on every pass. Only the recipient and
                ' transaction ids change from item to item.
                _vmw2.PrepareW2(txtCompID.Text,
                                txtRecipId.Text,
                                txtTrans.Text)
                ' This increment is the only change to Counter inside the loop, so the loop runs
                ' exactly once per listed item.
                Counter = Counter + 1
            Loop
            ' Runs once after every listed recipient is prepared, not once per recipient. For W-2
            ' the mask does not depend on which copy is ticked, unlike most forms below.
            If optYes.Checked Then
                ' It is passed no recipient or company and runs once, after the loop. Every
                ' recipient is therefore prepared before masking is requested.
                _vmw2.PrintLast4Ssn()
            End If

            ' Takes only the company id and runs after all recipients are prepared.
            If chkSecondForm.Checked Then
                ' For W-2 the steps run in this order: prepare all, mask, second form, totals. The
                ' second-form step sits between masking and totals in every block that has it.
                _vmw2.PrintOnSecondForm(txtCompID.Text)
            End If

            ' For W-2 totals depend only on chkTotal and the transaction id test. No copy box is
            ' consulted, unlike the 1099, 1098, 3921, 3922, 5498 and W-2G blocks, which also
            ' require copy C or D.
            If chkTotal.Checked Then
                ' txtTrans still holds the transaction id of the last listed item, left there by
                ' the loop above. Totals are therefore built only when that last item's id equals
                ' ValueOfTransIdForTotals. With an empty list the text box keeps whatever it held
                ' before the click.
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    ' Counter2 restarts at 0 so the second pass visits the same items in the same
                    ' order as the first.
                    Counter2 = 0
                    ' The list is walked a second time so each recipient is combined only after
                    ' every recipient has been prepared. The text boxes serve as scratch fields
                    ' again and end on the last item.
                    Do While Counter2 <> lstSSN.Items.Count
                        ' The parsing matches the first loop, so each CombinedW2 call receives the
                        ' same ids that PrepareW2 received for that item.
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        ' By the time any recipient is combined, every listed recipient has
                        ' already been prepared in the first loop.
                        _vmw2.CombinedW2(txtCompID.Text,
                                         txtRecipId.Text,
                                         txtTrans.Text)
                        ' With one listed item, this loop runs once and ends with the same ids the
                        ' first loop left in the text boxes.
                        Counter2 = Counter2 + 1
                    Loop

                    ' After the second loop txtTrans again holds the last item's transaction id,
                    ' the same value tested above, so that is the id PrintTotal receives.
                    _vmw2.PrintTotal(txtCompID.Text,
                                     txtTrans.Text)
                End If
            End If

            ' Copy choice: each later test overwrites ReportCopy, so when several boxes are ticked
            ' the last one in code order wins, in the order A, B, C, D, 1, 2. For example, B and D
            ' ticked gives "D".
            If opt2Up.Checked = True Then
                ' Preprinted 2-up is the only W-2 branch that can select copy A. The laser branch
                ' below never tests chkA.
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    ' CheckState 1 means Checked. A box in the Indeterminate state (2) counts as
                    ' unticked in every copy test in this handler.
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                    If chkD.CheckState = 1 Then
                        ReportCopy = "D"
                    End If
                    If chk1.CheckState = 1 Then
                        ReportCopy = "1"
                    End If
                    If chk2.CheckState = 1 Then
                        ReportCopy = "2"
                    End If
                ElseIf optLaser.Checked Then
                    ' Laser 2-up skips copy A, so with only A ticked ReportCopy is not assigned by
                    ' this branch. B, C, D, 1 and 2 keep the same precedence as in the preprinted
                    ' branch.
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                    If chkD.CheckState = 1 Then
                        ReportCopy = "D"
                    End If
                    If chk1.CheckState = 1 Then
                        ReportCopy = "1"
                    End If
                    If chk2.CheckState = 1 Then
                        ReportCopy = "2"
                    End If
                End If
            End If

            ' Each layout option is tested on its own. If opt2Up and opt3Up were both checked, the
            ' 3-up assignments would run later and overwrite the 2-up choice wherever they assign.
            If opt3Up.Checked = True Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"

                    ' In the 3-up layout, copies B, C and 2 share one layout report name. D and 1
                    ' are tested after it and still override it, so C and 1 ticked gives "1".
                    If chkB.CheckState = 1 Or chkC.CheckState = 1 Or chk2.CheckState = 1 Then
                        ' The layout name takes the place of a copy letter. It reaches both
                        ' viewers through StrCopy and Copy and also ends up at the end of the
                        ' window title.
                        ReportCopy = "3UP - Horizontal"
                    End If
                    ' Because D is tested after the grouped rule, B and D ticked gives "D".
                    If chkD.CheckState = 1 Then
                        ReportCopy = "D"
                    End If
                    If chk1.CheckState = 1 Then
                        ReportCopy = "1"
                    End If
                ElseIf optLaser.Checked Then
                    ' Neither 3-up branch tests chkA, so in 3-up, copy A alone leaves ReportCopy
                    ' unassigned, whatever the print type.
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Or chkC.CheckState = 1 Or chk2.CheckState = 1 Then
                        ReportCopy = "3UP - Horizontal"
                    End If
                    If chkD.CheckState = 1 Then
                        ReportCopy = "D"
                    End If
                    If chk1.CheckState = 1 Then
                        ReportCopy = "1"
                    End If
                End If
            End If

            ' Same rules as 3-up, using the 4-up horizontal layout name.
            If opt4Horiz.Checked = True Then
                ' Copy A is not tested here either. With A and C ticked, for example, the C tick
                ' selects "4UP - Horizontal" and the A tick is ignored.
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"

                    If chkB.CheckState = 1 Or chkC.CheckState = 1 Or chk2.CheckState = 1 Then
                        ReportCopy = "4UP - Horizontal"
                    End If
                    If chkD.CheckState = 1 Then
                        ReportCopy = "D"
                    End If
                    If chk1.CheckState = 1 Then
                        ReportCopy = "1"
                    End If
                ElseIf optLaser.Checked Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Or chkC.CheckState = 1 Or chk2.CheckState = 1 Then
                        ReportCopy = "4UP - Horizontal"
                    End If
                    If chkD.CheckState = 1 Then
                        ReportCopy = "D"
                    End If
                    If chk1.CheckState = 1 Then
                        ReportCopy = "1"
                    End If
                End If
            End If

            ' Same rules as 3-up, using the 4-up vertical layout name.
            If opt4Vert.Checked = True Then
                ' With only chk2 ticked, the grouped test selects the vertical layout name,
                ' because 2 belongs to the group in the same way as B and C.
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"

                    If chkB.CheckState = 1 Or chkC.CheckState = 1 Or chk2.CheckState = 1 Then
                        ReportCopy = "4UP - Vertial"
                    End If
                    If chkD.CheckState = 1 Then
                        ReportCopy = "D"
                    End If
                    If chk1.CheckState = 1 Then
                        ReportCopy = "1"
                    End If
                ElseIf optLaser.Checked Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Or chkC.CheckState = 1 Or chk2.CheckState = 1 Then
                        ReportCopy = "4UP - Vertial"
                    End If
                    If chkD.CheckState = 1 Then
                        ReportCopy = "D"
                    End If
                    If chk1.CheckState = 1 Then
                        ReportCopy = "1"
                    End If
                End If
            End If

            ' _viewer receives the form key and copy and is loaded before the separate preview
            ' window is created. Both receive the same ReportCopy.
            With _viewer
                ' "w2" is the key passed to _viewer. The same key goes to the new window below
                ' through its Form property.
                .StrTaxForm = "w2"
                .StrCopy = ReportCopy
                ' LoadReport runs only after both properties are set. Any later block that runs in
                ' the same click reuses this _viewer and loads it again with its own key.
                .LoadReport()
            End With

            ' A new viewer window is created on every click. Show is non-modal, so the handler
            ' returns right away and earlier previews stay open.
            Dim targetform As New CrystalViewer
            targetform.Form = "w2"
            ' Report carries the print type rather than a report name. If neither optPreprinted
            ' nor optLaser is checked, it keeps whatever value Preprint held before this block.
            targetform.Report = Preprint
            targetform.Copy = ReportCopy

            ' Only the 2-up layout is passed as "2up". The 3-up and both 4-up layouts go as
            ' "Other", with the layout itself carried in ReportCopy.
            If opt2Up.Checked Then
                ' For example, with opt3Up checked, Format is "Other" and ReportCopy carries "3UP
                ' - Horizontal" or a copy letter.
                targetform.Format = "2up"
            Else
                targetform.Format = "Other"
            End If
            ' CInt raises an exception when a margin box is blank or not numeric. That happens
            ' after the recipients have already been prepared, so no preview opens. Values halfway
            ' between integers round to the even one; "150.5" becomes 150.
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            ' The top, bottom and left margins are each read from their own text box at the moment
            ' of the click. Editing a box later does not change a preview that is already open.
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            ' The right margin is fixed at 250 and ignores the margin inputs on the form.
            targetform.RightMargin = 250
            ' The window title is the shared tax-copy title followed by the copy name, for example
            ' the title plus "B".
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            ' Show is the last step, so all properties, including the title, are set before the
            ' window first appears.
            targetform.Show()

        End If

        ' The W-2C block has no masking, second-form or totals step. It prepares each listed
        ' recipient, fixes the print type and picks a copy.
        If optW2C.Checked Then
            ' Counter is not reset here. This loop depends on it still being 0 from the start of
            ' the handler. If the W-2 block had also run, Counter would already equal the item
            ' count and no W-2C recipient would be prepared.
            Do While Counter <> lstSSN.Items.Count
                ' The same nine-character and three-character split used for W-2 applies here.
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                ' PrepareW2C receives the same three arguments as PrepareW2: the company id plus
                ' each item's recipient and transaction ids.
                _vmw2C.PrepareW2C(txtCompID.Text,
                                  txtRecipId.Text,
                                  txtTrans.Text)
                Counter = Counter + 1
            Loop

            ' W-2C is always treated as preprinted; the layout options only decide Format below.
            ' Copy precedence is the same as for W-2, so the last ticked box in the order A, B, C,
            ' D, 1, 2 wins.
            Preprint = "Preprinted"

            ' Because W-2C is always treated as preprinted, copy A can be selected here under any
            ' layout.
            If chkA.CheckState = 1 Then
                ReportCopy = "A"
            End If
            If chkB.CheckState = 1 Then
                ReportCopy = "B"
            End If
            If chkC.CheckState = 1 Then
                ReportCopy = "C"
            End If
            If chkD.CheckState = 1 Then
                ReportCopy = "D"
            End If
            If chk1.CheckState = 1 Then
                ReportCopy = "1"
            End If
            If chk2.CheckState = 1 Then
                ReportCopy = "2"
            End If

            ' "w2c" is passed to both _viewer and the new window, just as the W-2 block passes
            ' "w2".
            With _viewer
                .StrTaxForm = "w2c"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "w2c"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' This is the only place the layout options affect W-2C. 2-up gives "2up"; 3-up or
            ' either 4-up gives "Other".
            If opt2Up.Checked Then
                targetform.Format = "2up"
            Else
                targetform.Format = "Other"
            End If
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()
        End If

        ' The W-3C block never reads lstSSN. What it prepares depends only on the company id, the
        ' year box and the selected state.
        If optW3C.Checked Then
            'There is no grid to add data to. We only need the qualification data that is on the setup screen
            Preprint = "Preprinted"
            ' The copy is fixed at "A" before any test, so the copy boxes have no effect on a W-3C
            ' preview.
            ReportCopy = "A"
            ' Nothing is prepared or shown when no year is chosen; the block ends with no message.
            If cboYear.Text <> "" Then
                'remind them they are doing something
                If Me.cboState3C.Text.ToString <> "X" Then
                    ' Style 0 shows an OK button only, so the reply is not checked. Any selection
                    ' other than "X" triggers the reminder.
                    Response = MsgBox("you are viewing/printing " & Me.cboState3C.Text.ToString & " state of W-3C.", 0, "W-3C")
                End If
                ' All four state values start empty, so the filer path, and a state with no
                ' matching row, pass four empty strings to the prepare call.
                Dim StateCodeCorrect As String = ""
                Dim StateIdCorrect As String = ""
                Dim StateCodeReported As String = ""
                Dim StateIdReported As String = ""
                ' A one-character selection such as "X" is treated as the filer and skips the row
                ' scan entirely.
                If Len(cboState3C.Text) > 1 Then 'not the filer
                    ' Every row is scanned without stopping, so if more than one row has the
                    ' selected Id, the last one supplies the values. With no match, or for the
                    ' filer, the four values stay empty strings and are passed on as such.
                    For Each SingleState As DataRow In PrintTaxW3C.DtTaxStates.Rows
                        ' The row's Id is compared with SelectedValue rather than with the
                        ' displayed text. Two entries that display alike still match only their
                        ' own row.
                        If SingleState.Item("Id") = cboState3C.SelectedValue Then
                            ' ToString turns a DBNull cell into an empty string, so a row with a
                            ' missing state code or id passes an empty string rather than raising
                            ' an error.
                            StateCodeCorrect = SingleState.Item("StateCodeCorrect").ToString
                            StateIdCorrect = SingleState.Item("StateIdCorrect").ToString
                            StateCodeReported = SingleState.Item("StateCodeReported").ToString
                            StateIdReported = SingleState.Item("StateIdReported").ToString
                        End If
                    Next

                End If
                ' The same call is used for the filer and for a state; the filer case differs only
                ' in passing empty state values.
                _vmw3C.PrepareW3CByFilerByState(txtCompID.Text,
                                            StateCodeCorrect,
                                            StateIdCorrect,
                                            StateCodeReported,
                                            StateIdReported,
                                            cboYear.Text)


                ' The viewer is loaded only after PrepareW3CByFilerByState has run with the chosen
                ' year.
                With _viewer
                    .StrTaxForm = "w3c"
                    .StrCopy = ReportCopy
                    .LoadReport()
                End With

                ' W-3C always sends "Other" as its format, whichever layout option is checked.
                Dim targetform As New CrystalViewer
                targetform.Form = "w3c"
                targetform.Report = Preprint
                targetform.Copy = ReportCopy
                targetform.Format = "Other"
                ' bIsStateFiling is assigned only in the W-3 block, so here it still has its
                ' default False.
                targetform.StateFiling = bIsStateFiling
                targetform.TopMargin = CInt(txtTwipUpDown1.Text)
                targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
                targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
                targetform.RightMargin = 250
                targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
                ' As in the other blocks, the window title is the tax-copy title followed by
                ' ReportCopy, which here is always "A".
                targetform.Show()

                ' Sets copy A and preprinted as the ticked options after the preview opens. This
                ' runs only when a year was chosen.
                chkA.CheckState = 1
                ' These two assignments come after Show, so they change the dialog's options, not
                ' the preview that has just opened.
                optPreprinted.Checked = True
            End If

        End If

        'W3
        If optW3.Checked Then

            ' Like W-3C, the W-3 is always preprinted copy A, so the copy boxes and layout options
            ' are not read for the report.
            Preprint = "Preprinted"
            ReportCopy = "A"
            ' Outside list mode, or in list mode with nobody listed, the W-3 is prepared for the
            ' whole payer straight away. A one-character state entry means the filer; anything
            ' longer is a state, sent with its id.
            If _bList2 = False OrElse (_bList2 = True AndAlso Me.lstSSN.Items.Count < 1) Then
                ' Length counts characters, so an empty state box (length 0) falls to the state
                ' path with empty state and id. "X" or any other single character takes the filer
                ' path.
                If cboState.Text.Length = 1 Then  'filer
                    bIsStateFiling = False
                    ' The filer path sends only the company id, with no state or state id.
                    _vmw3.PrepareW3ByFiler(txtCompID.Text)
                Else
                    bIsStateFiling = True
                    ' The state text itself is passed, together with the id typed in txtStateId.
                    _vmw3.PrepareW3ByFilerByState(txtCompID.Text,
                                                  cboState.Text,
                                                  txtStateId.Text)

                End If
            End If

            ' In list mode with recipients listed, the preparation above was skipped, and the user
            ' chooses between the listed recipients and the whole payer.
            If _bList2 And Me.lstSSN.Items.Count > 0 Then
                ' The prompt shows the count at the moment of the click. For example, three listed
                ' recipients give "for 3 recipient(s) only?".
                Response = MsgBox("Would you like to preview W-3 form for " & Me.lstSSN.Items.Count & " recipient(s) only?" & vbCrLf &
                                  "Click YES to preview W-3 form for those recipients." & vbCrLf &
                                  "Click NO to preview W-3 form for the payer." & vbCrLf &
                                  "Click CANCEL to terminate this process.",
                                       MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question,
                                       "Print Tax Form")

                ' The prepare call runs in the window between RevertW2ToUnFinished and
                ' ConvertAllW2ToFinished, while only the listed W-2s have been converted to
                ' finished. Moving it outside that window changes which W-2 status it sees. The
                ' final call leaves every W-2 finished again.
                If Response = MsgBoxResult.Yes Then
                    ' Every W-2 is reverted to unfinished first. After the loop, the finished set
                    ' is then exactly the listed W-2s.
                    _vmw3.RevertW2ToUnFinished()
                    ' Counter is reset here because the W-2 or W-2C block may already have
                    ' advanced it earlier in the same click.
                    Counter = 0
                    Do While Counter <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                        ' Only the recipient and transaction ids are passed to
                        ' ConvertListOfFinishedW2; the company id is not.
                        _vmw3.ConvertListOfFinishedW2(txtRecipId.Text,
                                                      txtTrans.Text)
                        Counter = Counter + 1
                    Loop

                    ' The filer-or-state choice repeats the rule used outside list mode, so the
                    ' Yes path and the No path pick the same preparation call.
                    If cboState.Text.Length = 1 Then  'filer
                        bIsStateFiling = False
                        _vmw3.PrepareW3ByFiler(txtCompID.Text)
                    Else
                        bIsStateFiling = True
                        _vmw3.PrepareW3ByFilerByState(txtCompID.Text,
                                                      cboState.Text,
                                                      txtStateId.Text)
                    End If
                    ' ConvertAllW2ToFinished is called only on the Yes path. The No and Cancel
                    ' paths never revert any W-2, so they have nothing to restore.
                    _vmw3.ConvertAllW2ToFinished()
                ElseIf Response = MsgBoxResult.No Then
                    ' No clears the list so the preview covers the payer, then prepares exactly as
                    ' in the non-list case.
                    lstSSN.Items.Clear()
                    If cboState.Text.Length = 1 Then  'filer
                        bIsStateFiling = False
                        _vmw3.PrepareW3ByFiler(txtCompID.Text)
                    Else
                        bIsStateFiling = True
                        _vmw3.PrepareW3ByFilerByState(txtCompID.Text,
                                                      cboState.Text,
                                                      txtStateId.Text)
                    End If

                ElseIf Response = MsgBoxResult.Cancel Then
                    ' Cancel, which is also the result of closing the dialog, clears the list and
                    ' leaves without opening a preview.
                    lstSSN.Items.Clear()
                    ' Exit Sub skips every later block too. When several form options are checked,
                    ' Cancel here also prevents the 1094, 1095, 1099 and 1096 previews in this
                    ' click.
                    Exit Sub
                End If

            End If

            ' "w3" goes to both _viewer and the new window. StateFiling below tells the new window
            ' which preparation path was used.
            With _viewer
                .StrTaxForm = "w3"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "w3"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            targetform.Format = "Other"
            ' StateFiling is True only when the W-3 preparation took the state path, in or out of
            ' list mode.
            targetform.StateFiling = bIsStateFiling
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()

            ' Sets copy A and preprinted after the W-3 preview opens, as the W-3C block does.
            chkA.CheckState = 1
            ' This runs only after a preview has opened. The Cancel path has already left the
            ' handler.
            optPreprinted.Checked = True
        End If

        ' 1094-B has no preparation loop. Its prepare call receives only the company id and the
        ' number of listed policy holders.
        If opt1094B.Checked Then
            ' 1094-B needs preprinted output with copy A ticked. Any other combination stops here
            ' with a message before anything is prepared.
            If optPreprinted.Checked = False Or chkA.CheckState = 0 Then
                ' This message is followed by Exit Sub, which also skips every later block in this
                ' click.
                MsgBox("Please select Printing and Copy options to view 1094-B.", vbInformation, "Print Tax Form")
                Exit Sub
            End If

            ' An empty list also stops here, so the branches below always have at least one policy
            ' holder.
            If lstSSN.Items.Count = 0 Then
                ' The list check comes after the option check, so a wrong option choice is
                ' reported first even when the list is empty.
                MsgBox("Please select policy holder(s) to view their 1094-B.", vbInformation, "Print Tax Form")
                Exit Sub
            Else

                ' The print type is fixed because the guard above only lets preprinted output
                ' through.
                Preprint = "Preprinted"
                ' The copy name sent to the report is "IRS Copy" whichever copy box is ticked;
                ' chkA only serves as the required tick above.
                ReportCopy = "IRS Copy"

                ' CheckState 0 is Unchecked. An Indeterminate chkCorrected (2) goes to the Else
                ' branch, where neither inner test matches. The preview then opens with nothing
                ' prepared by this block.
                If chkCorrected.CheckState = 0 Then
                    ' This test always passes here, because an empty list has already left the
                    ' handler above.
                    If lstSSN.Items.Count > 0 Then
                        ' A Yes/No box has no Cancel, so only Yes or No can come back; closing the
                        ' dialog is not offered by this style.
                        Response = MsgBox("Would you like to preview 1094-B form for " & Me.lstSSN.Items.Count & " policy holder(s) only?" & vbCrLf &
                                          "Click YES to preview 1094-B form for those policy holders." & vbCrLf &
                                          "Click NO to terminate this process.", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Print Tax Form")
                        ' Only on Yes does Prepare1094B run before the viewers load.
                        If Response = MsgBoxResult.Yes Then
                            ' Only the number of listed holders is passed, not their ids.
                            _vm1094B.Prepare1094B(txtCompID.Text, lstSSN.Items.Count)
                        ElseIf Response = MsgBoxResult.No Then
                            ' No clears the list and exits without a preview.
                            lstSSN.Items.Clear()
                            Exit Sub
                        End If
                    End If
                Else
                    ' With the correction ticked and at least one holder listed, the notice is
                    ' shown and preparation follows without a question.
                    If chkCorrected.CheckState = 1 And lstSSN.Items.Count > 0 Then
                        ' A corrected 1094-B skips the Yes/No question and goes straight to
                        ' preparation after the notice.
                        MsgBox("You are about to preview 1094-B tax form correction.", vbInformation, "Print Tax Form")
                        ' The guard at the top of this block already required optPreprinted, so
                        ' this test always passes here.
                        If optPreprinted.Checked = True Then
                            _vm1094B.Prepare1094B(txtCompID.Text, lstSSN.Items.Count)
                        End If
                    ElseIf chkCorrected.CheckState = 1 And lstSSN.Items.Count = 0 Then
                        MsgBox("Please select policy holder(s) to preview their 1094-B correction.", vbInformation, "Print Tax Form")
                    End If

                End If
            End If
            ' Reached after Yes or after the correction path; the No path and both guards have
            ' already exited.
            With _viewer
                ' "1094b" goes to both viewers with the fixed copy "IRS Copy". No page is set for
                ' this form.
                .StrTaxForm = "1094b"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            ' Format is always "Other" for 1094-B, whichever layout option is checked.
            targetform.Form = "1094b"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            targetform.Format = "Other"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.RightMargin = 250
            ' 1094 and 1095 forms use their own title prefix instead of the tax-copy one.
            targetform.Text = oPrepareVm.ACAViewerTitle & ReportCopy
            ' The title is the ACA title followed by "IRS Copy".
            targetform.Show()
        End If

        '1094-C
        If opt1094C.Checked Then
            ' 1094-C has the same guards as 1094-B: preprinted with copy A ticked, and at least
            ' one employee listed.
            If optPreprinted.Checked = False Or chkA.CheckState = 0 Then
                ' As with 1094-B, this message is followed by an Exit Sub that ends the whole
                ' click.
                MsgBox("Please select Printing and Copy options to view 1094-C.", vbInformation, "Print Tax Form")
                Exit Sub
            End If

            ' An empty list stops here, so the Yes/No question below always refers to at least one
            ' employee.
            If lstSSN.Items.Count = 0 Then
                MsgBox("Please select employee(s) to view their 1094-C.", vbInformation, "Print Tax Form")
                Exit Sub

            Else

                ' The print type and copy are fixed; only the page option varies what the 1094-C
                ' viewers receive.
                Preprint = "Preprinted"
                ' The copy is "A" here, unlike 1094-B, which passes "IRS Copy".
                ReportCopy = "A"

                ' The page options are tested in order, so if more than one is checked the last
                ' wins.
                If optPage1.Checked Then
                    ' For example, with only optPage2 checked, PageNumber is "Page 2", and both
                    ' viewers and the window title receive that text.
                    PageNumber = "Page 1"
                End If
                If optPage2.Checked Then
                    PageNumber = "Page 2"
                End If
                If optPage3.Checked Then
                    PageNumber = "Page 3"
                End If

                ' As in 1094-B, an Indeterminate chkCorrected skips both inner branches, so no
                ' preparation runs but the preview still opens.
                If chkCorrected.CheckState = 0 Then
                    If lstSSN.Items.Count > 0 Then
                        Response = MsgBox("Would you like to preview 1094-C form for " & Me.lstSSN.Items.Count & " employee(s) only?" & vbCrLf &
                                          "Click YES to preview 1094-C form for those employees." & vbCrLf &
                                          "Click NO to terminate this process.", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Print Tax Form")

                        ' Prepare1094C runs only on Yes. The No answer is handled below by
                        ' clearing the list and leaving.
                        If Response = MsgBoxResult.Yes Then
                            ' As with 1094-B, only the count of listed employees is passed.
                            _vm1094C.Prepare1094C(txtCompID.Text, lstSSN.Items.Count)
                        ElseIf Response = MsgBoxResult.No Then
                            ' Clearing the list before leaving means the next click starts with no
                            ' employees listed.
                            lstSSN.Items.Clear()
                            Exit Sub
                        End If
                    End If

                Else
                    ' The second test in this ElseIf chain can no longer match here, because an
                    ' empty list has already left the handler.
                    If chkCorrected.CheckState = 1 And lstSSN.Items.Count > 0 Then
                        MsgBox("You are about to preview 1094-C tax form correction.", vbInformation, "Print Tax Form")
                        ' A correction skips the Yes/No question but still passes only the count
                        ' of listed employees.
                        _vm1094C.Prepare1094C(txtCompID.Text, lstSSN.Items.Count)
                    ElseIf chkCorrected.CheckState = 1 And lstSSN.Items.Count = 0 Then
                        MsgBox("Please select employee(s) to preview their 1094-C correction.", vbInformation, "Print Tax Form")
                    End If

                End If

            End If

            ' "1094c" is sent together with the page; the print layout and continuation properties
            ' are not set for this form.
            With _viewer
                .StrTaxForm = "1094c"
                .StrCopy = ReportCopy
                ' 1094-C is the only form that passes a page to both viewers.
                .StrPage = PageNumber
                ' LoadReport runs after StrPage is set, so the page choice is in place when the
                ' report loads.
                .LoadReport()
            End With

            ' The new window receives the same page through its Page property.
            Dim targetform As New CrystalViewer
            targetform.Form = "1094c"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            targetform.Page = PageNumber
            targetform.Format = "Other"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.RightMargin = 250
            ' The title ends with the page name rather than the copy, because the copy is always
            ' "A" here.
            targetform.Text = oPrepareVm.ACAViewerTitle & PageNumber
            ' For example, with optPage3 checked, the title is the ACA title followed by "Page 3".
            targetform.Show()

        End If

        '1095-B
        If opt1095B.Checked Then
            ' The 1095-B block has no opt1096 test, so it runs even when opt1096 is ticked,
            ' alongside the 1096 block at the end.
            Counter = 0
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))

                ' Prepare1095B takes the usual three values: company id, recipient id and
                ' transaction id.
                _vm1095B.Prepare1095B(txtCompID.Text, txtRecipId.Text,
                                        txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' Masking for 1095-B depends only on optYes, not on which copy option is chosen.
            If optYes.Checked Then
                _vm1095B.PrintLast4Ssn()
            End If

            ' The orientation option is read first; for 1095-B the IRS-copy check further down can
            ' override it.
            If optPortrait.Checked Then
                ' Any state other than portrait, including neither option checked, yields
                ' "Landscape".
                PrintLayout = "Portrait"
            Else
                PrintLayout = "Landscape"
            End If

            ' The continuation flag reaches both viewers as the strings "True" or "False", not as
            ' a Boolean.
            If chkContinuation.CheckState = 1 Then
                ' An Indeterminate chkContinuation (2) gives "False", because only CheckState 1
                ' counts.
                ContinuationForm = "True"
            Else
                ContinuationForm = "False"
            End If

            ' optA, optB and optC are tested in that order, so if more than one were checked, the
            ' later one would set the copy.
            If optPreprinted.Checked Then
                Preprint = "Preprinted"
                ' The preprinted IRS copy is always landscape, overriding a portrait choice made
                ' above.
                If optA.Checked Then
                    ' This first optA test changes only the layout; the second optA test below
                    ' sets the copy name.
                    PrintLayout = "Landscape"
                End If

                If optA.Checked Then
                    ReportCopy = "IRS Copy"
                End If
                If optB.Checked Then
                    ReportCopy = "Employee Copy"
                End If
                If optC.Checked Then
                    ReportCopy = "Company Copy"
                End If
            ElseIf optLaser.Checked Then
                ' Laser output offers only the employee and company copies.
                Preprint = "LaserGenerated"
                ' With laser output and optA chosen, neither test assigns, so ReportCopy keeps its
                ' earlier value and PrintLayout keeps the orientation the user chose.
                If optB.Checked Then
                    ReportCopy = "Employee Copy"
                End If
                If optC.Checked Then
                    ReportCopy = "Company Copy"
                End If
            End If

            ' The 1095 blocks are the only ones that also pass a print layout and a continuation
            ' flag to _viewer.
            With _viewer
                .StrTaxForm = "1095b"
                .StrCopy = ReportCopy
                .StrPrintLayout = PrintLayout
                .StrContinuation = ContinuationForm
                .LoadReport()
            End With

            ' The new window receives the same layout and continuation text through its own
            ' properties.
            Dim targetform As New CrystalViewer
            targetform.Form = "1095b"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' 1095 forms send "Other" as the format and do not set a right margin here.
            targetform.Format = "Other"
            targetform.PrintLayout = PrintLayout
            targetform.Continuation = ContinuationForm
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            ' The title ends with the copy name, for example the ACA title followed by "Employee
            ' Copy".
            targetform.Text = oPrepareVm.ACAViewerTitle & ReportCopy
            targetform.Show()

        End If

        '1095-C
        If opt1095C.Checked Then
            ' 1095-C mirrors 1095-B: no opt1096 test, a three-value prepare per item, and masking
            ' on optYes alone.
            Counter = 0
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                _vm1095C.Prepare1095C(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' As for 1095-B, masking ignores which copy option is chosen.
            If optYes.Checked Then
                _vm1095C.PrintLast4Ssn()
            End If

            ' Unlike 1095-B, the chosen orientation also stands for the preprinted IRS copy.
            If optPortrait.Checked Then
                ' For example, portrait with preprinted optA gives "Portrait" for 1095-C, while
                ' 1095-B forces "Landscape" in the same case.
                PrintLayout = "Portrait"
            Else
                PrintLayout = "Landscape"

            End If

            ' The same "True"/"False" text rule as 1095-B applies to the continuation checkbox.
            If chkContinuation.CheckState = 1 Then
                ContinuationForm = "True"
            Else
                ContinuationForm = "False"

            End If


            ' The copy options are tested in the order A, B, C, the same as for 1095-B.
            If optPreprinted.Checked Then
                Preprint = "Preprinted"

                If optA.Checked Then
                    ReportCopy = "IRS Copy"
                End If
                If optB.Checked Then
                    ReportCopy = "Employee Copy"
                End If
                If optC.Checked Then
                    ReportCopy = "Company Copy"
                End If
            ElseIf optLaser.Checked Then
                ' Laser output again offers only the employee and company copies.
                Preprint = "LaserGenerated"
                If optB.Checked Then
                    ReportCopy = "Employee Copy"
                End If
                If optC.Checked Then
                    ReportCopy = "Company Copy"
                End If
            End If

            ' "1095c" is sent with its layout and continuation text, just as 1095-B sends its own.
            With _viewer
                .StrTaxForm = "1095c"
                .StrCopy = ReportCopy
                .StrPrintLayout = PrintLayout
                .StrContinuation = ContinuationForm
                .LoadReport()
            End With

            ' As with 1095-B, no right margin is set on this window.
            Dim targetform As New CrystalViewer
            targetform.Form = "1095c"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            targetform.Format = "Other"
            targetform.PrintLayout = PrintLayout
            targetform.Continuation = ContinuationForm
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.Text = oPrepareVm.ACAViewerTitle & ReportCopy
            targetform.Show()

        End If

        'W2G
        If optW2G.Checked And opt1096.CheckState = 0 Then

            ' W-2G runs only when opt1096 is unticked.
            Counter = 0
            ' The W-2G loop follows the same pattern as the other per-recipient loops: one prepare
            ' call per listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))

                ' PrepareW2g receives the company id plus each item's two ids.
                _vmW2G.PrepareW2g(txtCompID.Text,
                                 txtRecipId.Text,
                                 txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' W-2G builds totals only when copy D is ticked as well as chkTotal. This form has no
            ' masking step.
            If chkTotal.Checked And chkD.CheckState = 1 Then
                ' All three conditions must hold: chkTotal ticked, copy D ticked, and the last
                ' listed item's transaction id equal to ValueOfTransIdForTotals.
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        ' Each recipient is combined only after the first loop has prepared all of
                        ' them.
                        _vmW2G.CombinedW2g(txtCompID.Text,
                                         txtRecipId.Text,
                                         txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    ' PrintTotal receives the last item's transaction id, which is the same value
                    ' tested above.
                    _vmW2G.PrintTotal(txtCompID.Text,
                                     txtTrans.Text)
                End If
            End If

            ' The copy and print type are chosen only when the 2-up option is set.
            If opt2Up.Checked = True Then
                ' Preprinted 2-up tests A, B, C, D, 1, 2 in that order, so the last ticked box in
                ' that order wins.
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                    If chkD.CheckState = 1 Then
                        ReportCopy = "D"
                    End If
                    If chk1.CheckState = 1 Then
                        ReportCopy = "1"
                    End If
                    If chk2.CheckState = 1 Then
                        ReportCopy = "2"
                    End If
                ElseIf optLaser.Checked = True Then
                    ' Laser tests 1 and 2 before B, C and D, so the letters win. With 1 and D
                    ' ticked, this branch gives "D", while the preprinted branch gives "1".
                    Preprint = "LaserGenerated"
                    If chk1.CheckState = 1 Then
                        ReportCopy = "1"
                    End If
                    If chk2.CheckState = 1 Then
                        ReportCopy = "2"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                    If chkD.CheckState = 1 Then
                        ReportCopy = "D"
                    End If
                End If
            End If

            ' Under 3-up or either 4-up, no W-2G copy test runs, so ReportCopy reaches the viewers
            ' unchanged from earlier in the click.
            With _viewer
                .StrTaxForm = "w2g"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "w2g"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' W-2G is always sent as "2up", whichever layout option is chosen.
            targetform.Format = "2up"
            ' As in every block, the margins are converted only after preparation and copy
            ' selection.
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()

        End If

        '1099a
        If opt99A.Checked And opt1096.CheckState = 0 Then
            ' 1099-A: masking needs B without C, totals need C, and the copy is chosen only under
            ' 3-up. It is sent as "Other" with no right margin set.
            Counter = 0
            ' For 1099-A, every listed item is prepared before the masking and totals steps.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                ' Prepare1099A takes the usual company, recipient and transaction values.
                _vm1099A.Prepare1099A(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            If optYes.Checked Then
                ' Masking needs B ticked and C unticked, while totals below need C ticked. One
                ' preview therefore never gets both.
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    ' For example, with B ticked and C unticked, masking runs. With B and C both
                    ' ticked, masking is skipped and totals may run instead.
                    _vm1099A.PrintLast4Ssn()
                End If
            End If
            ' And evaluates both sides, but the result is the same as AndAlso here, because
            ' reading Checked and CheckState has no other effect in this handler.
            If chkTotal.Checked And chkC.CheckState = 1 Then
                ' With an empty list, txtTrans still holds text from before the click, so this
                ' comparison depends on what the box already showed.
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        ' The combine call reuses the ids parsed in this second pass, one item at
                        ' a time.
                        _vm1099A.Combined1099A(txtCompID.Text,
                                               txtRecipId.Text,
                                               txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    ' Totals are requested once, after every listed item has been combined.
                    _vm1099A.PrintTotal(txtCompID.Text,
                                        txtTrans.Text)
                End If
            End If

            ' 1099-A picks its copy only under the 3-up option.
            If opt3Up.Checked Then
                ' Under preprinted 3-up, copies A, B and C are tested; D, 1 and 2 are ignored for
                ' 1099-A.
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked = True Then
                    ' Laser 1099-A offers only B and C, so A alone leaves ReportCopy unassigned.
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If

            ' Under 2-up or either 4-up, no copy test runs, and _viewer receives whatever
            ' ReportCopy already held.
            With _viewer
                .StrTaxForm = "1099a"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1099a"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' Format is "Other" whichever layout option is checked.
            targetform.Format = "Other"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            ' The window title is the tax-copy title followed by the copy letter.
            targetform.Show()

        End If

        '1099b
        If opt99B.Checked And opt1096.CheckState = 0 Then

            ' 1099-B: masking needs B without C, the second-form option applies, and totals need
            ' C. The copy is chosen only under 2-up; sent as "2up" with a right margin of 250.
            Counter = 0
            ' The 1099-B loop prepares each listed item the same way the 1099-A loop does.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                _vm1099B.Prepare1099B(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            If optYes.Checked Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    ' Masking runs once, after all items are prepared and before the second-form
                    ' step.
                    _vm1099B.PrintLast4Ssn()
                End If
            End If

            If chkSecondForm.Checked Then
                ' PrintOnSecondForm takes only the company id, as in the W-2 block.
                _vm1099B.PrintOnSecondForm(txtCompID.Text)
            End If

            If chkTotal.Checked And chkC.CheckState = 1 Then
                ' This is the same last-item transaction id test used by every totals step.
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        ' Each item is combined with the ids parsed in this second pass.
                        _vm1099B.Combined1099B(txtCompID.Text,
                                               txtRecipId.Text,
                                               txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    ' PrintTotal runs only after the combine loop has finished.
                    _vm1099B.PrintTotal(txtCompID.Text, txtTrans.Text)
                End If
            End If

            ' 1099-B picks its copy only under 2-up. Under 3-up or either 4-up, ReportCopy is not
            ' assigned here.
            If opt2Up.Checked = True Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked = True Then
                    ' Laser 1099-B offers only B and C.
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If

            ' "1099b" goes to both viewers.
            With _viewer
                .StrTaxForm = "1099b"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1099b"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' "2up" is sent even when another layout option is checked; in that case the copy
            ' comes from earlier in the click.
            targetform.Format = "2up"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            ' The right margin is fixed at 250, the same as in the W-2 block.
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()
        End If

        '1099c
        If opt99C.Checked And opt1096.CheckState = 0 Then
            ' 1099-C: masking needs B without C and totals need C. The copy is chosen only under
            ' 3-up; sent as "Other" with no right margin set.
            Counter = 0
            ' The 1099-C preparation loop matches the other 1099 loops.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                ' Prepare1099C takes the company id and each item's two ids.
                _vm1099C.Prepare1099C(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' Masking needs optYes, B ticked and C unticked; for example, ticking only B masks.
            If optYes.Checked Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    _vm1099C.PrintLast4Ssn()
                End If
            End If

            If chkTotal.Checked And chkC.CheckState = 1 Then
                ' Totals also need the last listed transaction id to match
                ' ValueOfTransIdForTotals.
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        ' The combine pass starts only after every item has been prepared.
                        _vm1099C.Combined1099C(txtCompID.Text,
                                               txtRecipId.Text,
                                               txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    ' The totals call receives the company id and the last item's transaction id.
                    _vm1099C.PrintTotal(txtCompID.Text,
                                        txtTrans.Text)
                End If
            End If

            ' 1099-C chooses its copy only under 3-up.
            If opt3Up.Checked Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked = True Then
                    ' Laser offers B and C only; C wins over B when both are ticked.
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If

            ' "1099c" is passed as the form key to both viewers.
            With _viewer
                .StrTaxForm = "1099c"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1099c"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' "Other" is sent regardless of layout, and no right margin is set.
            targetform.Format = "Other"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()

        End If

        ' Like the other 1099 blocks, 1099-CAP runs only when opt1096 is unticked.
        If opt99CAP.Checked And opt1096.CheckState = 0 Then
            ' 1099-CAP follows the 1099-C rules: masking needs B without C, totals need C, 3-up,
            ' "Other", no right margin set.
            Counter = 0
            ' The preparation loop visits every listed item once.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                ' Prepare1099Cap takes the company id and each item's two ids.
                _vm1099Cap.Prepare1099Cap(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' Masking runs only with optYes, B ticked and C unticked.
            If optYes.Checked Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    _vm1099Cap.PrintLast4Ssn()
                End If
            End If

            ' Totals need chkTotal and copy C, then the last-item transaction id test.
            If chkTotal.Checked And chkC.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        ' Each item is combined after all items have been prepared.
                        _vm1099Cap.Combined1099Cap(txtCompID.Text,
                                                   txtRecipId.Text,
                                                   txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    ' PrintTotal takes the company id and the last item's transaction id.
                    _vm1099Cap.PrintTotal(txtCompID.Text, txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 3-up; other layouts leave ReportCopy as it was.
            If opt3Up.Checked Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked = True Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If

            ' "1099cap" goes to both viewers.
            With _viewer
                .StrTaxForm = "1099cap"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1099cap"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' "Other" is sent, and no right margin is set.
            targetform.Format = "Other"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()

        End If

        '1099-DIV
        If opt99DIV.Checked And opt1096.CheckState = 0 Then
            ' 1099-DIV: masking needs B without C, the second-form option applies, and totals need
            ' C. The copy is chosen only under 2-up; sent as "2up" with a right margin of 250.
            Counter = 0
            ' The 1099-DIV preparation loop matches the other 1099 loops.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                ' Prepare1099Div receives the usual three values.
                _vm1099Div.Prepare1099Div(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' Masking needs optYes, B ticked and C unticked.
            If optYes.Checked Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    _vm1099Div.PrintLast4Ssn()
                End If
            End If

            ' The second-form step runs after masking and before totals.
            If chkSecondForm.Checked Then
                _vm1099Div.PrintOnSecondForm(txtCompID.Text)
            End If

            ' Totals need chkTotal and copy C, then the last-item transaction id test.
            If chkTotal.Checked And chkC.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        ' The combine call runs once per listed item in the second pass.
                        _vm1099Div.Combined1099Div(txtCompID.Text,
                                                   txtRecipId.Text,
                                                   txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    ' Totals are printed after all items are combined.
                    _vm1099Div.PrintTotal(txtCompID.Text,
                                          txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 2-up; laser offers only B and C.
            If opt2Up.Checked Then
                If optPreprinted.Checked Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If
            ' "1099div" goes to both viewers.
            With _viewer
                .StrTaxForm = "1099div"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1099div"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' "2up" is always sent, with a right margin of 250.
            targetform.Format = "2up"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()

        End If

        '1099-g
        If opt99G.Checked And opt1096.CheckState = 0 Then
            ' 1099-G: masking needs B without C and totals need C. The copy is chosen only under
            ' 3-up; sent as "Other" with no right margin set.
            Counter = 0
            ' The 1099-G loop prepares each listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                ' Prepare1099G receives the usual three values.
                _vm1099G.Prepare1099G(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' Masking needs optYes, B ticked and C unticked.
            If optYes.Checked Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    _vm1099G.PrintLast4Ssn()
                End If
            End If

            ' Totals need chkTotal and copy C, then the last-item transaction id test.
            If chkTotal.Checked And chkC.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))

                        ' Each item is combined after all items have been prepared.
                        _vm1099G.Combined1099G(txtCompID.Text,
                                               txtRecipId.Text,
                                               txtTrans.Text)

                        Counter2 = Counter2 + 1
                    Loop

                    ' The totals call uses the last item's transaction id.
                    _vm1099G.PrintTotal(txtCompID.Text,
                                        txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 3-up.
            If opt3Up.Checked Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked = True Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If

            ' "1099g" goes to both viewers.
            With _viewer
                .StrTaxForm = "1099g"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1099g"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' "Other" is sent, and no right margin is set.
            targetform.Format = "Other"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()

        End If

        '1099-int
        If opt99INT.Checked And opt1096.CheckState = 0 Then
            ' 1099-INT: masking needs B without C, the second-form option applies, and totals need
            ' C. The copy is chosen only under 2-up; sent as "2up" with no right margin set.
            Counter = 0
            ' The 1099-INT loop prepares each listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                ' Prepare1099Int receives the usual three values.
                _vm1099Int.Prepare1099Int(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' Masking needs optYes, B ticked and C unticked.
            If optYes.Checked Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    _vm1099Int.PrintLast4Ssn()
                End If
            End If

            ' The second-form step runs after masking and before totals.
            If chkSecondForm.Checked Then
                _vm1099Int.PrintOnSecondForm(txtCompID.Text)
            End If

            ' Totals need chkTotal and copy C, then the last-item transaction id test.
            If chkTotal.Checked And chkC.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        ' Each item is combined after all items have been prepared.
                        _vm1099Int.Combined1099Int(txtCompID.Text,
                                                   txtRecipId.Text,
                                                   txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    ' The totals call uses the last item's transaction id.
                    _vm1099Int.PrintTotal(txtCompID.Text,
                                          txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 2-up; laser offers B and C.
            If opt2Up.Checked = True Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked = True Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If

            ' "1099int" goes to both viewers.
            With _viewer
                .StrTaxForm = "1099int"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1099int"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' "2up" is always sent.
            targetform.Format = "2up"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            ' No right margin is set before the window is titled and shown.
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()

        End If

        '1099-Ltc
        If opt99LTC.Checked And opt1096.CheckState = 0 Then
            ' 1099-LTC: the copy is chosen only under 3-up, where D is also a choice. Sent as
            ' "Other" with no right margin set.
            Counter = 0
            ' The 1099-LTC loop prepares each listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                ' Prepare1099Ltc receives the usual three values.
                _vm1099Ltc.Prepare1099Ltc(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' 1099-LTC masks for copy B without D and totals on D, so D takes the role C has for
            ' most 1099 forms.
            If optYes.Checked Then
                ' For example, with B and D both ticked, masking is skipped and totals may run.
                If chkB.CheckState = 1 AndAlso chkD.CheckState = 0 Then
                    _vm1099Ltc.PrintLast4Ssn()
                End If
            End If

            ' Totals need chkTotal and copy D, then the last-item transaction id test.
            If chkTotal.Checked And chkD.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        ' Each item is combined after all items have been prepared.
                        _vm1099Ltc.Combined1099Ltc(txtCompID.Text,
                                                   txtRecipId.Text,
                                                   txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    ' The totals call uses the last item's transaction id.
                    _vm1099Ltc.PrintTotal(txtCompID.Text,
                                          txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 3-up.
            If opt3Up.Checked Then
                If optPreprinted.Checked Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                    ' D is tested last in the preprinted branch, so C and D ticked gives "D".
                    If chkD.CheckState = 1 Then
                        ReportCopy = "D"
                    End If
                ElseIf optLaser.Checked Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                    ' Laser offers B, C and D; D still wins when ticked.
                    If chkD.CheckState = 1 Then
                        ReportCopy = "D"
                    End If
                End If
            End If

            With _viewer
                .StrTaxForm = "1099ltc"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1099ltc"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' "Other" is sent, and no right margin is set.
            targetform.Format = "Other"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()

        End If

        '1099-misc
        If opt99MISC.Checked And opt1096.CheckState = 0 Then
            ' 1099-MISC: masking needs B without C, the second-form option applies, and totals
            ' need C. The copy is chosen only under 2-up, where 1 and 2 are also choices; sent as
            ' "2up" with a right margin of 250.
            Counter = 0
            ' The 1099-MISC loop prepares each listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                ' Prepare1099Misc receives the usual three values.
                _vm1099Misc.Prepare1099Misc(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' Masking needs optYes, B ticked and C unticked.
            If optYes.Checked Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    _vm1099Misc.PrintLast4Ssn()
                End If
            End If

            ' The second-form step runs after masking and before totals.
            If chkSecondForm.Checked Then
                _vm1099Misc.PrintOnSecondForm(txtCompID.Text)
            End If

            ' Totals need chkTotal and copy C, then the last-item transaction id test.
            If chkTotal.Checked And chkC.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        ' Each item is combined after all items have been prepared.
                        _vm1099Misc.Combined1099Misc(txtCompID.Text,
                                               txtRecipId.Text,
                                               txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    ' The totals call uses the last item's transaction id.
                    _vm1099Misc.PrintTotal(txtCompID.Text,
                                           txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 2-up.
            If opt2Up.Checked Then
                If optPreprinted.Checked Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If

                    ' 1 and 2 come after the letters, so with C and 2 ticked the preprinted branch
                    ' gives "2".
                    If chk1.CheckState = 1 Then
                        ReportCopy = "1"
                    End If
                    If chk2.CheckState = 1 Then
                        ReportCopy = "2"
                    End If
                ElseIf optLaser.Checked Then
                    ' The laser branch tests B, C, B2, 1, 2 in that order. For example, with B and
                    ' B2 ticked the result is "B2".
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If

                    ' B2 is a choice only for laser output. It is tested after C, so 1 or 2 still
                    ' override it.
                    If chkB2.CheckState = 1 Then
                        ReportCopy = "B2"
                    End If

                    ' In the laser branch, 1 or 2 overrides B2, as the existing note says.
                    If chk1.CheckState = 1 Then
                        ReportCopy = "1"
                    End If
                    If chk2.CheckState = 1 Then
                        ReportCopy = "2"
                    End If
                End If
            End If

            With _viewer
                .StrTaxForm = "1099misc"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1099misc"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' "2up" is always sent, with a right margin of 250.
            targetform.Format = "2up"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()

        End If

        '1099-sa
        If opt99MSA.Checked And opt1096.CheckState = 0 Then
            ' 1099-SA: masking needs B without C and totals need C. The copy is chosen only under
            ' 3-up; sent as "Other" with a right margin of 250.
            Counter = 0
            ' The 1099-SA loop prepares each listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                ' Prepare1099SA receives the usual three values.
                _vm1099Sa.Prepare1099SA(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' Masking needs optYes, B ticked and C unticked.
            If optYes.Checked Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    _vm1099Sa.PrintLast4Ssn()
                End If
            End If

            ' Totals need chkTotal and copy C, then the last-item transaction id test.
            If chkTotal.Checked And chkC.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        ' Each item is combined after all items have been prepared.
                        _vm1099Sa.Combined1099SA(txtCompID.Text,
                                               txtRecipId.Text,
                                               txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    _vm1099Sa.PrintTotal(txtCompID.Text,
                                       txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 3-up.
            If opt3Up.Checked Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked = True Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If

            ' "1099sa" goes to both viewers.
            With _viewer
                .StrTaxForm = "1099sa"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1099sa"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            targetform.Format = "Other"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            ' The right margin is 250, unlike 1099-C and 1099-G.
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()

        End If

        '1099-oid
        If opt99OID.Checked And opt1096.CheckState = 0 Then
            ' 1099-OID: masking needs B without C, the second-form option applies, and totals need
            ' C. The copy is chosen only under 2-up; sent as "2up" with a right margin of 250.
            Counter = 0
            ' The 1099-OID loop prepares each listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                ' Prepare1099Oid receives the usual three values.
                _vm1099OId.Prepare1099Oid(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' Masking needs optYes, B ticked and C unticked.
            If optYes.Checked Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    _vm1099OId.PrintLast4Ssn()
                End If
            End If

            ' The second-form step runs after masking and before totals.
            If chkSecondForm.Checked Then
                _vm1099OId.PrintOnSecondForm(txtCompID.Text)
            End If

            ' Totals need chkTotal and copy C, then the last-item transaction id test.
            If chkTotal.Checked And chkC.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        ' Each item is combined after all items have been prepared.
                        _vm1099OId.Combined1099Oid(txtCompID.Text,
                                             txtRecipId.Text,
                                             txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    _vm1099OId.PrintTotal(txtCompID.Text,
                                    txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 2-up.
            If opt2Up.Checked Then
                If optPreprinted.Checked Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If
            ' "1099oid" goes to both viewers.
            With _viewer
                .StrTaxForm = "1099oid"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1099oid"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' "2up" is always sent, with a right margin of 250.
            targetform.Format = "2up"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()

        End If

        '1099-patr
        If opt99PATR.Checked And opt1096.CheckState = 0 Then

            ' 1099-PATR: masking needs B without C and totals need C. The copy is chosen only
            ' under 3-up; sent as "Other" with a right margin of 250.
            Counter = 0
            ' The 1099-PATR loop prepares each listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                ' Prepare1099Patr receives the usual three values.
                _vm1099Patr.Prepare1099Patr(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' Masking needs optYes, B ticked and C unticked.
            If optYes.Checked Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    _vm1099Patr.PrintLast4Ssn()
                End If
            End If

            ' Totals need chkTotal and copy C, then the last-item transaction id test.
            If chkTotal.Checked And chkC.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        ' Each item is combined after all items have been prepared.
                        _vm1099Patr.Combined1099Patr(txtCompID.Text,
                                               txtRecipId.Text,
                                               txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    _vm1099Patr.PrintTotal(txtCompID.Text,
                                           txtTrans.Text)
                End If
            End If


            ' The copy is chosen only under 3-up.
            If opt3Up.Checked Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked = True Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If

            ' "1099patr" goes to both viewers.
            With _viewer
                .StrTaxForm = "1099patr"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1099patr"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            targetform.Format = "Other"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            ' The right margin is 250.
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()
        End If

        '1099-q
        If opt99Q.Checked And opt1096.CheckState = 0 Then
            ' 1099-Q: masking needs B without C and totals need C. The copy is chosen only under
            ' 3-up; sent as "Other" with a right margin of 250.
            Counter = 0
            ' The 1099-Q loop prepares each listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                ' Prepare1099Q receives the usual three values.
                _vm1099Q.Prepare1099Q(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' Masking needs optYes, B ticked and C unticked.
            If optYes.Checked Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    _vm1099Q.PrintLast4Ssn()
                End If
            End If

            ' Totals need chkTotal and copy C, then the last-item transaction id test.
            If chkTotal.Checked And chkC.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        ' Each item is combined after all items have been prepared.
                        _vm1099Q.Combined1099Q(txtCompID.Text,
                                               txtRecipId.Text,
                                               txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    _vm1099Q.PrintTotal(txtCompID.Text,
                                        txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 3-up.
            If opt3Up.Checked Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked = True Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If

            ' "1099q" goes to both viewers.
            With _viewer
                .StrTaxForm = "1099q"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1099q"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            targetform.Format = "Other"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            ' The right margin is 250.
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()

        End If

        '1099-r
        If opt99R.Checked And opt1096.CheckState = 0 Then
            ' 1099-R: the second-form option applies. The copy is chosen only under 2-up, where D
            ' is also a choice; sent as "2up" with a right margin of 250.
            Counter = 0
            ' The 1099-R loop prepares each listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                ' Prepare1099R receives the usual three values.
                _vm1099R.Prepare1099R(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' 1099-R masks for copy C without D and totals on D.
            If optYes.Checked Then
                ' For example, with C ticked and D unticked, masking runs. With only B ticked,
                ' masking does not run for 1099-R.
                If chkC.CheckState = 1 AndAlso chkD.CheckState = 0 Then
                    _vm1099R.PrintLast4Ssn()
                End If
            End If

            ' The second-form step runs after masking and before totals.
            If chkSecondForm.Checked Then
                _vm1099R.PrintOnSecondForm(txtCompID.Text)
            End If

            ' Totals need chkTotal and copy D, then the last-item transaction id test.
            If chkTotal.Checked And chkD.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        ' Each item is combined after all items have been prepared.
                        _vm1099R.Combined1099R(txtCompID.Text,
                                               txtRecipId.Text,
                                               txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    _vm1099R.PrintTotal(txtCompID.Text,
                                        txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 2-up.
            If opt2Up.Checked Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                    ' D is tested last in the preprinted branch, so any other letter ticked with D
                    ' gives "D".
                    If chkD.CheckState = 1 Then
                        ReportCopy = "D"
                    End If
                ElseIf optLaser.Checked = True Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                    ' Laser offers B, C and D, with D winning.
                    If chkD.CheckState = 1 Then
                        ReportCopy = "D"
                    End If
                End If
            End If

            With _viewer
                .StrTaxForm = "1099r"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1099r"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' "2up" is always sent, with a right margin of 250.
            targetform.Format = "2up"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()
        End If

        '1099-s
        If opt99S.Checked And opt1096.CheckState = 0 Then
            ' 1099-S: masking needs B without C and totals need C. The copy is chosen only under
            ' 3-up; sent as "Other" with a right margin of 250.
            Counter = 0
            ' The 1099-S loop prepares each listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                _vm1099S.Prepare1099S(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' Masking needs optYes, B ticked and C unticked.
            If optYes.Checked Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    _vm1099S.PrintLast4Ssn()
                End If
            End If

            ' Totals need chkTotal and copy C, then the last-item transaction id test.
            If chkTotal.Checked And chkC.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        _vm1099S.Combined1099S(txtCompID.Text,
                                               txtRecipId.Text,
                                               txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    _vm1099S.PrintTotal(txtCompID.Text,
                                        txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 3-up.
            If opt3Up.Checked Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked = True Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If

            ' "1099s" goes to both viewers.
            With _viewer
                .StrTaxForm = "1099s"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1099s"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            targetform.Format = "Other"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            ' The right margin is 250.
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()


        End If

        '1098
        If opt98.Checked And opt1096.CheckState = 0 Then
            ' 1098: masking needs B without C, the second-form option applies, and totals need C.
            ' The copy is chosen only under 2-up; sent as "2up" with a right margin of 250.
            Counter = 0
            ' The 1098 loop prepares each listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                ' Prepare1098 receives the usual three values.
                _vm1098.Prepare1098(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                ' The increment sits before a blank line, but it is still the last statement in
                ' the loop body.
                Counter = Counter + 1

            Loop
            ' Masking needs optYes, B ticked and C unticked.
            If optYes.Checked Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    _vm1098.PrintLast4Ssn()
                End If
            End If

            ' The second-form step runs after masking and before totals.
            If chkSecondForm.Checked Then
                _vm1098.PrintOnSecondForm(txtCompID.Text)
            End If


            ' Totals need chkTotal and copy C, then the last-item transaction id test.
            If chkTotal.Checked And chkC.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        _vm1098.Combined1098(txtCompID.Text,
                                             txtRecipId.Text,
                                             txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    _vm1098.PrintTotal(txtCompID.Text,
                                       txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 2-up.
            If opt2Up.Checked Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked = True Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If

            ' "1098" goes to both viewers.
            With _viewer
                .StrTaxForm = "1098"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1098"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' "2up" is always sent, with a right margin of 250.
            targetform.Format = "2up"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()
        End If

        '1098-e
        If opt98E.Checked And opt1096.CheckState = 0 Then
            ' 1098-E: masking needs B without C and totals need C. The copy is chosen only under
            ' 3-up; sent as "Other" with a right margin of 250.
            Counter = 0
            ' The 1098-E loop prepares each listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                _vm1098E.Prepare1098E(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop

            ' Masking needs optYes, B ticked and C unticked.
            If optYes.Checked Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    _vm1098E.PrintLast4Ssn()
                End If
            End If

            ' Totals need chkTotal and copy C, then the last-item transaction id test.
            If chkTotal.Checked And chkC.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        _vm1098E.Combined1098E(txtCompID.Text,
                                               txtRecipId.Text,
                                               txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    _vm1098E.PrintTotal(txtCompID.Text,
                                        txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 3-up.
            If opt3Up.Checked Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked = True Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If

            ' "1098e" goes to both viewers.
            With _viewer
                .StrTaxForm = "1098e"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1098e"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' "Other" is sent, with a right margin of 250.
            targetform.Format = "Other"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()
        End If

        '1098-t
        If opt98T.Checked And opt1096.CheckState = 0 Then
            ' 1098-T: masking needs B without C and totals need C. The copy is chosen only under
            ' 3-up; sent as "Other" with a right margin of 250.
            Counter = 0
            ' The 1098-T loop prepares each listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                _vm1098T.Prepare1098T(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' Masking needs optYes, B ticked and C unticked.
            If optYes.Checked Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    _vm1098T.PrintLast4Ssn()
                End If
            End If

            ' Totals need chkTotal and copy C, then the last-item transaction id test.
            If chkTotal.Checked And chkC.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        _vm1098T.Combined1098T(txtCompID.Text,
                                               txtRecipId.Text,
                                               txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    _vm1098T.PrintTotal(txtCompID.Text,
                                        txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 3-up.
            If opt3Up.Checked Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked = True Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If

            ' "1098t" goes to both viewers.
            With _viewer
                .StrTaxForm = "1098t"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1098t"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' "Other" is sent, with a right margin of 250.
            targetform.Format = "Other"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()
        End If

        '3921
        If opt3921.Checked And opt1096.CheckState = 0 Then
            ' 3921: the copy is chosen only under 3-up, where D is also a choice. Sent as "Other"
            ' with no right margin set.
            Counter = 0
            ' The 3921 loop prepares each listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                _vm3921.Prepare3921(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' 3921 masks for copy B without D and totals on D.
            If optYes.Checked Then
                ' For example, with B and D both ticked, masking is skipped and totals may run.
                If chkB.CheckState = 1 AndAlso chkD.CheckState = 0 Then
                    _vm3921.PrintLast4Ssn()
                End If
            End If

            ' Totals need chkTotal and copy D, then the last-item transaction id test.
            If chkTotal.Checked And chkD.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        _vm3921.Combined3921(txtCompID.Text,
                                             txtRecipId.Text,
                                             txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    _vm3921.PrintTotal(txtCompID.Text,
                                       txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 3-up.
            If opt3Up.Checked Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                    ' D is tested last, so C and D ticked gives "D".
                    If chkD.CheckState = 1 Then
                        ReportCopy = "D"
                    End If
                ElseIf optLaser.Checked = True Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                    ' Laser offers B, C and D, with D winning.
                    If chkD.CheckState = 1 Then
                        ReportCopy = "D"
                    End If
                End If
            End If

            ' "3921" goes to both viewers.
            With _viewer
                .StrTaxForm = "3921"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "3921"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' "Other" is sent, and no right margin is set.
            targetform.Format = "Other"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()
        End If

        '3922
        If opt3922.Checked And opt1096.CheckState = 0 Then

            ' 3922: masking needs B without C and totals need C. The copy is chosen only under
            ' 3-up; sent as "Other" with no right margin set.
            Counter = 0
            ' The 3922 loop prepares each listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                _vm3922.Prepare3922(txtCompID.Text,
                                      txtRecipId.Text,
                                      txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' Masking needs optYes, B ticked and C unticked.
            If optYes.Checked Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    _vm3922.PrintLast4Ssn()
                End If
            End If

            ' Totals need chkTotal and copy C, then the last-item transaction id test.
            If chkTotal.Checked And chkC.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        _vm3922.Combined3922(txtCompID.Text,
                                             txtRecipId.Text,
                                             txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    _vm3922.PrintTotal(txtCompID.Text,
                                       txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 3-up.
            If opt3Up.Checked Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked = True Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If

            ' "3922" goes to both viewers.
            With _viewer
                .StrTaxForm = "3922"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "3922"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' "Other" is sent, and no right margin is set.
            targetform.Format = "Other"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()
        End If


        '5498
        If opt5498.Checked And opt1096.CheckState = 0 Then
            ' 5498: masking needs B without C, the second-form option applies, and totals need C.
            ' The copy is chosen only under 2-up; sent as "2up" with a right margin of 250.
            Counter = 0
            ' The 5498 loop prepares each listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                _vm5498.Prepare5498(txtCompID.Text,
                                    txtRecipId.Text,
                                    txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' Masking needs optYes, B ticked and C unticked.
            If optYes.Checked = True Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    _vm5498.PrintLast4Ssn()
                End If
            End If

            ' The second-form step runs after masking and before totals.
            If chkSecondForm.Checked Then
                _vm5498.PrintOnSecondForm(txtCompID.Text)
            End If

            ' Totals need chkTotal and copy C, then the last-item transaction id test.
            If chkTotal.Checked And chkC.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        _vm5498.Combined5498(txtCompID.Text,
                                             txtRecipId.Text,
                                             txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    _vm5498.PrintTotal(txtCompID.Text,
                                       txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 2-up.
            If opt2Up.Checked Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked = True Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If

            ' "5498" goes to both viewers.
            With _viewer
                .StrTaxForm = "5498"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "5498"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' "2up" is always sent, with a right margin of 250.
            targetform.Format = "2up"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()
        End If

        '5498 - ESA
        If opt5498ESA.Checked And opt1096.CheckState = 0 Then
            ' 5498-ESA: masking needs B without C and totals need C. The copy is chosen only under
            ' 3-up; sent as "Other" with a right margin of 250.
            Counter = 0
            ' The 5498-ESA loop prepares each listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                _vm5498Esa.Prepare5498Esa(txtCompID.Text,
                                    txtRecipId.Text,
                                    txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' Masking needs optYes, B ticked and C unticked.
            If optYes.Checked = True Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    _vm5498Esa.PrintLast4Ssn()
                End If
            End If

            ' Totals need chkTotal and copy C, then the last-item transaction id test.
            If chkTotal.Checked And chkC.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        _vm5498Esa.Combined5498Esa(txtCompID.Text,
                                                 txtRecipId.Text,
                                                 txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    _vm5498Esa.PrintTotal(txtCompID.Text,
                                        txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 3-up.
            If opt3Up.Checked Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked = True Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If

            ' "5498esa" goes to both viewers.
            With _viewer
                .StrTaxForm = "5498esa"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "5498esa"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' "Other" is sent, with a right margin of 250.
            targetform.Format = "Other"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()
        End If

        '5498 - MSA
        If opt5498MSA.Checked And opt1096.CheckState = 0 Then
            ' This 5498 variant: masking needs B without C and totals need C. The copy is chosen
            ' only under 3-up; sent as "Other" with a right margin of 250.
            Counter = 0
            ' This loop calls Prepare5498Sa for each listed item.
            Do While Counter <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                ' The same three values as every other prepare call are passed.
                _vm5498Sa.Prepare5498Sa(txtCompID.Text,
                                    txtRecipId.Text,
                                    txtTrans.Text)

                Counter = Counter + 1
            Loop
            ' Masking needs optYes, B ticked and C unticked.
            If optYes.Checked = True Then
                If chkB.CheckState = 1 AndAlso chkC.CheckState = 0 Then
                    _vm5498Sa.PrintLast4Ssn()
                End If
            End If

            ' Totals need chkTotal and copy C, then the last-item transaction id test.
            If chkTotal.Checked And chkC.CheckState = 1 Then
                If txtTrans.Text = oPrepareVm.ValueOfTransIdForTotals Then
                    Counter2 = 0
                    Do While Counter2 <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter2).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter2).ToString, 3))
                        _vm5498Sa.Combined5498Sa(txtCompID.Text,
                                                 txtRecipId.Text,
                                                 txtTrans.Text)
                        Counter2 = Counter2 + 1
                    Loop

                    _vm5498Sa.PrintTotal(txtCompID.Text,
                                        txtTrans.Text)
                End If
            End If

            ' The copy is chosen only under 3-up.
            If opt3Up.Checked Then
                If optPreprinted.Checked = True Then
                    Preprint = "Preprinted"
                    If chkA.CheckState = 1 Then
                        ReportCopy = "A"
                    End If
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                ElseIf optLaser.Checked = True Then
                    Preprint = "LaserGenerated"
                    If chkB.CheckState = 1 Then
                        ReportCopy = "B"
                    End If
                    If chkC.CheckState = 1 Then
                        ReportCopy = "C"
                    End If
                End If
            End If

            ' "5498sa" goes to both viewers.
            With _viewer
                .StrTaxForm = "5498sa"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "5498sa"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            ' "Other" is sent, with a right margin of 250.
            targetform.Format = "Other"
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            targetform.Show()
        End If

        ' 0 for an original 1096 and 1 for a correction; the value goes to every 1096 prepare call
        ' below.
        Dim iIsCorrected As Integer
        ' This block tests no form option, so it runs whenever opt1096 is ticked. Because it comes
        ' last, an Exit Sub in any earlier block also skips it.
        If opt1096.CheckState = 1 Then

            ' The flag is reset to 0 here and raised only when chkCorrected is ticked.
            iIsCorrected = 0
            ' 1096 is always preprinted copy A, whatever the copy boxes show.
            Preprint = "Preprinted"
            ReportCopy = "A"

            ' A corrected 1096 shows only a notice here and then continues with the same
            ' preparation paths, passing the flag.
            If chkCorrected.CheckState = 1 Then
                ' With the correction ticked, the flag becomes 1. Every 1096 prepare call on every
                ' path below then receives it.
                iIsCorrected = 1
                MsgBox("You are about to preview 1096 tax form correction.", vbInformation, "Print Tax Form")
            Else
                If chkCorrected.CheckState = 1 AndAlso lstSSN.Items.Count = 0 Then
                    MsgBox("Please select payee(s) to preview their 1096 correction.", vbInformation, "Print Tax Form")
                End If
            End If

            ' Outside list mode, or with an empty list, the list is cleared and the 1096 is
            ' prepared for the payer.
            If _bList2 = False OrElse (_bList2 = True AndAlso Me.lstSSN.Items.Count < 1) Then
                ' The Clear also runs outside list mode, so any items still listed are gone after
                ' a 1096 preview.
                lstSSN.Items.Clear()
                ' Filing method 2 uses the by-filer preparation; any other method number is passed
                ' through to Prepare1096ByMethod.
                If GetFillingMethod() = 2 Then
                    ' The by-filer call takes the company id, _taxFormTable and the correction
                    ' flag, but no method number.
                    _vm1096.Prepare1096ByFiler(txtCompID.Text, _taxFormTable, iIsCorrected)
                Else
                    ' GetFillingMethod is called again here rather than reusing the value from the
                    ' test above.
                    _vm1096.Prepare1096ByMethod(txtCompID.Text, _taxFormTable, GetFillingMethod(), iIsCorrected)
                End If
            End If

            If _bList2 AndAlso Me.lstSSN.Items.Count > 0 Then
                Response = MsgBox("Would you like to preview 1096 form for " & Me.lstSSN.Items.Count & " payee(s) only?" & vbCrLf &
                                  "Click YES to preview 1096 form for those payees." & vbCrLf &
                                  "Click NO to preview 1096 form for the payer." & vbCrLf &
                                  "Click CANCEL to terminate this process.",
                                       MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question,
                                       "Print Tax Form")

                ' Same order as the W-3 path. Every form in _taxFormTable is reverted to
                ' unfinished, only the listed payees are converted to finished, the 1096 is
                ' prepared, and all are converted to finished again. The prepare call must stay
                ' between the conversions.
                If Response = MsgBoxResult.Yes Then
                    ' Every form in _taxFormTable is reverted before the listed payees are
                    ' converted back to finished.
                    _vm1096.RevertTaxFormToUnFinished(_taxFormTable)
                    Counter = 0
                    Do While Counter <> lstSSN.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Counter).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Counter).ToString, 3))
                        ' _taxFormTable is passed with each payee's ids, so only the listed payees
                        ' become finished again.
                        _vm1096.ConvertListOfFinishedTaxForm(_taxFormTable, txtRecipId.Text, txtTrans.Text)
                        Counter = Counter + 1
                    Loop

                    If GetFillingMethod() = 2 Then
                        _vm1096.Prepare1096ByFiler(txtCompID.Text, _taxFormTable, iIsCorrected)
                    Else
                        _vm1096.Prepare1096ByMethod(txtCompID.Text, _taxFormTable, GetFillingMethod(), iIsCorrected)
                    End If
                    ' ConvertAllToFinished runs only on the Yes path, after the 1096 has been
                    ' prepared.
                    _vm1096.ConvertAllToFinished(_taxFormTable)

                ElseIf Response = MsgBoxResult.No Then
                    ' No clears the list so the 1096 covers the payer, then prepares as in the
                    ' non-list case.
                    lstSSN.Items.Clear()

                    If GetFillingMethod() = 2 Then
                        _vm1096.Prepare1096ByFiler(txtCompID.Text, _taxFormTable, iIsCorrected)
                    Else
                        _vm1096.Prepare1096ByMethod(txtCompID.Text, _taxFormTable, GetFillingMethod(), iIsCorrected)
                    End If

                ElseIf Response = MsgBoxResult.Cancel Then
                    ' Cancel, including closing the dialog, clears the list and leaves without a
                    ' preview.
                    lstSSN.Items.Clear()
                    ' As in the W-3 block, Cancel clears the list and leaves without opening a
                    ' preview.
                    Exit Sub
                End If

            End If

            With _viewer
                .StrTaxForm = "1096"
                .StrCopy = ReportCopy
                .LoadReport()
            End With

            Dim targetform As New CrystalViewer
            targetform.Form = "1096"
            targetform.Report = Preprint
            targetform.Copy = ReportCopy
            targetform.Format = "Other"
            ' IsMethod receives the filing method number; 1096 is the only form that sets it.
            targetform.IsMethod = GetFillingMethod()
            targetform.TopMargin = CInt(txtTwipUpDown1.Text)
            targetform.BottomMargin = CInt(txtTwipUpDown2.Text)
            targetform.LeftMargin = CInt(txtTwipLeftRight.Text)
            targetform.RightMargin = 250
            targetform.Text = oPrepareVm.TaxCopyViewerTitle & ReportCopy
            ' The title is the tax-copy title followed by "A", because the 1096 copy is fixed.
            targetform.Show()
        End If

    End Sub

End Class
