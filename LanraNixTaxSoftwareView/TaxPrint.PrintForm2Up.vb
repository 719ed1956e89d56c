' Prints the chosen copies of the selected tax-form records for one company as Crystal Reports
' documents, with each form type handled through its own form-specific field. Entries come from
' lstSSN. With two or more entries on the 2-up layout, they are taken two at a time into lstTemp:
' each member goes to the form's Prepare call, then one Print call sends a newly created report
' object for that sheet. A lone entry is prepared and printed by itself, with optional
' second-form, masked-number and totals steps. txtCompID, txtRecipId and txtTrans carry the keys
' into every call, and each form section ends by marking every listed entry as printed.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports LanraNix.Utilities
Imports LanraNix.Utilities.View.WinForms
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.EfileService
Imports LanraNix.TaxSoftware.ViewModel


Partial Friend Class TaxPrint
    Inherits Form


#Region "Private Methods"

    ''' <summary>
    ''' Runs up to ten form sections in a fixed order: W-2, 1099-B, 1099-DIV, 1099-INT, 1099-MISC,
    ''' 1099-OID, 1099-R, W-2G, 5498, 1098. They are separate If blocks rather than an ElseIf chain,
    ''' so every section whose option is checked runs. The W-2 section tests optW2 alone, while
    ''' every other section also needs opt1096 unchecked. Inside a section each copy checkbox is
    ''' tested on its own, so several checked copies print the whole list once per copy. The method
    ''' returns nothing; its effect is the sequence of Prepare, Print, total and SetPrinted calls it
    ''' makes.
    ''' </summary>
    Private Sub PrintForm2Up()
        '
        ' Print 2-Up forms
        '
        Dim LoopVar1 As Integer
        ' LoopVar2 is the slot within a pair, 0 or 1. After its For loop completes it holds 2, and
        ' that is the value that moves myPosition on to the next pair.
        Dim LoopVar2 As Integer
        ' myTotal is reloaded from lstSSN.Items.Count before every copy block. It decides between
        ' the pair path, which needs more than one entry, and the one-entry path, which needs
        ' exactly one.
        Dim myTotal As Integer
        ' myQuantity is the number of two-entry sheets: the entry count halved and rounded up, as
        ' traced where it is computed.
        Dim myQuantity As Integer
        ' myPosition is the lstSSN index of the first entry on the current sheet. In the non-2-up
        ' W-2 loop and the 1099-MISC B2 loop it is instead the index of the single entry being
        ' printed.
        Dim myPosition As Integer
        ' k walks lstTemp while a sheet's entries are prepared, and walks lstSSN in the totals and
        ' mark-as-printed loops. It is set to 0 before each use; the one-entry paths also set it
        ' to 0 to read the only entry.
        Dim k As Integer
        ' PreprintedW2 is computed once and passed unchanged to every preprinted print call in
        ' every section, including the 1099, W-2G, 5498 and 1098 sections, not only the W-2 one.
        Dim PreprintedW2 As Boolean

        ' The flag is True only when the preprinted paper option and the 2-up layout are both
        ' checked. Any other combination, for example preprinted paper with opt3Up, leaves it
        ' False.
        If optPreprinted.Checked = True AndAlso opt2Up.Checked = True Then
            PreprintedW2 = True
        Else
            PreprintedW2 = False
        End If

        '
        ' Print 2-Up W-2
        '
        If optW2.Checked Then

            ' ***
            ' ***                Start of Print W-2 Section
            ' ***

            ' A, copy A
            myTotal = lstSSN.Items.Count
            ' Each copy restarts at the first entry, so the full list is printed again for this
            ' copy.
            myPosition = 0

            ' The pair path needs the 2-up layout, two or more entries and copy A checked. The And
            ' operator evaluates all three operands without short-circuiting. A single entry falls
            ' through to the one-entry path further down, and an empty list takes neither path.
            If opt2Up.Checked And myTotal > 1 And chkA.CheckState = CheckState.Checked Then

                ' Rounds the halved count up to whole sheets. The quotient is a Double, and the
                ' implicit conversion to Integer rounds to nearest, sending exact halves to the
                ' even neighbour. Adding 0.1 keeps odd counts off the half: 5 entries give 2.5 +
                ' 0.1 = 2.6, which becomes 3 sheets, whereas 2.5 alone would become 2 and leave
                ' the fifth entry out. Even counts are unchanged: 4 entries give 2.1, which
                ' becomes 2.
                myQuantity = myTotal / 2 + 0.1
                ' LoopVar1 counts sheets from 1, so the While below runs exactly myQuantity times.
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    ' lstTemp is the buffer for one sheet; clearing it keeps entries from the
                    ' previous sheet off this one.
                    lstTemp.Items.Clear()

                    ' Copies the entries at myPosition and myPosition + 1 into the buffer, in list
                    ' order.
                    For LoopVar2 = 0 To 1
                        ' This bound check handles an odd count. With 3 entries, the second sheet
                        ' starts at myPosition 2, adds index 2 and skips index 3, so that sheet
                        ' carries a single entry.
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    ' k restarts so that the one or two buffered entries are prepared in list
                    ' order.
                    k = 0

                    ' Runs once per buffered entry, so once or twice per sheet.
                    While k <> lstTemp.Items.Count

                        ' The first nine characters of the entry text, trimmed, become the
                        ' recipient key. This relies on the list text starting with that key.
                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        ' The last three characters, trimmed, become the transaction key, so the
                        ' entry text must end with it.
                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        ' prepareW2 reads its keys from the text boxes set just above, so those
                        ' two assignments must come first. With a full pair it is called twice
                        ' before the single print call for the sheet.
                        _vmw2.prepareW2(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    ' On the pair path, copy A prints only on preprinted paper. With the laser
                    ' option checked the entries are still prepared, but no copy A report is sent.
                    If optPreprinted.Checked Then

                        ' A new report object is created for every sheet rather than reused across
                        ' iterations.
                        Dim ReportDocument As ReportDocument = New rptw2apre

                        ' The three offsets are passed as the raw text of the twip boxes, together
                        ' with the PreprintedW2 flag.
                        _vmw2.PrintW2Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    End If

                    ' LoopVar2 is 2 here, so myPosition steps 0, 2, 4 and so on, and each sheet
                    ' starts at the next unprinted pair.
                    myPosition = myPosition + LoopVar2

                    ' Advances the sheet counter; the While ends after the sheet numbered
                    ' myQuantity.
                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'b, copy b
            myTotal = lstSSN.Items.Count
            ' Copy B starts again from the first entry, with myTotal freshly reloaded just above.
            myPosition = 0
            ' The same three-part pair-path test as copy A, keyed on chkB.
            If opt2Up.Checked And myTotal > 1 And chkB.CheckState = CheckState.Checked Then

                ' Same rounding up: 7 entries give 3.5 + 0.1 = 3.6, so 4 sheets, the last holding
                ' one entry.
                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        ' Each buffered entry is prepared in turn, and the one print call below
                        ' covers the whole sheet.
                        _vmw2.prepareW2(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    ' Copy B picks its report by paper option, testing preprinted first and laser
                    ' second. With neither checked, the sheet is prepared but nothing is printed.
                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rptw2bpre

                        _vmw2.PrintW2Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        ' The laser print call takes only the report object; no offsets and no
                        ' PreprintedW2 flag are passed.
                        Dim ReportDocument As ReportDocument = New rptw2blaser

                        _vmw2.PrintW2LaserGenerated(ReportDocument)

                    End If

                    ' Moves to the next pair; myPosition grows by 2.
                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count
            myPosition = 0

            ' Copy C pair path, keyed on chkC.
            If opt2Up.Checked And myTotal > 1 And chkC.CheckState = CheckState.Checked Then
                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1
                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()
                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next
                    k = 0
                    While k <> lstTemp.Items.Count
                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))
                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))
                        _vmw2.prepareW2(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)
                        k = k + 1
                    End While


                    ' In the W-2 section the masked-number step belongs to copy C. It runs once
                    ' per sheet, after both entries are prepared and before the print, and only
                    ' when optYes is checked.
                    If optYes.Checked Then
                        _vmw2.PrintLast4SSN()
                    End If

                    If optPreprinted.Checked Then
                        Dim ReportDocument As ReportDocument = New rptw2bpre

                        _vmw2.PrintW2Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then
                        ' Laser copy C has its own report class, rptw2claser.
                        Dim ReportDocument As ReportDocument = New rptw2claser

                        _vmw2.PrintW2LaserGenerated(ReportDocument)

                    End If
                    ' Advances by two entries, and the sheet counter advances by one.
                    myPosition = myPosition + LoopVar2
                    LoopVar1 = LoopVar1 + 1
                End While
            End If

            'd, copy d
            myTotal = lstSSN.Items.Count
            myPosition = 0
            ' Copy D pair path, keyed on chkD; in the W-2 section this is the copy that can add a
            ' totals page.
            If opt2Up.Checked And myTotal > 1 And chkD.CheckState = CheckState.Checked Then
                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1
                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()
                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next
                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))
                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vmw2.prepareW2(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    ' The totals step runs only when chkTotal is checked and the transaction key
                    ' now in txtTrans matches _vm.ValueOfTransIdForTotals.
                    If chkTotal.Checked = True Then
                        ' txtTrans still holds the key of the last entry prepared for this sheet:
                        ' the second entry of a full pair, or the only entry of a short one. The
                        ' test is made once per sheet, so it can succeed on more than one sheet.
                        If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then
                            k = 0
                            ' The totals loop covers every entry in lstSSN, not just the current
                            ' pair.
                            While k <> lstSSN.Items.Count

                                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                                ' CombinedW2 gets each entry's keys through the text boxes, which
                                ' this loop overwrites entry by entry.
                                _vmw2.CombinedW2(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                                k = k + 1

                            End While
                            ' The loop has left txtTrans holding the last lstSSN entry's key, and
                            ' that is the key PrintTotal receives together with the company key.
                            _vmw2.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)
                        End If
                    End If

                    ' The copy D report for this sheet is sent after any totals step.
                    If optPreprinted.Checked Then
                        Dim ReportDocument As ReportDocument = New rptw2dpre

                        _vmw2.PrintW2Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then
                        Dim ReportDocument As ReportDocument = New rptw2dlaser

                        _vmw2.PrintW2LaserGenerated(ReportDocument)

                    End If
                    myPosition = myPosition + LoopVar2
                    LoopVar1 = LoopVar1 + 1
                End While
            End If

            ' 1, copy 1
            myTotal = lstSSN.Items.Count
            myPosition = 0
            ' Copy 1 pair path, keyed on chk1, with no masked-number or totals step.
            If opt2Up.Checked And myTotal > 1 And chk1.CheckState = CheckState.Checked Then
                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1
                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()
                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next
                    k = 0
                    While k <> lstTemp.Items.Count
                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vmw2.prepareW2(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1
                    End While
                    If optPreprinted.Checked Then
                        Dim ReportDocument As ReportDocument = New rptw2dpre

                        _vmw2.PrintW2Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then
                        ' Laser copy 1 uses rptw21laser.
                        Dim ReportDocument As ReportDocument = New rptw21laser

                        _vmw2.PrintW2LaserGenerated(ReportDocument)

                    End If
                    myPosition = myPosition + LoopVar2
                    LoopVar1 = LoopVar1 + 1
                End While
            End If

            ' 2, copy 2
            myTotal = lstSSN.Items.Count
            myPosition = 0
            ' Copy 2 pair path, keyed on chk2.
            If opt2Up.Checked And myTotal > 1 And chk2.CheckState = CheckState.Checked Then
                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1
                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()
                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next
                    k = 0
                    While k <> lstTemp.Items.Count
                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))
                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vmw2.prepareW2(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1
                    End While
                    If optPreprinted.Checked Then
                        Dim ReportDocument As ReportDocument = New rptw2bpre

                        _vmw2.PrintW2Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then
                        ' Laser copy 2 uses rptw22laser.
                        Dim ReportDocument As ReportDocument = New rptw22laser

                        _vmw2.PrintW2LaserGenerated(ReportDocument)

                    End If
                    myPosition = myPosition + LoopVar2
                    LoopVar1 = LoopVar1 + 1
                End While
            End If

            ' ***
            ' ***                End of Print Form W-2 Section
            ' ***

            ' If only one SSN was selected -
            ' Print only on one W-2

            ' Start Print W-2 A, Copy A

            myTotal = lstSSN.Items.Count

            ' One-entry path for copy A, requiring the 2-up layout, exactly one entry and chkA.
            ' AndAlso and And share one precedence level and group left to right, so all three
            ' must hold.
            If opt2Up.Checked AndAlso myTotal = 1 And chkA.CheckState = CheckState.Checked Then

                k = 0

                ' With exactly one entry, index 0 is that entry.
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))

                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vmw2.prepareW2(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                ' PrintOnSecondForm appears only on the one-entry paths and is called only when
                ' chkSecondForm is checked. It takes just the company key and runs after the
                ' prepare and before the print.
                If chkSecondForm.Checked Then

                    _vmw2.PrintOnSecondForm(Me.txtCompID.Text)

                End If

                ' The one-entry copy A always uses the preprinted report; the paper option is not
                ' tested.
                Dim ReportDocument As ReportDocument = New rptw2apre

                _vmw2.PrintW2Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

            End If

            ' b, copy B
            myTotal = lstSSN.Items.Count

            ' One-entry path for copy B.
            If opt2Up.Checked AndAlso myTotal = 1 And chkB.CheckState = CheckState.Checked Then

                k = 0

                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))

                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vmw2.prepareW2(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then

                    _vmw2.PrintOnSecondForm(Me.txtCompID.Text)

                End If

                ' The choice here is If/Else, so any state other than preprinted, not only the
                ' laser option, sends the laser report.
                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rptw2bpre

                    _vmw2.PrintW2Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                Else
                    Dim ReportDocument As ReportDocument = New rptw2blaser
                    _vmw2.PrintW2LaserGenerated(ReportDocument)

                End If

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count
            ' One-entry path for copy C.
            If opt2Up.Checked AndAlso myTotal = 1 And chkC.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vmw2.prepareW2(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                ' On the one-entry path the masked-number step runs before PrintOnSecondForm.
                If optYes.Checked Then

                    _vmw2.PrintLast4SSN()

                End If

                If chkSecondForm.Checked Then

                    _vmw2.PrintOnSecondForm(Me.txtCompID.Text)

                End If

                ' The same If/Else choice as copy B: when not preprinted, laser copy C is sent.
                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rptw2bpre

                    _vmw2.PrintW2Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                Else
                    Dim ReportDocument As ReportDocument = New rptw2claser
                    _vmw2.PrintW2LaserGenerated(ReportDocument)

                End If

            End If

            ' d, copy D
            myTotal = lstSSN.Items.Count
            ' One-entry path for copy D, the only one-entry W-2 copy with a totals step.
            If opt2Up.Checked AndAlso myTotal = 1 And chkD.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vmw2.prepareW2(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then

                    _vmw2.PrintOnSecondForm(Me.txtCompID.Text)

                End If

                If chkTotal.Checked = True Then

                    ' With one entry, txtTrans holds that entry's own key, so the totals test
                    ' compares it directly.
                    If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                        k = 0
                        ' lstSSN holds one entry here, so CombinedW2 runs once before PrintTotal.
                        While k <> lstSSN.Items.Count

                            Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                            Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                            _vmw2.CombinedW2(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                            k = k + 1

                        End While

                        _vmw2.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                    End If

                End If

                ' Copy D prints after the totals step; when not preprinted it uses the laser
                ' report.
                If optPreprinted.Checked Then
                    Dim ReportDocument As ReportDocument = New rptw2dpre

                    _vmw2.PrintW2Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                Else
                    Dim ReportDocument As ReportDocument = New rptw2dlaser
                    _vmw2.PrintW2LaserGenerated(ReportDocument)

                End If
            End If

            ' 1, copy 1
            myTotal = lstSSN.Items.Count

            ' One-entry path for copy 1.
            If opt2Up.Checked AndAlso myTotal = 1 And chk1.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vmw2.prepareW2(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then

                    _vmw2.PrintOnSecondForm(Me.txtCompID.Text)

                End If

                If optPreprinted.Checked Then
                    Dim ReportDocument As ReportDocument = New rptw2dpre

                    _vmw2.PrintW2Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                Else
                    ' When not preprinted, copy 1 sends rptw21laser.
                    Dim ReportDocument As ReportDocument = New rptw21laser
                    _vmw2.PrintW2LaserGenerated(ReportDocument)

                End If

            End If

            ' 2, copy 2
            myTotal = lstSSN.Items.Count

            ' One-entry path for copy 2.
            If opt2Up.Checked AndAlso myTotal = 1 And chk2.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vmw2.prepareW2(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then

                    _vmw2.PrintOnSecondForm(Me.txtCompID.Text)

                End If

                If optPreprinted.Checked Then
                    Dim ReportDocument As ReportDocument = New rptw2bpre

                    _vmw2.PrintW2Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                Else
                    ' When not preprinted, copy 2 sends rptw22laser.
                    Dim ReportDocument As ReportDocument = New rptw22laser
                    _vmw2.PrintW2LaserGenerated(ReportDocument)

                End If

            End If

            ' Without the 2-up layout, each W-2 entry is prepared and printed alone whatever the
            ' count, and the copy checkboxes are not consulted. Every pair and one-entry path
            ' above required opt2Up, so none of them printed.
            If opt2Up.Checked = False Then

                myPosition = 0

                ' myPosition is a plain list index here and steps by one.
                While myPosition <> lstSSN.Items.Count

                    Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(myPosition).ToString, 9))
                    Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(myPosition).ToString, 3))

                    ' The entry is prepared once and then printed with each checked layout below.
                    _vmw2.prepareW2(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                    ' The three layout tests are separate Ifs, so each checked layout sends its
                    ' own report for this entry. Preprinted is tested before laser; with neither
                    ' checked, nothing prints.
                    If opt3Up.Checked Then

                        If optPreprinted.Checked Then

                            ' Three-per-page horizontal layout on preprinted paper.
                            Dim ReportDocument As ReportDocument = New rptw23horpre

                            _vmw2.PrintW2Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                        ElseIf optLaser.Checked Then

                            Dim ReportDocument As ReportDocument = New rptw23horlaser

                            _vmw2.PrintW2LaserGenerated(ReportDocument)

                        End If

                    End If

                    ' Four-per-page horizontal layout.
                    If opt4Horiz.Checked Then

                        If optPreprinted.Checked Then

                            Dim ReportDocument As ReportDocument = New rptw24horpre

                            _vmw2.PrintW2Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                        ElseIf optLaser.Checked Then

                            Dim ReportDocument As ReportDocument = New rptw24horlaser

                            _vmw2.PrintW2LaserGenerated(ReportDocument)

                        End If

                    End If

                    ' Four-per-page vertical layout.
                    If opt4Vert.Checked Then

                        If optPreprinted.Checked Then

                            Dim ReportDocument As ReportDocument = New rptw24vertpre

                            _vmw2.PrintW2Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                        ElseIf optLaser.Checked Then

                            Dim ReportDocument As ReportDocument = New rptw24vertlaser

                            _vmw2.PrintW2LaserGenerated(ReportDocument)

                        End If

                    End If

                    ' Moves to the next entry; the loop ends when the index reaches the list
                    ' count.
                    myPosition = myPosition + 1

                End While

            End If

            ' ***
            ' ***                 Set W-2 data records as printed
            ' ***

            k = 0
            ' Marks every W-2 entry in lstSSN as printed once all printing above is done, whether
            ' or not any copy was checked. An empty list marks nothing.
            While k <> lstSSN.Items.Count

                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                ' SetPrintedW2 takes only the recipient and transaction keys, not the company key.
                _vmw2.SetPrintedW2(Me.txtRecipId.Text, Me.txtTrans.Text)

                k = k + 1

            End While

        End If ' print W-2 section

        ' ***
        ' ***                End of Print W-2 Section
        ' ***

        '
        ' Print any 1099B forms (99B, 99B-L1, 99B-L2, 99B-L3)
        '
        ' ***
        ' ***                Start of Print Form 1099B Section
        ' ***

        If Me.opt99B.Checked And Me.opt1096.CheckState = CheckState.Unchecked Then

            ' A, copy A
            myTotal = lstSSN.Items.Count
            ' The 1099-B section runs when opt99B is checked and opt1096 is unchecked. It covers
            ' copies A, B and C, each with a pair path and a one-entry path.
            myPosition = 0

            ' Pair path for 1099-B copy A, requiring the 2-up layout, two or more entries and
            ' chkA.
            If opt2Up.Checked And myTotal > 1 And chkA.CheckState = CheckState.Checked Then

                ' Entries are rounded up to whole sheets: 2 entries give 1.1, so 1 sheet; 3
                ' entries give 1.6, so 2 sheets.
                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0

                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        ' Prepare1099B takes the same three keys as the W-2 prepare, read from the
                        ' text boxes set just above.
                        _vm1099B.Prepare1099B(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    ' Copy A prints only on preprinted paper here; the laser option sends nothing
                    ' for it.
                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99b_a_pre

                        _vm1099B.Print1099BPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    End If

                    ' Moves on by the two slots just filled.
                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'b, copy b
            myTotal = lstSSN.Items.Count
            myPosition = 0
            ' Pair path for 1099-B copy B.
            If opt2Up.Checked And myTotal > 1 And chkB.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vm1099B.Prepare1099B(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    ' In the 1099-B section the masked-number step belongs to copy B. It runs once
                    ' per sheet, after preparing and before the print.
                    If optYes.Checked Then

                        _vm1099B.PrintLast4SSN()

                    End If

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99b_b_pre

                        _vm1099B.Print1099BPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        ' Laser copy B sends rpt99b_b_laser through the laser call, with no
                        ' offsets.
                        Dim ReportDocument As ReportDocument = New rpt99b_b_laser

                        _vm1099B.Print1099BLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count
            myPosition = 0

            ' Pair path for 1099-B copy C; this copy carries the totals step in this section.
            If opt2Up.Checked And myTotal > 1 And chkC.CheckState = CheckState.Checked Then
                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1
                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()
                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next
                    k = 0
                    While k <> lstTemp.Items.Count
                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))
                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))
                        _vm1099B.Prepare1099B(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)
                        k = k + 1
                    End While

                    If chkTotal.Checked = True Then
                        ' Compares the key of the last entry prepared on this sheet with
                        ' _vm.ValueOfTransIdForTotals.
                        If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then
                            k = 0
                            While k <> lstSSN.Items.Count

                                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                                ' Every lstSSN entry is combined, with txtRecipId and txtTrans
                                ' overwritten as the loop goes.
                                _vm1099B.Combined1099B(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                                k = k + 1

                            End While
                            ' PrintTotal receives the company key and the key of the last lstSSN
                            ' entry, which the loop left in txtTrans.
                            _vm1099B.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)
                        End If
                    End If

                    ' Copy C prints after the totals step.
                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99b_c_pre

                        _vm1099B.Print1099BPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99b_c_laser

                        _vm1099B.Print1099BLaserGenerated(ReportDocument)

                    End If
                    myPosition = myPosition + LoopVar2
                    LoopVar1 = LoopVar1 + 1
                End While
            End If

            ' If only one SSN was selected -
            ' Print only on one 1099-b form

            ' Start Print 1099-B A, Copy A

            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-B copy A. It has no opt2Up test, so a lone entry prints here
            ' under any layout. With opt2Up cleared and two or more entries, neither this path nor
            ' the pair path prints.
            If myTotal = 1 And chkA.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099B.Prepare1099B(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                ' The second-form step runs only when chkSecondForm is checked, before the print.
                If chkSecondForm.Checked Then
                    _vm1099B.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If optPreprinted.Checked Then

                    ' The one-entry copy A prints only when preprinted is checked.
                    Dim ReportDocument As ReportDocument = New rpt99b_a_pre

                    _vm1099B.Print1099BPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                End If

            End If

            ' b, copy B
            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-B copy B.
            If myTotal = 1 And chkB.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099B.Prepare1099B(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                ' The order here is masked-number step, then second form, then the print.
                If optYes.Checked Then

                    _vm1099B.PrintLast4SSN()

                End If

                If chkSecondForm.Checked Then
                    _vm1099B.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99b_b_pre

                    _vm1099B.Print1099BPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99b_b_laser

                    _vm1099B.Print1099BLaserGenerated(ReportDocument)

                End If

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-B copy C, with the totals step.
            If myTotal = 1 And chkC.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099B.Prepare1099B(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then
                    _vm1099B.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If chkTotal.Checked = True Then

                    ' With one entry, the key compared is that entry's own.
                    If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                        k = 0
                        While k <> lstSSN.Items.Count

                            Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                            Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                            _vm1099B.Combined1099B(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                            k = k + 1

                        End While

                        ' PrintTotal follows a combine loop that runs once, over the single entry.
                        _vm1099B.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                    End If

                End If

                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99b_c_pre

                    _vm1099B.Print1099BPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99b_c_laser

                    _vm1099B.Print1099BLaserGenerated(ReportDocument)

                End If

            End If


            ' ***
            ' ***                 Set 1099B data records as printed
            ' ***


            k = 0
            ' Marks every listed entry as printed for 1099-B, after all copies are done.
            While k <> lstSSN.Items.Count
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))
                _vm1099B.SetPrinted99B(Me.txtRecipId.Text, Me.txtTrans.Text)
                k = k + 1
            End While

            ' ***
            ' ***                 End of Print Form 1099-b Section
            ' ***

        End If

        '
        ' Print any 1099DIV forms (99DIV, 99DIV-L1, 99DIV-L2, 99DIV-L3)
        '
        ' ***
        ' ***                Start of Print Form 1099div Section
        ' ***
        If Me.opt99DIV.Checked And Me.opt1096.CheckState = CheckState.Unchecked Then

            ' A, copy A
            myTotal = lstSSN.Items.Count
            ' The 1099-DIV section mirrors 1099-B: copies A, B and C, gated on opt99DIV checked
            ' and opt1096 unchecked.
            myPosition = 0

            ' Pair path for 1099-DIV copy A.
            If opt2Up.Checked And myTotal > 1 And chkA.CheckState = CheckState.Checked Then

                ' 6 entries give 3.1, so 3 sheets of two.
                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0

                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        ' Prepare1099Div runs once per buffered entry before the sheet prints.
                        _vm1099Div.Prepare1099Div(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If optPreprinted.Checked Then

                        ' This declaration uses the concrete report type rather than
                        ' ReportDocument; the same print call receives it either way.
                        Dim ReportDocument As New rpt99div_a_pre

                        _vm1099Div.Print1099DivPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    End If

                    ' Moves on to the next pair of entries.
                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'b, copy b
            myTotal = lstSSN.Items.Count
            myPosition = 0
            ' Pair path for 1099-DIV copy B.
            If opt2Up.Checked And myTotal > 1 And chkB.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vm1099Div.Prepare1099Div(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    ' In the 1099-DIV section the masked-number step belongs to copy B, once per
                    ' sheet.
                    If optYes.Checked Then

                        _vm1099Div.PrintLast4SSN()

                    End If

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99div_b_pre

                        _vm1099Div.Print1099DivPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        ' Laser copy B sends rpt99div_b_laser without offsets.
                        Dim ReportDocument As ReportDocument = New rpt99div_b_laser

                        _vm1099Div.Print1099DivLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count
            myPosition = 0

            ' Pair path for 1099-DIV copy C, which carries the totals step.
            If opt2Up.Checked And myTotal > 1 And chkC.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vm1099Div.Prepare1099Div(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If chkTotal.Checked = True Then

                        ' Tests the last prepared entry's key against _vm.ValueOfTransIdForTotals,
                        ' once per sheet.
                        If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                            k = 0
                            ' The combine loop runs over the whole list, not just this sheet's
                            ' pair.
                            While k <> lstSSN.Items.Count

                                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))

                                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                                _vm1099Div.Combined1099Div(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                                k = k + 1

                            End While

                            ' PrintTotal gets the final list entry's key, left in txtTrans by the
                            ' loop.
                            _vm1099Div.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                        End If

                    End If

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99div_c_pre

                        _vm1099Div.Print1099DivPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99div_c_laser

                        _vm1099Div.Print1099DivLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            ' If only one SSN was selected -
            ' Print only on one 1099-div form

            ' Start Print 1099-div A, Copy A

            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-DIV copy A; no layout test, so it runs under any layout.
            If myTotal = 1 And chkA.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099Div.Prepare1099Div(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then
                    _vm1099Div.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If optPreprinted.Checked Then

                    ' Concrete-typed report declaration, passed to the same preprinted print call.
                    Dim ReportDocument As New rpt99div_a_pre

                    _vm1099Div.Print1099DivPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                End If

            End If

            ' b, copy B
            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-DIV copy B.
            If myTotal = 1 And chkB.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099Div.Prepare1099Div(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                ' The masked-number step runs before the second-form step and the print.
                If optYes.Checked Then

                    _vm1099Div.PrintLast4SSN()

                End If

                If chkSecondForm.Checked Then
                    _vm1099Div.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99div_b_pre

                    _vm1099Div.Print1099DivPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99div_b_laser

                    _vm1099Div.Print1099DivLaserGenerated(ReportDocument)

                End If

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-DIV copy C, with totals.
            If myTotal = 1 And chkC.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099Div.Prepare1099Div(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then
                    _vm1099Div.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If chkTotal.Checked = True Then

                    ' With one entry, the test compares that entry's own key.
                    If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                        k = 0
                        While k <> lstSSN.Items.Count

                            Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                            Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                            _vm1099Div.Combined1099Div(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                            k = k + 1

                        End While

                        ' PrintTotal after one combine pass.
                        _vm1099Div.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                    End If

                End If

                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99div_c_pre

                    _vm1099Div.Print1099DivPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99div_c_laser

                    _vm1099Div.Print1099DivLaserGenerated(ReportDocument)

                End If

            End If


            ' ***
            ' ***                 Set 1099div data records as printed
            ' ***

            k = 0
            ' Marks every 1099-DIV entry as printed.
            While k <> lstSSN.Items.Count
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))
                ' SetPrinted99Div takes the recipient and transaction keys only.
                _vm1099Div.SetPrinted99Div(Me.txtRecipId.Text, Me.txtTrans.Text)
                k = k + 1
            End While

            ' ***
            ' ***                 End of Print Form 1099div Section
            ' ***

        End If

        '
        ' Print any 1099INT forms (99INT, 99INT-L1, 99INT-L2, 99INT-L3)
        '
        ' ***
        ' ***                Start of Print Form 1099int Section
        ' ***
        If Me.opt99INT.Checked And Me.opt1096.CheckState = CheckState.Unchecked Then

            ' A, copy A
            myTotal = lstSSN.Items.Count
            ' The 1099-INT section follows the same pattern for copies A, B and C, gated on
            ' opt99INT checked and opt1096 unchecked.
            myPosition = 0

            ' Pair path for 1099-INT copy A.
            If opt2Up.Checked And myTotal > 1 And chkA.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0

                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        ' Prepare1099Int takes the company, recipient and transaction keys from
                        ' the text boxes.
                        _vm1099Int.Prepare1099Int(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    ' Copy A prints only on preprinted paper.
                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99int_a_pre

                        _vm1099Int.Print1099IntPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'b, copy b
            myTotal = lstSSN.Items.Count
            myPosition = 0
            ' Pair path for 1099-INT copy B.
            If opt2Up.Checked And myTotal > 1 And chkB.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vm1099Int.Prepare1099Int(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If optYes.Checked Then

                        ' The masked-number step for 1099-INT copy B, once per sheet.
                        _vm1099Int.PrintLast4SSN()

                    End If

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99int_b_pre

                        _vm1099Int.Print1099IntPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        ' Laser copy B sends rpt99int_b_laser.
                        Dim ReportDocument As ReportDocument = New rpt99int_b_laser

                        _vm1099Int.Print1099IntLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count
            myPosition = 0

            ' Pair path for 1099-INT copy C, with totals.
            If opt2Up.Checked And myTotal > 1 And chkC.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vm1099Int.Prepare1099Int(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If chkTotal.Checked = True Then

                        ' Compares the key of the sheet's last prepared entry.
                        If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                            k = 0
                            While k <> lstSSN.Items.Count

                                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))

                                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                                _vm1099Int.Combined1099Int(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                                k = k + 1

                            End While

                            ' PrintTotal receives the last list entry's key.
                            _vm1099Int.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                        End If

                    End If

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99int_c_pre

                        _vm1099Int.Print1099IntPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99int_c_laser

                        _vm1099Int.Print1099IntLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            ' If only one SSN was selected -
            ' Print only on one 1099-int form

            ' Start Print 1099-int A, Copy A

            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-INT copy A; no layout test.
            If myTotal = 1 And chkA.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099Int.Prepare1099Int(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then
                    _vm1099Int.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99int_a_pre

                    _vm1099Int.Print1099IntPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                End If

            End If

            ' b, copy B
            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-INT copy B.
            If myTotal = 1 And chkB.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099Int.Prepare1099Int(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If optYes.Checked Then

                    _vm1099Int.PrintLast4SSN()

                End If

                If chkSecondForm.Checked Then
                    _vm1099Int.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If optPreprinted.Checked Then

                    ' Concrete-typed report declaration for copy B on preprinted paper.
                    Dim ReportDocument As New rpt99int_b_pre

                    _vm1099Int.Print1099IntPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99int_b_laser

                    _vm1099Int.Print1099IntLaserGenerated(ReportDocument)

                End If

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-INT copy C, with totals.
            If myTotal = 1 And chkC.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099Int.Prepare1099Int(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then
                    _vm1099Int.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If chkTotal.Checked = True Then

                    ' Compares the lone entry's key with _vm.ValueOfTransIdForTotals.
                    If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                        k = 0
                        While k <> lstSSN.Items.Count

                            Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                            Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                            _vm1099Int.Combined1099Int(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                            k = k + 1

                        End While

                        _vm1099Int.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                    End If

                End If

                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99int_c_pre

                    _vm1099Int.Print1099IntPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99int_c_laser

                    _vm1099Int.Print1099IntLaserGenerated(ReportDocument)

                End If

            End If


            ' ***
            ' ***                 Set 1099int data records as printed
            ' ***

            k = 0
            ' Marks every 1099-INT entry as printed.
            While k <> lstSSN.Items.Count
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))
                _vm1099Int.SetPrinted99Int(Me.txtRecipId.Text, Me.txtTrans.Text)
                k = k + 1
            End While
            ' ***
            ' ***                 End of Print Form 1099int Section
            ' ***

        End If
        '
        ' Print any 1099MISC forms (99MISC, 99MISC-L1, 99MISC-L2, 99MISC-L3)
        '
        ' ***
        ' ***                Start of Print Form 1099misc Section
        ' ***
        If Me.opt99MISC.Checked And Me.opt1096.CheckState = CheckState.Unchecked Then

            ' A, copy A
            myTotal = lstSSN.Items.Count
            ' The 1099-MISC section runs when opt99MISC is checked and opt1096 is unchecked. It
            ' handles copies A, B, C, 1, 2 and B2.
            myPosition = 0

            ' The 1099-MISC pair paths do not test opt2Up, so two or more entries print in pairs
            ' under any layout. AndAlso skips the checkbox test when there are too few entries.
            If myTotal > 1 AndAlso chkA.CheckState = CheckState.Checked Then

                ' 8 entries give 4.1, so 4 sheets.
                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0

                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        ' Prepare1099Misc takes the company, recipient and transaction keys.
                        _vm1099Misc.Prepare1099Misc(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    ' Copy A prints only on preprinted paper.
                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99misc_a_pre

                        _vm1099Misc.Print1099MiscPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'b, copy b
            myTotal = lstSSN.Items.Count
            myPosition = 0
            ' Pair path for 1099-MISC copy B.
            If myTotal > 1 AndAlso chkB.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vm1099Misc.Prepare1099Misc(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If optYes.Checked Then

                        ' The masked-number step for 1099-MISC copy B.
                        _vm1099Misc.PrintLast4SSN()

                    End If

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99misc_b_pre

                        _vm1099Misc.Print1099MiscPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        ' Laser copy B sends rpt99misc_b_lazer through the laser call.
                        Dim ReportDocument As ReportDocument = New rpt99misc_b_lazer

                        _vm1099Misc.Print1099MiscLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count
            myPosition = 0

            ' Pair path for 1099-MISC copy C, with totals.
            If myTotal > 1 AndAlso chkC.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vm1099Misc.Prepare1099Misc(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If chkTotal.Checked = True Then

                        ' Compares the last prepared entry's key with _vm.ValueOfTransIdForTotals.
                        If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                            k = 0
                            While k <> lstSSN.Items.Count

                                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))

                                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                                _vm1099Misc.Combined1099Misc(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                                k = k + 1

                            End While

                            ' PrintTotal receives the key that the combine loop left in txtTrans.
                            _vm1099Misc.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                        End If

                    End If

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99misc_c_pre

                        _vm1099Misc.Print1099MiscPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99misc_c_lazer

                        _vm1099Misc.Print1099MiscLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            ' The copy 1 block reloads the count and position just as the lettered copies do.
            myTotal = lstSSN.Items.Count
            myPosition = 0

            ' Pair path for 1099-MISC copy 1, keyed on chk1.
            If myTotal > 1 AndAlso chk1.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vm1099Misc.Prepare1099Misc(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99misc_c_pre

                        _vm1099Misc.Print1099MiscPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        ' Laser copy 1 sends rpt99misc_1_lazer.
                        Dim ReportDocument As ReportDocument = New rpt99misc_1_lazer

                        _vm1099Misc.Print1099MiscLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            ' The copy 2 block reloads the count and position.
            myTotal = lstSSN.Items.Count
            myPosition = 0

            ' Pair path for 1099-MISC copy 2, keyed on chk2.
            If myTotal > 1 AndAlso chk2.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vm1099Misc.Prepare1099Misc(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99misc_b_pre

                        _vm1099Misc.Print1099MiscPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        ' Laser copy 2 sends rpt99misc_2_lazer.
                        Dim ReportDocument As ReportDocument = New rpt99misc_2_lazer

                        _vm1099Misc.Print1099MiscLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            ' If only one SSN was selected -
            ' Print only on one 1099-misc form

            ' Start Print 1099misc A, Copy A
            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-MISC copy A. The count test has no layout check, but the
            ' print below does.
            If myTotal = 1 AndAlso chkA.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099Misc.Prepare1099Misc(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then
                    _vm1099Misc.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                ' Prints only with both the 2-up layout and preprinted paper. Otherwise the entry
                ' is prepared, and possibly passed to PrintOnSecondForm, with no copy A print.
                If opt2Up.Checked AndAlso optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99misc_a_pre

                    _vm1099Misc.Print1099MiscPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text,
                                                            Me.txtTwipLeftRight.Text, PreprintedW2)

                End If

            End If

            ' b, copy B
            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-MISC copy B.
            If myTotal = 1 AndAlso chkB.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099Misc.Prepare1099Misc(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If optYes.Checked Then

                    _vm1099Misc.PrintLast4SSN()

                End If

                If chkSecondForm.Checked Then
                    _vm1099Misc.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                ' The one-entry 1099-MISC prints sit inside an opt2Up test, unlike the 1099-MISC
                ' pair paths.
                If opt2Up.Checked Then
                    If optPreprinted.Checked Then
                        Dim ReportDocument As ReportDocument = New rpt99misc_b_pre

                        _vm1099Misc.Print1099MiscPreprinted(ReportDocument, Me.txtTwipUpDown1.Text,
                                                            Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)
                    ElseIf optLaser.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99misc_b_lazer

                        _vm1099Misc.Print1099MiscLaserGenerated(ReportDocument)

                    End If

                End If

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-MISC copy C, with totals.
            If myTotal = 1 AndAlso chkC.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099Misc.Prepare1099Misc(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then
                    _vm1099Misc.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If chkTotal.Checked = True Then

                    ' Compares the lone entry's key with _vm.ValueOfTransIdForTotals.
                    If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                        k = 0
                        While k <> lstSSN.Items.Count

                            Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                            Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                            _vm1099Misc.Combined1099Misc(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                            k = k + 1

                        End While

                        _vm1099Misc.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                    End If

                End If

                ' The copy C print also requires the 2-up layout.
                If opt2Up.Checked Then
                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99misc_c_pre

                        _vm1099Misc.Print1099MiscPreprinted(ReportDocument, Me.txtTwipUpDown1.Text,
                                                            Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99misc_c_lazer

                        _vm1099Misc.Print1099MiscLaserGenerated(ReportDocument)

                    End If
                End If

            End If

            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-MISC copy 1.
            If myTotal = 1 AndAlso chk1.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099Misc.Prepare1099Misc(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then
                    _vm1099Misc.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                ' Copy 1 prints only under the 2-up layout.
                If opt2Up.Checked Then
                    If optPreprinted.Checked Then
                        Dim ReportDocument As ReportDocument = New rpt99misc_c_pre

                        _vm1099Misc.Print1099MiscPreprinted(ReportDocument, Me.txtTwipUpDown1.Text,
                                                            Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99misc_1_lazer

                        _vm1099Misc.Print1099MiscLaserGenerated(ReportDocument)

                    End If

                End If


            End If

            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-MISC copy 2.
            If myTotal = 1 AndAlso chk2.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099Misc.Prepare1099Misc(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then
                    _vm1099Misc.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If opt2Up.Checked Then
                    If optPreprinted.Checked Then
                        Dim ReportDocument As ReportDocument = New rpt99misc_b_pre

                        _vm1099Misc.Print1099MiscPreprinted(ReportDocument, Me.txtTwipUpDown1.Text,
                                                            Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)
                    ElseIf optLaser.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99misc_2_lazer

                        _vm1099Misc.Print1099MiscLaserGenerated(ReportDocument)

                    End If
                End If

            End If

            ' b2, copy B2
            If chkB2.Visible AndAlso chkB2.CheckState = CheckState.Checked Then

                ' Copy B2 runs only when chkB2 is both visible and checked. It prints each entry
                ' alone, whatever the count or layout.
                myPosition = 0
                While myPosition <> lstSSN.Items.Count

                    Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(myPosition).ToString, 9))
                    Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(myPosition).ToString, 3))

                    ' Each entry is prepared on its own, so each print covers one entry.
                    _vm1099Misc.Prepare1099Misc(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)


                    ' No paper-option test here: B2 always sends rpt99misc_b2_lazer through the
                    ' laser call.
                    Dim ReportDocument As ReportDocument = New rpt99misc_b2_lazer

                    _vm1099Misc.Print1099MiscLaserGenerated(ReportDocument)


                    ' Moves to the next entry; the loop ends at the list count.
                    myPosition = myPosition + 1

                End While
            End If

            ' ***
            ' ***                 Set 1099misc data records as printed
            ' ***

            k = 0
            ' Marks every 1099-MISC entry as printed, after all copies including B2.
            While k <> lstSSN.Items.Count

                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))

                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099Misc.SetPrinted99Misc(Me.txtRecipId.Text, Me.txtTrans.Text)

                k = k + 1

            End While

            ' ***
            ' ***                 End of Print Form 1099misc Section
            ' ***

        End If
        '
        ' Print any 1099OID forms .
        '
        ' ***
        ' ***                Start of Print Form 1099OID Section
        ' ***
        If Me.opt99OID.Checked And Me.opt1096.CheckState = CheckState.Unchecked Then

            ' A, copy A
            myTotal = lstSSN.Items.Count
            ' The 1099-OID section handles copies A, B and C, gated on opt99OID checked and
            ' opt1096 unchecked.
            myPosition = 0

            ' Pair path for 1099-OID copy A.
            If opt2Up.Checked And myTotal > 1 And chkA.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0

                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        ' Prepare1099Oid takes the company, recipient and transaction keys.
                        _vm1099Oid.Prepare1099Oid(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    ' Copy A prints only on preprinted paper on this path.
                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99oid_a_pre

                        _vm1099Oid.Print1099OidPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'b, copy b
            myTotal = lstSSN.Items.Count
            myPosition = 0
            ' Pair path for 1099-OID copy B.
            If opt2Up.Checked And myTotal > 1 And chkB.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vm1099Oid.Prepare1099Oid(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If optYes.Checked Then

                        ' _vm1099OId and _vm1099Oid differ only in letter case. Visual Basic
                        ' identifiers are case-insensitive, so both name the same field.
                        _vm1099OId.PrintLast4SSN()

                    End If

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99oid_b_pre

                        _vm1099Oid.Print1099OidPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        ' Laser copy B sends rpt99oid_b_laser.
                        Dim ReportDocument As ReportDocument = New rpt99oid_b_laser

                        _vm1099Oid.Print1099OidLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count
            myPosition = 0

            ' Pair path for 1099-OID copy C, with totals.
            If opt2Up.Checked And myTotal > 1 And chkC.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vm1099Oid.Prepare1099Oid(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If chkTotal.Checked = True Then

                        ' Compares the last prepared entry's key, once per sheet.
                        If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                            k = 0
                            While k <> lstSSN.Items.Count

                                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))

                                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                                ' This differently cased name refers to the same field as
                                ' _vm1099Oid.
                                _vm1099OId.Combined1099Oid(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                                k = k + 1

                            End While

                            ' PrintTotal receives the last list entry's key.
                            _vm1099Oid.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                        End If

                    End If

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99oid_c_pre

                        _vm1099Oid.Print1099OidPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99oid_c_laser

                        _vm1099Oid.Print1099OidLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            ' ***
            ' Start Print 1099OID A, Copy A
            ' If only ONE SSN was selected -
            ' Print only on one 1099OID form

            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-OID copy A. There is no layout or paper test; it always uses
            ' the preprinted report.
            If myTotal = 1 And chkA.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099Oid.Prepare1099Oid(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then
                    _vm1099Oid.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                Dim ReportDocument As ReportDocument = New rpt99oid_a_pre

                _vm1099Oid.Print1099OidPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

            End If

            ' b, copy B
            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-OID copy B.
            If myTotal = 1 And chkB.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099Oid.Prepare1099Oid(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If optYes.Checked Then

                    ' The masked-number step, then the second-form step, then the print.
                    _vm1099OId.PrintLast4SSN()

                End If

                If chkSecondForm.Checked Then
                    _vm1099OId.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99oid_b_pre

                    _vm1099Oid.Print1099OidPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99oid_b_laser

                    _vm1099Oid.Print1099OidLaserGenerated(ReportDocument)

                End If

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-OID copy C, with totals.
            If myTotal = 1 And chkC.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099Oid.Prepare1099Oid(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then
                    _vm1099Oid.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If chkTotal.Checked = True Then

                    ' Compares the lone entry's key with _vm.ValueOfTransIdForTotals.
                    If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                        k = 0
                        While k <> lstSSN.Items.Count

                            Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                            Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                            _vm1099OId.Combined1099Oid(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                            k = k + 1

                        End While

                        ' PrintTotal after one combine pass.
                        _vm1099OId.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                    End If

                End If

                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99oid_c_pre

                    _vm1099Oid.Print1099OidPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99oid_c_laser

                    _vm1099Oid.Print1099OidLaserGenerated(ReportDocument)

                End If

            End If

            ' ***
            ' ***                 Set 1099OID data records as printed
            ' ***

            k = 0
            While k <> lstSSN.Items.Count

                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))
                ' Marks every 1099-OID entry as printed.
                _vm1099Oid.SetPrinted99Oid(Me.txtRecipId.Text, Me.txtTrans.Text)
                k = k + 1
            End While

            ' ***
            ' ***                 End of Print Form 1099OID Section
            ' ***

        End If

        '
        ' ***
        ' ***                Start of Print Form 1099R Section
        ' ***

        If Me.opt99R.Checked And Me.opt1096.CheckState = CheckState.Unchecked Then

            ' A, copy A
            myTotal = lstSSN.Items.Count
            ' The 1099-R section handles copies A, B, C and D, like W-2, with totals on copy D.
            myPosition = 0

            ' Pair path for 1099-R copy A.
            If opt2Up.Checked And myTotal > 1 And chkA.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count
                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))
                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))
                        _vm1099R.Prepare1099R(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)
                        k = k + 1
                    End While

                    ' The pair copy A prints through the preprinted report with no paper-option
                    ' test.
                    Dim ReportDocument As ReportDocument = New rpt99r_a_pre
                    _vm1099R.Print1099rPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'b, copy b
            myTotal = lstSSN.Items.Count
            myPosition = 0
            ' Pair path for 1099-R copy B; there is no masked-number step on this copy.
            If opt2Up.Checked And myTotal > 1 And chkB.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vm1099R.Prepare1099R(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    ' Preprinted is tested first, then laser; with neither checked, nothing
                    ' prints.
                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99r_b_pre

                        _vm1099R.Print1099rPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99r_b_laser

                        _vm1099R.Print1099RLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count
            myPosition = 0

            ' Pair path for 1099-R copy C.
            If opt2Up.Checked And myTotal > 1 And chkC.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vm1099R.Prepare1099R(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    ' In the 1099-R section the masked-number step belongs to copy C, not copy B.
                    If optYes.Checked Then

                        _vm1099R.PrintLast4SSN()

                    End If

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99r_c_pre

                        _vm1099R.Print1099rPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99r_c_laser

                        _vm1099R.Print1099RLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'd, copy D
            myTotal = lstSSN.Items.Count
            myPosition = 0
            ' Pair path for 1099-R copy D, which carries the totals step.
            If opt2Up.Checked And myTotal > 1 And chkD.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vm1099R.Prepare1099R(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If chkTotal.Checked = True Then

                        ' Compares the last prepared entry's key with _vm.ValueOfTransIdForTotals.
                        If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                            k = 0
                            While k <> lstSSN.Items.Count

                                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))
                                ' Combined1099R is called for every listed entry.
                                _vm1099R.Combined1099R(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                                k = k + 1

                            End While
                            ' PrintTotal receives the final list entry's key.
                            _vm1099R.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                        End If

                    End If

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99r_d_pre

                        _vm1099R.Print1099rPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt99r_d_laser

                        _vm1099R.Print1099RLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            ' If only one SSN was selected -
            ' Print only on one 1099-R form

            ' Start Print 1099-R A, Copy A

            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-R copy A; no layout test.
            If myTotal = 1 And chkA.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099R.Prepare1099R(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then
                    _vm1099R.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                ' Always uses the preprinted report; the paper option is not tested.
                Dim ReportDocument As ReportDocument = New rpt99r_a_pre
                _vm1099R.Print1099rPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

            End If

            ' b, copy B
            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-R copy B, with second form but no masked-number step.
            If myTotal = 1 And chkB.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099R.Prepare1099R(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then
                    _vm1099R.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99r_b_pre

                    _vm1099R.Print1099rPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99r_b_laser

                    _vm1099R.Print1099RLaserGenerated(ReportDocument)

                End If

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-R copy C.
            If myTotal = 1 And chkC.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099R.Prepare1099R(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                ' The masked-number step runs before the second-form step.
                If optYes.Checked Then

                    _vm1099R.PrintLast4SSN()

                End If

                If chkSecondForm.Checked Then
                    _vm1099R.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99r_c_pre

                    _vm1099R.Print1099rPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99r_c_laser

                    _vm1099R.Print1099RLaserGenerated(ReportDocument)

                End If

            End If

            ' d, copy D
            myTotal = lstSSN.Items.Count

            ' One-entry path for 1099-R copy D, with totals.
            If myTotal = 1 And chkD.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1099R.Prepare1099R(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then
                    _vm1099R.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If chkTotal.Checked = True Then

                    ' Compares the lone entry's key with _vm.ValueOfTransIdForTotals.
                    If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                        k = 0
                        While k <> lstSSN.Items.Count

                            Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                            Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                            _vm1099R.Combined1099R(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                            k = k + 1

                        End While

                        ' PrintTotal after one combine pass.
                        _vm1099R.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                    End If

                End If

                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99r_d_pre

                    _vm1099R.Print1099rPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt99r_d_laser

                    _vm1099R.Print1099RLaserGenerated(ReportDocument)

                End If

            End If

            ' ***
            ' ***                 Set 1099R data records as printed
            ' ***

            k = 0
            While k <> lstSSN.Items.Count

                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))

                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                ' Marks every 1099-R entry as printed.
                _vm1099R.SetPrinted99R(Me.txtRecipId.Text, Me.txtTrans.Text)

                k = k + 1

            End While

        End If
        ' ***
        ' ***                End of Print Form 1099R Section
        ' ***

        '
        ' ***
        ' ***                 Start of Print W-2G Section
        ' ***

        If Me.optW2G.Checked And Me.opt1096.CheckState = CheckState.Unchecked Then
            ' A, copy A
            myTotal = lstSSN.Items.Count
            ' The W-2G section handles copies A, B, C, D, 1 and 2. It has no masked-number step
            ' and no second-form step anywhere.
            myPosition = 0

            ' Pair path for W-2G copy A.
            If opt2Up.Checked And myTotal > 1 And chkA.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0

                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        ' PrepareW2g takes the company, recipient and transaction keys.
                        _vmW2G.PrepareW2g(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While
                    ' The pair copy A uses the preprinted report with no paper-option test.
                    Dim ReportDocument As ReportDocument = New rptw2g_a_pre

                    _vmW2G.PrintW2gPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'b, copy b
            myTotal = lstSSN.Items.Count
            myPosition = 0
            ' Pair path for W-2G copy B.
            If opt2Up.Checked And myTotal > 1 And chkB.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vmW2G.PrepareW2g(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rptw2g_b_pre

                        _vmW2G.PrintW2gPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then
                        ' Laser copy B sends rptw2g_b_lazer.
                        Dim ReportDocument As ReportDocument = New rptw2g_b_lazer

                        _vmW2G.PrintW2gLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count
            myPosition = 0

            ' Pair path for W-2G copy C.
            If opt2Up.Checked And myTotal > 1 And chkC.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vmW2G.PrepareW2g(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rptw2g_b_pre

                        _vmW2G.PrintW2gPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        ' Laser copy C sends rptw2g_c_lazer.
                        Dim ReportDocument As ReportDocument = New rptw2g_c_lazer

                        _vmW2G.PrintW2gLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'd, copy D
            myTotal = lstSSN.Items.Count
            myPosition = 0

            ' Pair path for W-2G copy D, which carries the totals step on the pair path.
            If opt2Up.Checked And myTotal > 1 And chkD.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vmW2G.PrepareW2g(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If chkTotal.Checked = True Then

                        ' Compares the last prepared entry's key, once per sheet.
                        If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                            k = 0
                            While k <> lstSSN.Items.Count

                                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))
                                ' CombinedW2g is called for every listed entry.
                                _vmW2G.CombinedW2g(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                                k = k + 1

                            End While
                            ' PrintTotal receives the final list entry's key.
                            _vmW2G.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                        End If

                    End If

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rptw2g_d_pre

                        _vmW2G.PrintW2gPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        Dim ReportDocument As ReportDocument = New rptw2g_d_lazer

                        _vmW2G.PrintW2gLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            ' 1, copy 1
            myTotal = lstSSN.Items.Count
            myPosition = 0

            ' Pair path for W-2G copy 1, with no totals step.
            If opt2Up.Checked And myTotal > 1 And chk1.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vmW2G.PrepareW2g(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rptw2g_d_pre

                        _vmW2G.PrintW2gPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        ' Laser copy 1 sends rptw2g_1_lazer.
                        Dim ReportDocument As ReportDocument = New rptw2g_1_lazer

                        _vmW2G.PrintW2gLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            ' 2, copy 2
            myTotal = lstSSN.Items.Count
            myPosition = 0

            ' Pair path for W-2G copy 2.
            If opt2Up.Checked And myTotal > 1 And chk2.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vmW2G.PrepareW2g(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rptw2g_b_pre

                        _vmW2G.PrintW2gPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        ' Laser copy 2 sends rptw2g_2_lazer.
                        Dim ReportDocument As ReportDocument = New rptw2g_2_lazer

                        _vmW2G.PrintW2gLaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If
            ' If only one SSN was selected -
            ' Print only on one w-2g form

            ' Start Print w-2g A, Copy A
            myTotal = lstSSN.Items.Count

            ' One-entry path for W-2G copy A; no layout test.
            If myTotal = 1 And chkA.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vmW2G.PrepareW2g(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                ' Always uses the preprinted report; the paper option is not tested.
                Dim ReportDocument As ReportDocument = New rptw2g_a_pre

                _vmW2G.PrintW2gPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

            End If

            ' b, copy B
            myTotal = lstSSN.Items.Count

            ' One-entry path for W-2G copy B.
            If myTotal = 1 And chkB.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vmW2G.PrepareW2g(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rptw2g_b_pre

                    _vmW2G.PrintW2gPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rptw2g_b_lazer

                    _vmW2G.PrintW2gLaserGenerated(ReportDocument)

                End If

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count

            ' One-entry path for W-2G copy C.
            If myTotal = 1 And chkC.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vmW2G.PrepareW2g(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rptw2g_b_pre

                    _vmW2G.PrintW2gPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rptw2g_c_lazer

                    _vmW2G.PrintW2gLaserGenerated(ReportDocument)

                End If

            End If

            ' d, copy D
            myTotal = lstSSN.Items.Count

            ' One-entry path for W-2G copy D, with totals.
            If myTotal = 1 And chkD.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vmW2G.PrepareW2g(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkTotal.Checked = True Then

                    If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                        k = 0
                        While k <> lstSSN.Items.Count

                            Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                            Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                            _vmW2G.CombinedW2g(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                            k = k + 1

                        End While

                        _vmW2G.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                    End If

                End If

                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rptw2g_d_pre

                    _vmW2G.PrintW2gPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rptw2g_d_lazer

                    _vmW2G.PrintW2gLaserGenerated(ReportDocument)

                End If

            End If

            ' 1, copy 1
            myTotal = lstSSN.Items.Count

            If myTotal = 1 And chk1.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vmW2G.PrepareW2g(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                ' W-2G's one-entry copies 1 and 2 also carry the totals step. With one matching
                ' entry and copies D, 1 and 2 all checked, PrintTotal runs three times.
                If chkTotal.Checked = True Then

                    ' Compares the lone entry's key with _vm.ValueOfTransIdForTotals.
                    If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                        k = 0
                        While k <> lstSSN.Items.Count

                            Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                            Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                            _vmW2G.CombinedW2g(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                            k = k + 1

                        End While

                        ' PrintTotal for copy 1, after one combine pass.
                        _vmW2G.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                    End If

                End If

                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rptw2g_d_pre

                    _vmW2G.PrintW2gPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rptw2g_1_lazer

                    _vmW2G.PrintW2gLaserGenerated(ReportDocument)

                End If

            End If

            ' 2, copy 2
            myTotal = lstSSN.Items.Count

            If myTotal = 1 And chk2.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vmW2G.PrepareW2g(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                ' The totals step for one-entry copy 2.
                If chkTotal.Checked = True Then

                    If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                        k = 0
                        While k <> lstSSN.Items.Count

                            Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                            Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                            _vmW2G.CombinedW2g(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                            k = k + 1

                        End While

                        _vmW2G.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                    End If

                End If

                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rptw2g_b_pre

                    _vmW2G.PrintW2gPreprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rptw2g_2_lazer

                    _vmW2G.PrintW2gLaserGenerated(ReportDocument)

                End If

            End If
            ' ***
            ' ***                 Set W-2g data records as printed
            ' ***
            k = 0
            While k <> lstSSN.Items.Count

                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))

                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                ' Marks every W-2G entry as printed.
                _vmW2G.SetPrintedW2g(Me.txtRecipId.Text, Me.txtTrans.Text)

                k = k + 1

            End While

        End If

        ' ***
        ' ***                 End of Print W-2g Section
        ' ***

        '
        ' ***
        ' ***                Start of Print Form 5498 Section
        ' ***

        If Me.opt5498.Checked And Me.opt1096.CheckState = CheckState.Unchecked Then

            ' A, copy A
            myTotal = lstSSN.Items.Count
            ' The 5498 section handles copies A, B and C, gated on opt5498 checked and opt1096
            ' unchecked.
            myPosition = 0

            ' Pair path for 5498 copy A.
            If opt2Up.Checked And myTotal > 1 And chkA.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0

                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        ' prepare5498 here and Prepare5498 on the one-entry path differ only in
                        ' case, so they name the same method.
                        _vm5498.prepare5498(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    ' The pair copy A uses the preprinted report with no paper-option test.
                    Dim ReportDocument As ReportDocument = New rpt5498_a_pre

                    _vm5498.Print5498Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'b, copy b
            myTotal = lstSSN.Items.Count
            myPosition = 0
            ' Pair path for 5498 copy B.
            If opt2Up.Checked And myTotal > 1 And chkB.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vm5498.prepare5498(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If optYes.Checked Then

                        ' The masked-number step for 5498 copy B.
                        _vm5498.PrintLast4SSN()

                    End If


                    If optPreprinted.Checked Then
                        Dim ReportDocument As ReportDocument = New rpt5498_b_pre

                        _vm5498.Print5498Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt5498_b_laser

                        _vm5498.Print5498LaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count
            myPosition = 0

            ' Pair path for 5498 copy C, with totals.
            If opt2Up.Checked And myTotal > 1 And chkC.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vm5498.prepare5498(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If chkTotal.Checked = True Then

                        ' Compares the last prepared entry's key with _vm.ValueOfTransIdForTotals.
                        If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                            k = 0
                            While k <> lstSSN.Items.Count

                                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))

                                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                                ' Combined5498 is called for every listed entry.
                                _vm5498.Combined5498(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                                k = k + 1

                            End While

                            ' PrintTotal receives the final list entry's key.
                            _vm5498.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                        End If

                    End If


                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt5498_c_pre

                        _vm5498.Print5498Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt5498_c_laser

                        _vm5498.Print5498LaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If
            ' If only one SSN was selected -
            ' Print only on one 5498 form

            ' Start Print 5498 A, Copy A
            myTotal = lstSSN.Items.Count

            ' One-entry path for 5498 copy A; no layout test.
            If myTotal = 1 And chkA.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm5498.Prepare5498(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then
                    _vm5498.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                ' Always uses the preprinted report.
                Dim ReportDocument As ReportDocument = New rpt5498_a_pre

                _vm5498.Print5498Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

            End If

            ' b, copy B
            myTotal = lstSSN.Items.Count

            ' One-entry path for 5498 copy B.
            If myTotal = 1 And chkB.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm5498.Prepare5498(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If optYes.Checked Then

                    _vm5498.PrintLast4SSN()

                End If

                If chkSecondForm.Checked Then
                    _vm5498.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt5498_b_pre

                    _vm5498.Print5498Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt5498_b_laser

                    _vm5498.Print5498LaserGenerated(ReportDocument)

                End If

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count

            ' One-entry path for 5498 copy C, with totals.
            If myTotal = 1 And chkC.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm5498.Prepare5498(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then
                    _vm5498.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If chkTotal.Checked = True Then

                    ' Compares the lone entry's key.
                    If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                        k = 0
                        While k <> lstSSN.Items.Count

                            Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))

                            Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                            _vm5498.Combined5498(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                            k = k + 1

                        End While

                        ' PrintTotal after one combine pass.
                        _vm5498.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                    End If

                End If


                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt5498_c_pre

                    _vm5498.Print5498Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt5498_c_laser

                    _vm5498.Print5498LaserGenerated(ReportDocument)

                End If

            End If

            ' ***
            ' ***                 Set 5498 data records as printed
            ' ***

            k = 0
            While k <> lstSSN.Items.Count

                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))

                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                ' Marks every 5498 entry as printed.
                _vm5498.SetPrinted5498(Me.txtRecipId.Text, Me.txtTrans.Text)

                k = k + 1

            End While

            ' ***
            ' ***                 End of Print Form 5498 Section
            ' ***

        End If

        '
        ' ***
        ' ***                 Start of Print Form 1098 Section
        ' ***
        '

        If Me.opt98.Checked And Me.opt1096.CheckState = CheckState.Unchecked Then

            ' A, copy A
            myTotal = lstSSN.Items.Count
            ' The 1098 section handles copies A, B and C, gated on opt98 checked and opt1096
            ' unchecked.
            myPosition = 0

            ' Pair path for 1098 copy A.
            If opt2Up.Checked And myTotal > 1 And chkA.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0

                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        ' Prepare1098 takes the company, recipient and transaction keys.
                        _vm1098.Prepare1098(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    ' The pair copy A sends rpt98apre with no paper-option test.
                    Dim ReportDocument As ReportDocument = New rpt98apre

                    _vm1098.Print1098Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'b, copy b
            myTotal = lstSSN.Items.Count
            myPosition = 0
            ' Pair path for 1098 copy B.
            If opt2Up.Checked And myTotal > 1 And chkB.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vm1098.Prepare1098(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If optYes.Checked Then

                        ' The masked-number step for 1098 copy B.
                        _vm1098.PrintLast4SSN()

                    End If

                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt98bpre

                        _vm1098.Print1098Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        ' Laser copy B sends rpt98blaser.
                        Dim ReportDocument As ReportDocument = New rpt98blaser

                        _vm1098.Print1098LaserGenerated(ReportDocument)


                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count
            myPosition = 0

            ' Pair path for 1098 copy C, with totals.
            If opt2Up.Checked And myTotal > 1 And chkC.CheckState = CheckState.Checked Then

                myQuantity = myTotal / 2 + 0.1
                LoopVar1 = 1

                While LoopVar1 <= myQuantity
                    lstTemp.Items.Clear()

                    For LoopVar2 = 0 To 1
                        If (myPosition + LoopVar2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items(myPosition + LoopVar2).ToString)
                        End If
                        myTotal = myTotal - LoopVar2
                    Next

                    k = 0
                    While k <> lstTemp.Items.Count

                        Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items(k).ToString, 9))

                        Me.txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items(k).ToString, 3))

                        _vm1098.Prepare1098(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                        k = k + 1

                    End While

                    If chkTotal.Checked = True Then

                        ' Compares the last prepared entry's key, once per sheet.
                        If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                            k = 0
                            While k <> lstSSN.Items.Count

                                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))

                                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                                _vm1098.Combined1098(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                                k = k + 1

                            End While

                            ' PrintTotal receives the final list entry's key.
                            _vm1098.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                        End If

                    End If


                    If optPreprinted.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt98cpre

                        _vm1098.Print1098Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                    ElseIf optLaser.Checked Then

                        Dim ReportDocument As ReportDocument = New rpt98claser

                        _vm1098.Print1098LaserGenerated(ReportDocument)

                    End If

                    myPosition = myPosition + LoopVar2

                    LoopVar1 = LoopVar1 + 1
                End While

            End If

            ' Start Print 1098 A, Copy A
            myTotal = lstSSN.Items.Count

            ' One-entry path for 1098 copy A; no layout test.
            If myTotal = 1 And chkA.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1098.Prepare1098(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then
                    _vm1098.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                ' Always uses the preprinted report.
                Dim ReportDocument As ReportDocument = New rpt98apre

                _vm1098.Print1098Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

            End If

            ' b, copy B
            myTotal = lstSSN.Items.Count

            ' One-entry path for 1098 copy B.
            If myTotal = 1 And chkB.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1098.Prepare1098(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If optYes.Checked Then

                    _vm1098.PrintLast4SSN()

                End If

                If chkSecondForm.Checked Then
                    _vm1098.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt98bpre

                    _vm1098.Print1098Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt98blaser

                    _vm1098.Print1098LaserGenerated(ReportDocument)

                End If

            End If

            'c, copy C
            myTotal = lstSSN.Items.Count

            ' One-entry path for 1098 copy C, with totals.
            If myTotal = 1 And chkC.CheckState = CheckState.Checked Then

                k = 0
                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))
                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                _vm1098.Prepare1098(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                If chkSecondForm.Checked Then
                    _vm1098.PrintOnSecondForm(Me.txtCompID.Text)
                End If

                If chkTotal.Checked = True Then

                    ' Compares the lone entry's key with _vm.ValueOfTransIdForTotals.
                    If Me.txtTrans.Text = _vm.ValueOfTransIdForTotals Then

                        k = 0
                        While k <> lstSSN.Items.Count

                            Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))

                            Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                            _vm1098.Combined1098(Me.txtCompID.Text, Me.txtRecipId.Text, Me.txtTrans.Text)

                            k = k + 1

                        End While

                        ' PrintTotal after one combine pass.
                        _vm1098.PrintTotal(Me.txtCompID.Text, Me.txtTrans.Text)

                    End If

                End If


                If optPreprinted.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt98cpre

                    _vm1098.Print1098Preprinted(ReportDocument, Me.txtTwipUpDown1.Text, Me.txtTwipUpDown2.Text, Me.txtTwipLeftRight.Text, PreprintedW2)

                ElseIf optLaser.Checked Then

                    Dim ReportDocument As ReportDocument = New rpt98claser

                    _vm1098.Print1098LaserGenerated(ReportDocument)

                End If

            End If

            ' ***
            ' ***                 Set 1098 data records as printed
            ' ***

            k = 0
            While k <> lstSSN.Items.Count

                Me.txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(k).ToString, 9))

                Me.txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(k).ToString, 3))

                ' SetPrinted1098 marks each listed entry as printed, the last step of the method.
                _vm1098.SetPrinted1098(Me.txtRecipId.Text, Me.txtTrans.Text)

                k = k + 1

            End While

            ' ***
            ' ***                 End of Print Form 1098 Section
            ' ***

        End If

    End Sub

#End Region


End Class
