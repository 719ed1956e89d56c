' Prints copies three to a sheet for whichever form the opt98E through opt5498MSA options select,
' for every entry listed in lstSSN, and then marks each listed entry printed. Each form block has
' its own If: it needs its option checked and opt1096 unchecked. Inside it, each ticked copy box
' (chkA, chkB, chkC, and chkD for some forms) drives one pass: a paged pass that feeds lstTemp
' three entries at a time when the list holds more than three, or a single batch otherwise. Each
' entry string is split into a nine-character recipient id and a three-character transaction id,
' written to txtRecipId and txtTrans, and passed with txtCompID to the form's Prepare call before
' a Crystal Reports document for that copy is printed. optPreprinted, optLaser, optYes and
' chkTotal choose the report, an extra PrintLast4Ssn call and an optional totals pass over the
' whole list. The text boxes carry values from step to step, so what each call receives depends on
' the order of the loops.
Imports LanraNix.TaxSoftware.Constants
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.Utilities.TaxSoftwareUtilities
Imports LanraNix.Utilities
Imports LanraNix.Utilities.Extensions
Imports LanraNix.Utilities.View.Controls
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.View.Utils

Partial Friend Class TaxPrint
    Inherits Form

#Region "Methods"
    ''' <summary>
    ''' Runs each form block in turn. Every block tests opt1096.CheckState = Unchecked, so with
    ''' opt1096 checked the method ends without preparing, printing or marking anything. Inside a
    ''' block the order is fixed: paged passes for copies A, B, C (and D where present), then
    ''' single-batch passes in the same copy order, then the loop that marks every entry printed.
    ''' Both passes of a pair test the same reloaded Count3 with &gt; 3 and &lt;= 3, so only one of
    ''' them can run for a given copy.
    ''' </summary>
    Private Sub PrintForm3Up()
        ' Loop index of the final marking loop in the 1098-E block only; every later block counts
        ' that loop with iCount.
        Dim K As Integer
        ' Index in lstSSN of the first entry on the current page. It is reset to 0 before every
        ' copy pass and grows by 3 after each page, so page k starts at index 3 × (k − 1): page 1
        ' at 0, page 2 at 3, page 3 at 6.
        Dim Counter3 As Integer
        ' Entry count, reloaded from lstSSN before each copy pass. Its size picks the paged path
        ' (more than 3) or the single-batch path (3 or fewer), and the paged path derives the page
        ' count from it.
        Dim Count3 As Integer
        ' Number of pages for a paged pass. It comes out as the entry count divided by three and
        ' rounded up, so the pages together always have room for every entry.
        Dim PageNo As Integer
        ' Passed as the last argument of every preprinted print call; this method sets it once, to
        ' False, and never changes it.
        Dim Labels As Boolean
        ' Page counter of the paged loops, running from 1 to PageNo inclusive.
        Dim lCount1 As Integer
        ' Slot on the current page, 0 to 2. The slot loop always leaves it at 3, and that 3 is the
        ' step later added to Counter3.
        Dim lCount2 As Integer
        ' Position in lstTemp while the page's entries are prepared; each prepare loop stops when
        ' it equals the lstTemp count.
        Dim lCount3 As Integer
        ' Index into the whole of lstSSN for the totals passes, and from the 1098-T block onward
        ' for the final marking loop as well.
        Dim iCount As Integer
        ' A PrintTaxForms instance created per call. Only its ValueOfTransIdForTotals is read
        ' here, by the totals tests from the 1099-A block onward; the 1098-E and 1098-T blocks
        ' compare against _vm instead.
        Dim vm As New LanraNix.TaxSoftware.ViewModel.PrintTaxForms()

        Labels = False
        ' 1098-E block. Because opt1096 is tested on CheckState rather than Checked, an
        ' Indeterminate opt1096 blocks printing just as a checked one does. Copies A, B and C each
        ' have a paged and a single-batch pass, followed by the marking loop.
        If opt98E.Checked = True And opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            ' Count3 and Counter3 are reloaded before every pass, so each copy starts from the
            ' first entry and judges the full list size, whatever earlier passes did to these
            ' variables.
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy A: more than three entries and chkA ticked. A list of exactly three fails
            ' 3 > 3 and is left to the single-batch block further down. In this block copy A
            ' ignores optPreprinted, optLaser and optYes.
            If Count3 > 3 And chkA.Checked = True Then
                ' The / operator yields a Double, and the assignment rounds it to Integer. Since
                ' (n + 1) / 3 never ends in .5, this is the ceiling of n / 3: 4 entries → 5/3 ≈
                ' 1.67 → 2 pages; 6 → 7/3 ≈ 2.33 → 2; 7 → 8/3 ≈ 2.67 → 3.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                ' One iteration per page: clear lstTemp, collect up to three entries, prepare each
                ' one, then print one report.
                Do While lCount1 <= PageNo
                    ' Clearing first keeps the previous page's entries from being prepared again
                    ' on this page.
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        ' Bounds check for the last, partial page. With 7 entries, page 3 starts
                        ' at index 6: slot 0 is added, and slots 1 and 2 (indexes 7 and 8) are
                        ' skipped, leaving a single entry in lstTemp.
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            ' The entry's string form is stored, and the left/right split below
                            ' works on that string.
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    ' Walks only the entries this page collected, so a partial last page prepares
                    ' one or two entries rather than three.
                    Do While lCount3 <> lstTemp.Items.Count
                        ' The first nine characters, trimmed, become the recipient id passed to
                        ' the preparation call.
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        ' The last three characters, trimmed, become the transaction id. For a
                        ' 15-character entry that is characters 13 to 15; characters 10 to 12 are
                        ' used by neither field.
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        ' Called once per entry on the page, and all of these calls finish before
                        ' the page's print call below. Each call gets txtCompID plus the two ids
                        ' just written to the text boxes.
                        _vm1098E.Prepare1098E(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' A new report object is made for every page; copy A uses rpt98e_a_pre
                    ' whichever print mode is selected.
                    Dim rept98 As ReportDocument = New rpt98e_a_pre()
                    ' The three offset values are passed as raw text from txtTwipUpDown1,
                    ' txtTwipUpDown2 and txtTwipLeftRight, with no parsing in this method.
                    _vm1098E.Print1098EPreprinted(rept98, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ' lCount2 is 3 here, so successive pages start at indexes 0, 3, 6 and so on,
                    ' and no entry is skipped or repeated.
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            ' Copy B starts again from index 0, independent of how far copy A went.
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy B. Unlike copy A, it reacts to optYes and chooses between a preprinted
            ' and a laser report.
            If Count3 > 3 And chkB.Checked = True Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                ' Same page count as copy A for the same list, e.g. 8 entries → 9/3 = 3 pages.
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1098E.Prepare1098E(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' With optYes checked, PrintLast4Ssn runs once per page, after that page's
                    ' entries are prepared and before it is printed.
                    If optYes.Checked = True Then
                        _vm1098E.PrintLast4Ssn()
                    End If
                    ' If neither optPreprinted nor optLaser is checked, the page is still prepared
                    ' but nothing is printed, and Counter3 still advances.
                    If optPreprinted.Checked = True Then
                        Dim rept98 As ReportDocument = New rpt98e_b_pre()
                        _vm1098E.Print1098EPreprinted(rept98, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept98 As ReportDocument = New rpt98e_b_lazer()
                        _vm1098E.Print1098ELaserGenerated(rept98)
                    End If
                    ' Advancing after printing keeps pages in list order: counting from 1, page 2
                    ' of copy B holds entries 4 to 6.
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            ' Copy C pass. In this block, copy C is the only copy that can add a totals step.
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy C, e.g. 10 entries → 11/3 ≈ 3.67 → 4 pages, the last holding index 9
            ' alone.
            If Count3 > 3 And chkC.Checked = True Then
                ' Same rounding rule as the other paged passes; 9 entries give 10/3 ≈ 3.33 → 3
                ' full pages.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1098E.Prepare1098E(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' The totals test runs once per page. txtTrans holds the transaction id of the
                    ' last entry prepared on this page, and it is compared with
                    ' _vm.ValueOfTransIdForTotals, so several pages can each trigger a totals
                    ' pass.
                    If chkTotal.Checked = True Then
                        If txtTrans.Text = _vm.ValueOfTransIdForTotals Then
                            iCount = 0
                            ' The totals pass covers the whole of lstSSN, not just this page,
                            ' calling Combined1098E once per entry and overwriting txtRecipId and
                            ' txtTrans on each step.
                            Do While iCount <> lstSSN.Items.Count
                                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                                ' The combine call gets the same nine/three split as the prepare
                                ' loop, so each entry is identified the same way in both.
                                _vm1098E.Combined1098E(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                iCount = iCount + 1
                            Loop
                            ' By this point txtTrans holds the transaction id of the last entry in
                            ' lstSSN, not the id that passed the test above. That value goes to
                            ' PrintTotal with the company id.
                            _vm1098E.PrintTotal(txtCompID.Text, txtTrans.Text)
                        End If
                    End If
                    ' The report is chosen only after any totals step, so when totals run,
                    ' PrintTotal comes before this page's print call.
                    If optPreprinted.Checked = True Then
                        Dim rept98 As ReportDocument = New rpt98e_c_pre()
                        _vm1098E.Print1098EPreprinted(rept98, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept98 As ReportDocument = New rpt98e_c_lazer()
                        _vm1098E.Print1098ELaserGenerated(rept98)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            ' Single-batch passes start here. They run only when the list holds three entries or
            ' fewer, and each ticked copy is printed once.
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy A. With an empty list, Count3 is 0, so this still runs when chkA
            ' is ticked: nothing is prepared, yet the print call is reached.
            If Count3 <= 3 And chkA.Checked = True Then
                ' lstTemp is emptied so that only this batch's entries, not a previous pass's, are
                ' prepared below.
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    ' Counter3 is 0, so the slots are indexes 0, 1 and 2. The check drops the ones
                    ' a short list lacks: with 2 entries, only slots 0 and 1 are filled.
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                ' At most three iterations, one per entry present.
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1098E.Prepare1098E(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' Same preprinted copy A report as the paged pass, printed once for the whole
                ' list.
                Dim rept98 As ReportDocument = New rpt98e_a_pre()
                _vm1098E.Print1098EPreprinted(rept98, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)

            End If

            ' Copy B single batch, reading the list from the start again.
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy B. optYes and the print-mode choice behave as in the paged pass,
            ' but each can act only once.
            If Count3 <= 3 And chkB.Checked = True Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1098E.Prepare1098E(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' PrintLast4Ssn runs after all entries in the batch are prepared, just before the
                ' print.
                If optYes.Checked = True Then
                    _vm1098E.PrintLast4Ssn()
                End If
                ' With neither print mode checked, copy B is prepared but not printed.
                If optPreprinted.Checked = True Then
                    Dim rept98 As ReportDocument = New rpt98e_b_pre()
                    _vm1098E.Print1098EPreprinted(rept98, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept98 As ReportDocument = New rpt98e_b_lazer()
                    _vm1098E.Print1098ELaserGenerated(rept98)
                End If
            End If

            ' Copy C single batch, again from the first entry.
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy C. With 3 entries, the totals test below uses the third entry's
            ' transaction id, because that entry was prepared last.
            If Count3 <= 3 And chkC.Checked = True Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                ' With an empty list this loop does nothing, so txtTrans keeps whatever it held
                ' before, and that old value decides the totals test.
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1098E.Prepare1098E(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' Totals need chkTotal ticked and a match with _vm.ValueOfTransIdForTotals, tested
                ' once because there is only one batch.
                If chkTotal.Checked = True Then
                    If txtTrans.Text = _vm.ValueOfTransIdForTotals Then
                        iCount = 0
                        ' Here the totals pass spans the entire list, which in this path holds at
                        ' most three entries.
                        Do While iCount <> lstSSN.Items.Count
                            txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                            txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                            _vm1098E.Combined1098E(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                            iCount = iCount + 1
                        Loop
                        ' PrintTotal receives the transaction id of the last list entry, left in
                        ' txtTrans by the loop above.
                        _vm1098E.PrintTotal(txtCompID.Text, txtTrans.Text)
                    End If
                End If
                If optPreprinted.Checked = True Then
                    Dim rept98 As ReportDocument = New rpt98e_c_pre()
                    _vm1098E.Print1098EPreprinted(rept98, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept98 As ReportDocument = New rpt98e_c_lazer()
                    _vm1098E.Print1098ELaserGenerated(rept98)
                End If
            End If

            ' Marks every entry in lstSSN printed through SetPrinted1098E, whether or not any copy
            ' was ticked or any print call was reached. It runs once, after all copy passes of
            ' this block.
            For K = 0 To lstSSN.Items.Count - 1
                ' Same nine/three split as the preparation loops, so the ids marked are the ids
                ' that were prepared.
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(K).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(K).ToString, 3))
                ' After this loop, txtRecipId and txtTrans hold the last list entry's ids.
                _vm1098E.SetPrinted1098E(txtRecipId.Text, txtTrans.Text)
            Next
        End If

        ' 1098-T block. It has the same structure as the 1098-E block but uses _vm1098T and the
        ' rpt98t reports, and its marking loop counts with iCount. It reloads Count3 and Counter3
        ' itself, so a preceding block does not shift its pages.
        If opt98T.Checked = True And opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            ' Fresh count for copy A; the list size is re-read instead of reusing the previous
            ' block's value.
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy A for 1098-T. Copy A here also uses only the preprinted report and never
            ' calls PrintLast4Ssn.
            If Count3 > 3 And chkA.Checked = True Then
                ' 5 entries → 6/3 = 2 pages: indexes 0–2, then 3–4 with slot 2 skipped.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        ' Guard that keeps the slot loop from reading past the end of lstSSN on
                        ' the final page.
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    ' Prepares the page's entries one by one; the loop ends when lCount3 equals
                    ' the lstTemp count.
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        ' Preparation for the 1098-T view model, with the same three arguments as
                        ' the other forms use.
                        _vm1098T.Prepare1098T(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Copy A report for 1098-T, made new for each page.
                    Dim rept98 As ReportDocument = New rpt98tapre()
                    _vm1098T.Print1098TPreprinted(rept98, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ' Step of 3 to the next page's first index; lCount2 always ends at 3.
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy B for 1098-T: preprinted or laser report, plus the optional PrintLast4Ssn
            ' call.
            If Count3 > 3 And chkB.Checked = True Then
                ' 9 entries → 10/3 ≈ 3.33 → 3 pages, all full.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1098T.Prepare1098T(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Once per page, before printing, when optYes is checked.
                    If optYes.Checked = True Then
                        _vm1098T.PrintLast4Ssn()
                    End If
                    ' Preprinted copy B uses rpt98tbpre together with the offset text boxes and
                    ' Labels.
                    If optPreprinted.Checked = True Then
                        Dim rept98 As ReportDocument = New rpt98tbpre()
                        _vm1098T.Print1098TPreprinted(rept98, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept98 As ReportDocument = New rpt98tblaser()
                        _vm1098T.Print1098TLaserGenerated(rept98)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            ' Copy C pass for 1098-T, starting over at index 0.
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy C for 1098-T; only this copy carries the totals step among the paged
            ' passes here.
            If Count3 > 3 And chkC.Checked = True Then
                ' 11 entries → 12/3 = 4 pages, the last holding indexes 9 and 10.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1098T.Prepare1098T(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Compared with _vm.ValueOfTransIdForTotals, as in the 1098-E block; the value
                    ' tested is the last id prepared on this page.
                    If chkTotal.Checked = True Then
                        If txtTrans.Text = _vm.ValueOfTransIdForTotals Then
                            iCount = 0
                            ' Runs Combined1098T over every list entry, not only this page's.
                            Do While iCount <> lstSSN.Items.Count
                                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                                _vm1098T.Combined1098T(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                iCount = iCount + 1
                            Loop
                            ' Runs after the combine loop, with the last list entry's transaction
                            ' id in txtTrans.
                            _vm1098T.PrintTotal(txtCompID.Text, txtTrans.Text)
                        End If
                    End If
                    ' The page's copy C report is printed after any totals step.
                    If optPreprinted.Checked = True Then
                        Dim rept98 As ReportDocument = New rpt98tcpre()
                        _vm1098T.Print1098TPreprinted(rept98, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept98 As ReportDocument = New rpt98tclaser()
                        _vm1098T.Print1098TLaserGenerated(rept98)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            ' Single-batch passes for 1098-T begin; each is skipped when the list holds more than
            ' three entries.
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy A; with one entry only slot 0 is filled, and one report is
            ' printed.
            If Count3 <= 3 And chkA.Checked = True Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    ' Filters out slots beyond the list end; with 0 entries none pass, and lstTemp
                    ' stays empty.
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1098T.Prepare1098T(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' One preprinted copy A report for the whole short list.
                Dim rept98 As ReportDocument = New rpt98tapre()
                _vm1098T.Print1098TPreprinted(rept98, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy B for 1098-T.
            If Count3 <= 3 And chkB.Checked = True Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1098T.Prepare1098T(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' PrintLast4Ssn is called at most once in this path.
                If optYes.Checked = True Then
                    _vm1098T.PrintLast4Ssn()
                End If
                ' No print happens here unless optPreprinted or optLaser is checked.
                If optPreprinted.Checked = True Then
                    Dim rept98 As ReportDocument = New rpt98tbpre()
                    _vm1098T.Print1098TPreprinted(rept98, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept98 As ReportDocument = New rpt98tblaser()
                    _vm1098T.Print1098TLaserGenerated(rept98)
                End If
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy C for 1098-T, with the same totals rule as the paged pass.
            If Count3 <= 3 And chkC.Checked = True Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1098T.Prepare1098T(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' One totals test; the id tested belongs to the last entry prepared, or is left
                ' over from earlier if none was prepared.
                If chkTotal.Checked = True Then
                    If txtTrans.Text = _vm.ValueOfTransIdForTotals Then
                        iCount = 0
                        Do While iCount <> lstSSN.Items.Count
                            txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                            txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                            _vm1098T.Combined1098T(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                            iCount = iCount + 1
                        Loop
                        ' Called once, after Combined1098T has covered every list entry.
                        _vm1098T.PrintTotal(txtCompID.Text, txtTrans.Text)
                    End If
                End If
                ' Copy C prints after the optional totals step.
                If optPreprinted.Checked = True Then
                    Dim rept98 As ReportDocument = New rpt98tcpre()
                    _vm1098T.Print1098TPreprinted(rept98, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept98 As ReportDocument = New rpt98tclaser()
                    _vm1098T.Print1098TLaserGenerated(rept98)
                End If
            End If

            ' Marks each listed entry printed for 1098-T, regardless of which copies were printed.
            For iCount = 0 To lstSSN.Items.Count - 1
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                ' Receives the same ids the prepare calls used.
                _vm1098T.SetPrinted1098T(txtRecipId.Text, txtTrans.Text)
            Next
        End If

        ' 1099-A block. Its totals tests compare with the local vm rather than _vm. Copies A, B
        ' and C follow the same paged/single-batch pattern, and the block ends by marking every
        ' entry printed.
        If opt99A.Checked = True And opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy A for 1099-A, preprinted only.
            If Count3 > 3 And chkA.Checked = True Then
                ' 8 entries → 9/3 = 3 pages: indexes 0–2, 3–5 and 6–7.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        ' On a partial last page the slots past the list end are skipped rather
                        ' than padded.
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        ' One Prepare1099A call per entry, all before the page is printed.
                        _vm1099A.Prepare1099A(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Copy A report rpt99a_a_pre, a new instance per page.
                    Dim rept99am As ReportDocument = New rpt99a_a_pre()
                    _vm1099A.Print1099APreprinted(rept99am, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy B for 1099-A, with the optYes and print-mode choices.
            If Count3 > 3 And chkB.Checked = True Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1099A.Prepare1099A(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' PrintLast4Ssn is called per page when optYes is checked, after preparation.
                    If optYes.Checked = True Then
                        _vm1099A.PrintLast4Ssn()
                    End If
                    ' The preprinted path passes the offsets and Labels; the laser path below
                    ' passes only rpt99a_b_laser.
                    If optPreprinted.Checked = True Then
                        Dim rept99am As ReportDocument = New rpt99a_b_pre()
                        _vm1099A.Print1099APreprinted(rept99am, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept99am As ReportDocument = New rpt99a_b_laser()
                        _vm1099A.Print1099ALaserGenerated(rept99am)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy C for 1099-A.
            If Count3 > 3 And chkC.Checked = True Then
                ' 13 entries → 14/3 ≈ 4.67 → 5 pages, the last holding index 12 alone.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1099A.Prepare1099A(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    If chkTotal.Checked = True Then
                        ' From this block on, the id is compared with the local vm's
                        ' ValueOfTransIdForTotals instead of _vm's.
                        If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                            iCount = 0
                            ' The totals pass visits every lstSSN entry in order and calls
                            ' Combined1099A for each.
                            Do While iCount <> lstSSN.Items.Count
                                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                                _vm1099A.Combined1099A(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                iCount = iCount + 1
                            Loop
                            ' By this point txtTrans belongs to the last list entry; PrintTotal
                            ' receives that value and the company id.
                            _vm1099A.PrintTotal(txtCompID.Text, txtTrans.Text)
                        End If
                    End If
                    ' The copy C report is printed after any totals step.
                    If optPreprinted.Checked = True Then
                        Dim rept99am As ReportDocument = New rpt99a_c_pre()
                        _vm1099A.Print1099APreprinted(rept99am, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept99am As ReportDocument = New rpt99a_c_laser()
                        _vm1099A.Print1099ALaserGenerated(rept99am)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy A for 1099-A; a list of exactly 3 lands here rather than in the
            ' paged block.
            If Count3 <= 3 And chkA.Checked = True Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099A.Prepare1099A(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' A single preprinted copy A report for the short list.
                Dim rept99am As ReportDocument = New rpt99a_a_pre()
                _vm1099A.Print1099APreprinted(rept99am, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy B for 1099-A.
            If Count3 <= 3 And chkB.Checked = True Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099A.Prepare1099A(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' Called at most once, after the batch is prepared.
                If optYes.Checked = True Then
                    _vm1099A.PrintLast4Ssn()
                End If
                If optPreprinted.Checked = True Then
                    Dim rept99am As ReportDocument = New rpt99a_b_pre()
                    _vm1099A.Print1099APreprinted(rept99am, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept99am As ReportDocument = New rpt99a_b_laser()
                    _vm1099A.Print1099ALaserGenerated(rept99am)
                End If
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy C for 1099-A, with the same vm-based totals test.
            If Count3 <= 3 And chkC.Checked = True Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099A.Prepare1099A(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                If chkTotal.Checked = True Then
                    ' The test uses the last prepared entry's id; with an empty list nothing was
                    ' prepared, so the earlier txtTrans content decides.
                    If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                        iCount = 0
                        Do While iCount <> lstSSN.Items.Count
                            txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                            txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                            _vm1099A.Combined1099A(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                            iCount = iCount + 1
                        Loop
                        ' Runs once, after every list entry has been combined.
                        _vm1099A.PrintTotal(txtCompID.Text, txtTrans.Text)
                    End If
                End If
                If optPreprinted.Checked = True Then
                    Dim rept99am As ReportDocument = New rpt99a_c_pre()
                    _vm1099A.Print1099APreprinted(rept99am, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept99am As ReportDocument = New rpt99a_c_laser()
                    _vm1099A.Print1099ALaserGenerated(rept99am)
                End If
            End If

            ' Marks every listed entry printed for 1099-A.
            For iCount = 0 To lstSSN.Items.Count - 1
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                ' Uses the same nine/three split as preparation.
                _vm1099A.SetPrinted1099A(txtRecipId.Text, txtTrans.Text)
            Next
        End If

        ' 1099-CAP block: _vm1099Cap with the rpt99cap reports. It has the same pass order as the
        ' blocks above, and its totals test uses the local vm.
        If opt99CAP.Checked = True And opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy A for 1099-CAP; this test uses Checked = True, so a three-state box left
            ' Indeterminate still counts as ticked.
            If Count3 > 3 And chkA.Checked = True Then
                ' 11 entries → 12/3 = 4 pages.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        ' Keeps the slot index inside the list on the final page.
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        ' Each entry on the page is prepared for 1099-CAP before the page prints.
                        _vm1099Cap.Prepare1099Cap(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Copy A report rpt99cap_a_pre, preprinted only.
                    Dim rept99cap As ReportDocument = New rpt99cap_a_pre()
                    _vm1099Cap.Print1099CapPreprinted(rept99cap, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy B for 1099-CAP.
            If Count3 > 3 And chkB.Checked = True Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1099Cap.Prepare1099Cap(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' With optYes checked, PrintLast4Ssn runs before each page is printed.
                    If optYes.Checked = True Then
                        _vm1099Cap.PrintLast4Ssn()
                    End If
                    ' Preprinted copy B uses rpt99cap_b_pre; the laser alternative uses
                    ' rpt99cap_b_laser without offsets.
                    If optPreprinted.Checked = True Then
                        Dim rept99cap As ReportDocument = New rpt99cap_b_pre()
                        _vm1099Cap.Print1099CapPreprinted(rept99cap, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept99cap As ReportDocument = New rpt99cap_b_laser()
                        _vm1099Cap.Print1099CapLaserGenerated(rept99cap)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy C for 1099-CAP.
            If Count3 > 3 And chkC.Checked = True Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1099Cap.Prepare1099Cap(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Totals run only when chkTotal is ticked and the page's last transaction id
                    ' matches.
                    If chkTotal.Checked = True Then
                        ' Compared with the local vm, as in the 1099-A block.
                        If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                            iCount = 0
                            Do While iCount <> lstSSN.Items.Count
                                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                                _vm1099Cap.Combined1099Cap(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                iCount = iCount + 1
                            Loop
                            ' Called after Combined1099Cap has covered the whole list, with the
                            ' last list entry's transaction id.
                            _vm1099Cap.PrintTotal(txtCompID.Text, txtTrans.Text)
                        End If
                    End If
                    ' Copy C prints after any totals step, preprinted with offsets or laser
                    ' without them.
                    If optPreprinted.Checked = True Then
                        Dim rept99cap As ReportDocument = New rpt99cap_c_pre()
                        _vm1099Cap.Print1099CapPreprinted(rept99cap, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept99cap As ReportDocument = New rpt99cap_c_laser()
                        _vm1099Cap.Print1099CapLaserGenerated(rept99cap)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' From here on, copy boxes are tested with CheckState = Checked. A box left
            ' Indeterminate reports Checked = True but fails this test, so that copy is skipped.
            If Count3 <= 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099Cap.Prepare1099Cap(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' Single preprinted copy A report for a list of up to three entries.
                Dim rept99cap As ReportDocument = New rpt99cap_a_pre()
                _vm1099Cap.Print1099CapPreprinted(rept99cap, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy B for 1099-CAP, under the stricter CheckState test.
            If Count3 <= 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099Cap.Prepare1099Cap(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' At most one PrintLast4Ssn call in this path.
                If optYes.Checked = True Then
                    _vm1099Cap.PrintLast4Ssn()
                End If
                If optPreprinted.Checked = True Then
                    Dim rept99cap As ReportDocument = New rpt99cap_b_pre()
                    _vm1099Cap.Print1099CapPreprinted(rept99cap, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept99cap As ReportDocument = New rpt99cap_b_laser()
                    _vm1099Cap.Print1099CapLaserGenerated(rept99cap)
                End If
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy C for 1099-CAP.
            If Count3 <= 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099Cap.Prepare1099Cap(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                If chkTotal.Checked = True Then
                    ' One test, using the id of the last entry prepared in the batch.
                    If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                        iCount = 0
                        Do While iCount <> lstSSN.Items.Count
                            txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                            txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                            _vm1099Cap.Combined1099Cap(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                            iCount = iCount + 1
                        Loop
                        ' Receives the last list entry's transaction id after the combine loop.
                        _vm1099Cap.PrintTotal(txtCompID.Text, txtTrans.Text)
                    End If
                End If
                If optPreprinted.Checked = True Then
                    Dim rept99cap As ReportDocument = New rpt99cap_c_pre()
                    _vm1099Cap.Print1099CapPreprinted(rept99cap, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept99cap As ReportDocument = New rpt99cap_c_laser()
                    _vm1099Cap.Print1099CapLaserGenerated(rept99cap)
                End If
            End If

            ' Marks every listed entry printed for 1099-CAP.
            For iCount = 0 To lstSSN.Items.Count - 1
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                _vm1099Cap.SetPrinted1099Cap(txtRecipId.Text, txtTrans.Text)
            Next
        End If

        ' 1099-G block, using _vm1099G and the rpt99g reports. Every copy box in this block is
        ' tested on CheckState = Checked.
        If opt99G.Checked = True And opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy A for 1099-G, preprinted only.
            If Count3 > 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' 12 entries → 13/3 ≈ 4.33 → 4 full pages.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        ' On the last page, slots that would pass the list end are skipped.
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        ' Prepares each page entry for 1099-G.
                        _vm1099G.Prepare1099G(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Copy A report rpt99g_a_pre, one new instance per page.
                    Dim rept99g As ReportDocument = New rpt99g_a_pre()
                    _vm1099G.Print1099GPreprinted(rept99g, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy B for 1099-G.
            If Count3 > 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1099G.Prepare1099G(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' PrintLast4Ssn runs per page when optYes is checked.
                    If optYes.Checked = True Then
                        _vm1099G.PrintLast4Ssn()
                    End If
                    ' Preprinted copy B uses rpt99g_b_pre with offsets; laser uses rpt99g_b_laser
                    ' without them.
                    If optPreprinted.Checked = True Then
                        Dim rept99g As ReportDocument = New rpt99g_b_pre()
                        _vm1099G.Print1099GPreprinted(rept99g, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept99g As ReportDocument = New rpt99g_b_laser()
                        _vm1099G.Print1099GLaserGenerated(rept99g)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy C for 1099-G.
            If Count3 > 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' 14 entries → 15/3 = 5 pages, the last holding indexes 12 and 13.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1099G.Prepare1099G(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Totals depend on chkTotal and on the last prepared id on this page matching
                    ' the local vm's value.
                    If chkTotal.Checked = True Then
                        If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                            iCount = 0
                            Do While iCount <> lstSSN.Items.Count
                                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                                _vm1099G.Combined1099G(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                iCount = iCount + 1
                            Loop
                            ' Runs after Combined1099G has walked the whole list.
                            _vm1099G.PrintTotal(txtCompID.Text, txtTrans.Text)
                        End If
                    End If
                    If optPreprinted.Checked = True Then
                        Dim rept99g As ReportDocument = New rpt99g_c_pre()
                        _vm1099G.Print1099GPreprinted(rept99g, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept99g As ReportDocument = New rpt99g_c_laser()
                        _vm1099G.Print1099GLaserGenerated(rept99g)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy A for 1099-G.
            If Count3 <= 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099G.Prepare1099G(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' One preprinted copy A report.
                Dim rept99g As ReportDocument = New rpt99g_a_pre()
                _vm1099G.Print1099GPreprinted(rept99g, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy B for 1099-G.
            If Count3 <= 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099G.Prepare1099G(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' At most one call in this path.
                If optYes.Checked = True Then
                    _vm1099G.PrintLast4Ssn()
                End If
                If optPreprinted.Checked = True Then
                    Dim rept99g As ReportDocument = New rpt99g_b_pre()
                    _vm1099G.Print1099GPreprinted(rept99g, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept99g As ReportDocument = New rpt99g_b_laser()
                    _vm1099G.Print1099GLaserGenerated(rept99g)
                End If
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy C for 1099-G.
            If Count3 <= 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099G.Prepare1099G(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' One totals test for the batch.
                If chkTotal.Checked = True Then
                    If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                        iCount = 0
                        Do While iCount <> lstSSN.Items.Count
                            txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                            txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                            _vm1099G.Combined1099G(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                            iCount = iCount + 1
                        Loop
                        ' Called once with the last list entry's transaction id.
                        _vm1099G.PrintTotal(txtCompID.Text, txtTrans.Text)
                    End If
                End If
                If optPreprinted.Checked = True Then
                    Dim rept99g As ReportDocument = New rpt99g_c_pre()
                    _vm1099G.Print1099GPreprinted(rept99g, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept99g As ReportDocument = New rpt99g_c_laser()
                    _vm1099G.Print1099GLaserGenerated(rept99g)
                End If
            End If

            ' Marks each listed entry printed for 1099-G.
            For iCount = 0 To lstSSN.Items.Count - 1
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                _vm1099G.SetPrinted1099G(txtRecipId.Text, txtTrans.Text)
            Next
        End If

        ' 1099-LTC block. It has copies A to D; copy C has no totals step, and the totals step
        ' sits in copy D. Copy boxes are tested on CheckState = Checked.
        If opt99LTC.Checked = True And opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy A for 1099-LTC, preprinted only.
            If Count3 > 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' 13 entries → 14/3 ≈ 4.67 → 5 pages, the last with index 12 only.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        ' Prepares each page entry for 1099-LTC.
                        _vm1099Ltc.Prepare1099Ltc(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Copy A report rpt99ltc_a_pre, made new per page.
                    Dim rept99ltc As ReportDocument = New rpt99ltc_a_pre()
                    _vm1099Ltc.Print1099LtcPreprinted(rept99ltc, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy B for 1099-LTC.
            If Count3 > 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1099Ltc.Prepare1099Ltc(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' PrintLast4Ssn once per page when optYes is checked.
                    If optYes.Checked = True Then
                        _vm1099Ltc.PrintLast4Ssn()
                    End If
                    If optPreprinted.Checked = True Then
                        Dim rept99ltc As ReportDocument = New rpt99ltc_b_pre()
                        _vm1099Ltc.Print1099LtcPreprinted(rept99ltc, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept99ltc As ReportDocument = New rpt99ltc_b_laser()
                        _vm1099Ltc.Print1099LtcLaserGenerated(rept99ltc)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy C for 1099-LTC; it has no optYes call and no totals step, just prepare
            ' and print.
            If Count3 > 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' 16 entries → 17/3 ≈ 5.67 → 6 pages.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1099Ltc.Prepare1099Ltc(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' The report is chosen by optPreprinted or optLaser; with neither checked, the
                    ' page is prepared but not printed.
                    If optPreprinted.Checked = True Then
                        Dim rept99ltc As ReportDocument = New rpt99ltc_b_pre()
                        _vm1099Ltc.Print1099LtcPreprinted(rept99ltc, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept99ltc As ReportDocument = New rpt99ltc_c_laser()
                        _vm1099Ltc.Print1099LtcLaserGenerated(rept99ltc)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy D, needing chkD. Among the paged passes of this block, only this one has
            ' the totals step.
            If Count3 > 3 And chkD.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' 20 entries → 21/3 = 7 pages, the last holding indexes 18 and 19.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1099Ltc.Prepare1099Ltc(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Totals run when chkTotal is ticked and the page's last prepared id matches
                    ' the local vm's value.
                    If chkTotal.Checked = True Then
                        If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                            iCount = 0
                            Do While iCount <> lstSSN.Items.Count
                                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                                _vm1099Ltc.Combined1099Ltc(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                iCount = iCount + 1
                            Loop
                            ' Runs after Combined1099Ltc has covered every entry in the list.
                            _vm1099Ltc.PrintTotal(txtCompID.Text, txtTrans.Text)
                        End If
                    End If
                    ' Copy D uses rpt99ltc_d_pre for preprinted and rpt99ltc_d_laser for laser.
                    If optPreprinted.Checked = True Then
                        Dim rept99ltc As ReportDocument = New rpt99ltc_d_pre()
                        _vm1099Ltc.Print1099LtcPreprinted(rept99ltc, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept99ltc As ReportDocument = New rpt99ltc_d_laser()
                        _vm1099Ltc.Print1099LtcLaserGenerated(rept99ltc)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy A for 1099-LTC.
            If Count3 <= 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099Ltc.Prepare1099Ltc(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                Dim rept99ltc As ReportDocument = New rpt99ltc_a_pre()
                _vm1099Ltc.Print1099LtcPreprinted(rept99ltc, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy B for 1099-LTC.
            If Count3 <= 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099Ltc.Prepare1099Ltc(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                If optYes.Checked = True Then
                    _vm1099Ltc.PrintLast4Ssn()
                End If
                If optPreprinted.Checked = True Then
                    Dim rept99ltc As ReportDocument = New rpt99ltc_b_pre()
                    _vm1099Ltc.Print1099LtcPreprinted(rept99ltc, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept99ltc As ReportDocument = New rpt99ltc_b_laser()
                    _vm1099Ltc.Print1099LtcLaserGenerated(rept99ltc)
                End If
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy C for 1099-LTC, again without totals.
            If Count3 <= 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099Ltc.Prepare1099Ltc(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' With neither print mode checked, nothing is printed for this copy.
                If optPreprinted.Checked = True Then
                    Dim rept99ltc As ReportDocument = New rpt99ltc_b_pre()
                    _vm1099Ltc.Print1099LtcPreprinted(rept99ltc, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept99ltc As ReportDocument = New rpt99ltc_c_laser()
                    _vm1099Ltc.Print1099LtcLaserGenerated(rept99ltc)
                End If
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy D for 1099-LTC, carrying the totals step.
            If Count3 <= 3 And chkD.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099Ltc.Prepare1099Ltc(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' One totals test, using the id of the last entry prepared in the batch.
                If chkTotal.Checked = True Then
                    If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                        iCount = 0
                        Do While iCount <> lstSSN.Items.Count
                            txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                            txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                            _vm1099Ltc.Combined1099Ltc(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                            iCount = iCount + 1
                        Loop
                        ' Called once, after the combine loop over the full list.
                        _vm1099Ltc.PrintTotal(txtCompID.Text, txtTrans.Text)
                    End If
                End If
                If optPreprinted.Checked = True Then
                    Dim rept99ltc As ReportDocument = New rpt99ltc_d_pre()
                    _vm1099Ltc.Print1099LtcPreprinted(rept99ltc, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept99ltc As ReportDocument = New rpt99ltc_d_laser()
                    _vm1099Ltc.Print1099LtcLaserGenerated(rept99ltc)
                End If
            End If

            ' Marks every listed entry printed for 1099-LTC, including when only copy D was
            ' printed.
            For iCount = 0 To lstSSN.Items.Count - 1
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                _vm1099Ltc.SetPrinted1099Ltc(txtRecipId.Text, txtTrans.Text)
            Next
        End If

        ' Block for _vm1099Sa: preprinted reports are the rpt99sa classes, and laser reports are
        ' the rpt99msa lazer classes. Copies A to C follow the usual pattern.
        If opt99MSA.Checked = True And opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy A, preprinted only.
            If Count3 > 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        ' Preparation call for each entry on the page.
                        _vm1099Sa.Prepare1099SA(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Copy A report rpt99sa_a_pre, new per page.
                    Dim rept99MSA As ReportDocument = New rpt99sa_a_pre()
                    _vm1099Sa.Print1099saPreprinted(rept99MSA, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy B for this block.
            If Count3 > 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1099Sa.Prepare1099SA(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    If optYes.Checked = True Then
                        _vm1099Sa.PrintLast4Ssn()
                    End If
                    ' Preprinted copy B uses rpt99sa_b_pre with offsets and Labels.
                    If optPreprinted.Checked = True Then
                        Dim rept99MSA As ReportDocument = New rpt99sa_b_pre()
                        _vm1099Sa.Print1099saPreprinted(rept99MSA, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        ' Laser copy B uses rpt99msa_b_lazer, and the call takes only the report.
                        Dim rept99MSA As ReportDocument = New rpt99msa_b_lazer()
                        _vm1099Sa.Print1099SaLaserGenerated(rept99MSA)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy C for this block.
            If Count3 > 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' 22 entries → 23/3 ≈ 7.67 → 8 pages, the last holding index 21 alone.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1099Sa.Prepare1099SA(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Totals need chkTotal and a match between the last prepared id on this page
                    ' and the local vm's value.
                    If chkTotal.Checked = True Then
                        If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                            iCount = 0
                            Do While iCount <> lstSSN.Items.Count
                                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                                _vm1099Sa.Combined1099SA(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                iCount = iCount + 1
                            Loop
                            ' Called after Combined1099SA has covered every list entry.
                            _vm1099Sa.PrintTotal(txtCompID.Text, txtTrans.Text)
                        End If
                    End If
                    If optPreprinted.Checked = True Then
                        Dim rept99MSA As ReportDocument = New rpt99sa_c_pre()
                        _vm1099Sa.Print1099saPreprinted(rept99MSA, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept99MSA As ReportDocument = New rpt99msa_c_lazer()
                        _vm1099Sa.Print1099SaLaserGenerated(rept99MSA)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy A for this block.
            If Count3 <= 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099Sa.Prepare1099SA(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                Dim rept99MSA As ReportDocument = New rpt99sa_a_pre()
                _vm1099Sa.Print1099saPreprinted(rept99MSA, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy B for this block.
            If Count3 <= 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099Sa.Prepare1099SA(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                If optYes.Checked = True Then
                    _vm1099Sa.PrintLast4Ssn()
                End If
                If optPreprinted.Checked = True Then
                    Dim rept99MSA As ReportDocument = New rpt99sa_b_pre()
                    _vm1099Sa.Print1099saPreprinted(rept99MSA, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept99MSA As ReportDocument = New rpt99msa_b_lazer()
                    _vm1099Sa.Print1099SaLaserGenerated(rept99MSA)
                End If
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy C for this block.
            If Count3 <= 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099Sa.Prepare1099SA(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' One test for the whole batch.
                If chkTotal.Checked = True Then
                    If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                        iCount = 0
                        Do While iCount <> lstSSN.Items.Count
                            txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                            txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                            _vm1099Sa.Combined1099SA(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                            iCount = iCount + 1
                        Loop
                        _vm1099Sa.PrintTotal(txtCompID.Text, txtTrans.Text)
                    End If
                End If
                If optPreprinted.Checked = True Then
                    Dim rept99MSA As ReportDocument = New rpt99sa_c_pre()
                    _vm1099Sa.Print1099saPreprinted(rept99MSA, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept99MSA As ReportDocument = New rpt99msa_c_lazer()
                    _vm1099Sa.Print1099SaLaserGenerated(rept99MSA)
                End If
            End If

            ' Marks every listed entry printed through SetPrinted1099SA.
            For iCount = 0 To lstSSN.Items.Count - 1
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                _vm1099Sa.SetPrinted1099SA(txtRecipId.Text, txtTrans.Text)
            Next
        End If

        ' 1099-PATR block, with _vm1099Patr and the rpt99patr reports. Its three copies follow the
        ' standard order.
        If opt99PATR.Checked = True And opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy A for 1099-PATR.
            If Count3 > 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' 16 entries → 17/3 ≈ 5.67 → 6 pages.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        ' Each page entry is prepared before the page is printed.
                        _vm1099Patr.Prepare1099Patr(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Copy A report rpt99patr_a_pre.
                    Dim rept99patr As ReportDocument = New rpt99patr_a_pre()
                    _vm1099Patr.Print1099PatrPreprinted(rept99patr, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy B for 1099-PATR.
            If Count3 > 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1099Patr.Prepare1099Patr(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' PrintLast4Ssn per page when optYes is checked.
                    If optYes.Checked = True Then
                        _vm1099Patr.PrintLast4Ssn()
                    End If
                    If optPreprinted.Checked = True Then
                        Dim rept99patr As ReportDocument = New rpt99patr_b_pre()
                        _vm1099Patr.Print1099PatrPreprinted(rept99patr, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept99patr As ReportDocument = New rpt99patr_b_laser()
                        _vm1099Patr.Print1099PatrLaserGenerated(rept99patr)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy C for 1099-PATR.
            If Count3 > 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1099Patr.Prepare1099Patr(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Totals test against the local vm, once per page.
                    If chkTotal.Checked = True Then
                        If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                            iCount = 0
                            Do While iCount <> lstSSN.Items.Count
                                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                                _vm1099Patr.Combined1099Patr(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                iCount = iCount + 1
                            Loop
                            ' Called with the transaction id of the last list entry.
                            _vm1099Patr.PrintTotal(txtCompID.Text, txtTrans.Text)
                        End If
                    End If
                    If optPreprinted.Checked = True Then
                        Dim rept99patr As ReportDocument = New rpt99patr_c_pre()
                        _vm1099Patr.Print1099PatrPreprinted(rept99patr, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept99patr As ReportDocument = New rpt99patr_c_laser()
                        _vm1099Patr.Print1099PatrLaserGenerated(rept99patr)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy A for 1099-PATR.
            If Count3 <= 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099Patr.Prepare1099Patr(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                Dim rept99patr As ReportDocument = New rpt99patr_a_pre()
                _vm1099Patr.Print1099PatrPreprinted(rept99patr, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy B for 1099-PATR.
            If Count3 <= 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099Patr.Prepare1099Patr(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                If optYes.Checked = True Then
                    _vm1099Patr.PrintLast4Ssn()
                End If
                If optPreprinted.Checked = True Then
                    Dim rept99patr As ReportDocument = New rpt99patr_b_pre()
                    _vm1099Patr.Print1099PatrPreprinted(rept99patr, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept99patr As ReportDocument = New rpt99patr_b_laser()
                    _vm1099Patr.Print1099PatrLaserGenerated(rept99patr)
                End If
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy C for 1099-PATR.
            If Count3 <= 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099Patr.Prepare1099Patr(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' One totals test; with an empty list the earlier txtTrans content is what gets
                ' compared.
                If chkTotal.Checked = True Then
                    If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                        iCount = 0
                        Do While iCount <> lstSSN.Items.Count
                            txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                            txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                            _vm1099Patr.Combined1099Patr(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                            iCount = iCount + 1
                        Loop
                        _vm1099Patr.PrintTotal(txtCompID.Text, txtTrans.Text)
                    End If
                End If
                If optPreprinted.Checked = True Then
                    Dim rept99patr As ReportDocument = New rpt99patr_c_pre()
                    _vm1099Patr.Print1099PatrPreprinted(rept99patr, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept99patr As ReportDocument = New rpt99patr_c_laser()
                    _vm1099Patr.Print1099PatrLaserGenerated(rept99patr)
                End If
            End If

            ' Marks every listed entry printed for 1099-PATR.
            For iCount = 0 To lstSSN.Items.Count - 1
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                _vm1099Patr.SetPrinted1099Patr(txtRecipId.Text, txtTrans.Text)
            Next
        End If

        ' 1099-Q block, with _vm1099Q and the rpt99q reports, following the three-copy pattern.
        If opt99Q.Checked = True And opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy A for 1099-Q.
            If Count3 > 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' 20 entries → 21/3 = 7 pages.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        ' Prepares each page entry for 1099-Q.
                        _vm1099Q.Prepare1099Q(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    Dim rept99q As ReportDocument = New rpt99q_a_pre()
                    _vm1099Q.Print1099QPreprinted(rept99q, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy B for 1099-Q.
            If Count3 > 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1099Q.Prepare1099Q(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' With optYes checked, called before each page prints.
                    If optYes.Checked = True Then
                        _vm1099Q.PrintLast4Ssn()
                    End If
                    If optPreprinted.Checked = True Then
                        Dim rept99q As ReportDocument = New rpt99q_b_pre()
                        _vm1099Q.Print1099QPreprinted(rept99q, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept99q As ReportDocument = New rpt99q_b_laser()
                        _vm1099Q.Print1099QLaserGenerated(rept99q)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy C for 1099-Q.
            If Count3 > 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm1099Q.Prepare1099Q(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Totals run only when the page's last prepared id matches the local vm's
                    ' value.
                    If chkTotal.Checked = True Then
                        If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                            iCount = 0
                            Do While iCount <> lstSSN.Items.Count
                                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                                _vm1099Q.Combined1099Q(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                iCount = iCount + 1
                            Loop
                            ' Called after Combined1099Q has covered the full list.
                            _vm1099Q.PrintTotal(txtCompID.Text, txtTrans.Text)
                        End If
                    End If
                    If optPreprinted.Checked = True Then
                        Dim rept99q As ReportDocument = New rpt99q_c_pre()
                        _vm1099Q.Print1099QPreprinted(rept99q, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept99q As ReportDocument = New rpt99q_c_laser()
                        _vm1099Q.Print1099QLaserGenerated(rept99q)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy A for 1099-Q.
            If Count3 <= 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099Q.Prepare1099Q(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                Dim rept99q As ReportDocument = New rpt99q_a_pre()
                _vm1099Q.Print1099QPreprinted(rept99q, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy B for 1099-Q.
            If Count3 <= 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099Q.Prepare1099Q(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                If optYes.Checked = True Then
                    _vm1099Q.PrintLast4Ssn()
                End If
                If optPreprinted.Checked = True Then
                    Dim rept99q As ReportDocument = New rpt99q_b_pre()
                    _vm1099Q.Print1099QPreprinted(rept99q, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept99q As ReportDocument = New rpt99q_b_laser()
                    _vm1099Q.Print1099QLaserGenerated(rept99q)
                End If
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy C for 1099-Q.
            If Count3 <= 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm1099Q.Prepare1099Q(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' One test for the batch, as in the paged pass.
                If chkTotal.Checked = True Then
                    If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                        iCount = 0
                        Do While iCount <> lstSSN.Items.Count
                            txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                            txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                            _vm1099Q.Combined1099Q(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                            iCount = iCount + 1
                        Loop
                        _vm1099Q.PrintTotal(txtCompID.Text, txtTrans.Text)
                    End If
                End If
                If optPreprinted.Checked = True Then
                    Dim rept99q As ReportDocument = New rpt99q_c_pre()
                    _vm1099Q.Print1099QPreprinted(rept99q, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept99q As ReportDocument = New rpt99q_c_laser()
                    _vm1099Q.Print1099QLaserGenerated(rept99q)
                End If
            End If

            ' Marks every listed entry printed for 1099-Q.
            For iCount = 0 To lstSSN.Items.Count - 1
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                _vm1099Q.SetPrinted1099Q(txtRecipId.Text, txtTrans.Text)
            Next
        End If

        ' 3921 block. It has copies A to D; copy B may call PrintLast4Ssn, copy C only prepares
        ' and prints, and copy D carries the totals step.
        If opt3921.Checked = True And opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy A for 3921.
            If Count3 > 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' 22 entries → 23/3 ≈ 7.67 → 8 pages.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        ' Prepares each page entry for 3921.
                        _vm3921.Prepare3921(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    Dim rept3921 As ReportDocument = New rpt3921_a_pre()
                    _vm3921.Print3921Preprinted(rept3921, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy B for 3921.
            If Count3 > 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm3921.Prepare3921(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' PrintLast4Ssn per page when optYes is checked.
                    If optYes.Checked = True Then
                        _vm3921.PrintLast4Ssn()
                    End If

                    If optPreprinted.Checked = True Then
                        Dim rept3921 As ReportDocument = New rpt3921_b_pre()
                        _vm3921.Print3921Preprinted(rept3921, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept3921 As ReportDocument = New rpt3921_b_laser()
                        _vm3921.Print3921LaserGenerated(rept3921)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy C for 3921, with no optYes call and no totals step.
            If Count3 > 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm3921.Prepare3921(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop

                    ' Preprinted uses rpt3921_c_pre with offsets; laser uses rpt3921_c_laser.
                    If optPreprinted.Checked = True Then
                        Dim rept3921 As ReportDocument = New rpt3921_c_pre()
                        _vm3921.Print3921Preprinted(rept3921, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept3921 As ReportDocument = New rpt3921_c_laser()
                        _vm3921.Print3921LaserGenerated(rept3921)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy D for 3921, needing chkD.
            If Count3 > 3 And chkD.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' 25 entries → 26/3 ≈ 8.67 → 9 pages, the last holding index 24 alone.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm3921.Prepare3921(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Totals need chkTotal and a match between the page's last prepared id and the
                    ' local vm's value.
                    If chkTotal.Checked = True Then
                        If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                            iCount = 0
                            Do While iCount <> lstSSN.Items.Count
                                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                                _vm3921.Combined3921(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                iCount = iCount + 1
                            Loop
                            ' Runs after Combined3921 has covered every list entry.
                            _vm3921.PrintTotal(txtCompID.Text, txtTrans.Text)
                        End If
                    End If

                    If optPreprinted.Checked = True Then
                        Dim rept3921 As ReportDocument = New rpt3921_d_pre()
                        _vm3921.Print3921Preprinted(rept3921, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept3921 As ReportDocument = New rpt3921_d_laser()
                        _vm3921.Print3921LaserGenerated(rept3921)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy A for 3921.
            If Count3 <= 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm3921.Prepare3921(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                Dim rept3921 As ReportDocument = New rpt3921_a_pre()
                _vm3921.Print3921Preprinted(rept3921, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy B for 3921.
            If Count3 <= 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm3921.Prepare3921(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                If optYes.Checked = True Then
                    _vm3921.PrintLast4Ssn()
                End If
                If optPreprinted.Checked = True Then
                    Dim rept3921 As ReportDocument = New rpt3921_b_pre()
                    _vm3921.Print3921Preprinted(rept3921, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept3921 As ReportDocument = New rpt3921_b_laser()
                    _vm3921.Print3921LaserGenerated(rept3921)
                End If
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy C for 3921, without totals.
            If Count3 <= 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm3921.Prepare3921(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' Nothing prints for this copy unless a print mode is checked.
                If optPreprinted.Checked = True Then
                    Dim rept3921 As ReportDocument = New rpt3921_c_pre()
                    _vm3921.Print3921Preprinted(rept3921, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept3921 As ReportDocument = New rpt3921_c_laser()
                    _vm3921.Print3921LaserGenerated(rept3921)
                End If
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy D for 3921, with the totals step.
            If Count3 <= 3 And chkD.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm3921.Prepare3921(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' One totals test for the batch.
                If chkTotal.Checked = True Then
                    If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                        iCount = 0
                        Do While iCount <> lstSSN.Items.Count
                            txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                            txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                            _vm3921.Combined3921(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                            iCount = iCount + 1
                        Loop
                        _vm3921.PrintTotal(txtCompID.Text, txtTrans.Text)
                    End If
                End If
                If optPreprinted.Checked = True Then
                    Dim rept3921 As ReportDocument = New rpt3921_d_pre()
                    _vm3921.Print3921Preprinted(rept3921, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept3921 As ReportDocument = New rpt3921_d_laser()
                    _vm3921.Print3921LaserGenerated(rept3921)
                End If
            End If
            ' Marks each listed entry printed for 3921.
            For iCount = 0 To lstSSN.Items.Count - 1
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                _vm3921.SetPrinted3921(txtRecipId.Text, txtTrans.Text)
            Next
        End If

        ' 3922 block, with _vm3922 and the rpt3922 reports; its three copies follow the standard
        ' order.
        If opt3922.Checked = True And opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy A for 3922.
            If Count3 > 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' 25 entries → 26/3 ≈ 8.67 → 9 pages.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        ' Prepares each page entry for 3922.
                        _vm3922.Prepare3922(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    Dim rept3922 As ReportDocument = New rpt3922_a_pre()
                    _vm3922.Print3922Preprinted(rept3922, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy B for 3922.
            If Count3 > 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm3922.Prepare3922(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Called per page when optYes is checked.
                    If optYes.Checked = True Then
                        _vm3922.PrintLast4Ssn()
                    End If
                    If optPreprinted.Checked = True Then
                        Dim rept3922 As ReportDocument = New rpt3922_b_pre()
                        _vm3922.Print3922Preprinted(rept3922, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept3922 As ReportDocument = New rpt3922_b_laser()
                        _vm3922.Print3922LaserGenerated(rept3922)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy C for 3922.
            If Count3 > 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm3922.Prepare3922(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Totals test against the local vm, once per page.
                    If chkTotal.Checked = True Then
                        If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                            iCount = 0
                            Do While iCount <> lstSSN.Items.Count
                                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                                _vm3922.Combined3922(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                iCount = iCount + 1
                            Loop
                            ' Called with the last list entry's transaction id.
                            _vm3922.PrintTotal(txtCompID.Text, txtTrans.Text)
                        End If
                    End If
                    If optPreprinted.Checked = True Then
                        Dim rept3922 As ReportDocument = New rpt3922_c_pre()
                        _vm3922.Print3922Preprinted(rept3922, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rept3922 As ReportDocument = New rpt3922_c_laser()
                        _vm3922.Print3922LaserGenerated(rept3922)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy A for 3922.
            If Count3 <= 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm3922.Prepare3922(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                Dim rept3922 As ReportDocument = New rpt3922_a_pre()
                _vm3922.Print3922Preprinted(rept3922, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy B for 3922.
            If Count3 <= 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm3922.Prepare3922(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                If optYes.Checked = True Then
                    _vm3922.PrintLast4Ssn()
                End If
                If optPreprinted.Checked = True Then
                    Dim rept3922 As ReportDocument = New rpt3922_b_pre()
                    _vm3922.Print3922Preprinted(rept3922, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept3922 As ReportDocument = New rpt3922_b_laser()
                    _vm3922.Print3922LaserGenerated(rept3922)
                End If
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy C for 3922.
            If Count3 <= 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm3922.Prepare3922(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' One totals test for the batch.
                If chkTotal.Checked = True Then
                    If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                        iCount = 0
                        Do While iCount <> lstSSN.Items.Count
                            txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                            txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                            _vm3922.Combined3922(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                            iCount = iCount + 1
                        Loop
                        _vm3922.PrintTotal(txtCompID.Text, txtTrans.Text)
                    End If
                End If
                If optPreprinted.Checked = True Then
                    Dim rept3922 As ReportDocument = New rpt3922_c_pre()
                    _vm3922.Print3922Preprinted(rept3922, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rept3922 As ReportDocument = New rpt3922_c_laser()
                    _vm3922.Print3922LaserGenerated(rept3922)
                End If
            End If

            ' Marks every listed entry printed for 3922.
            For iCount = 0 To lstSSN.Items.Count - 1
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                _vm3922.SetPrinted3922(txtRecipId.Text, txtTrans.Text)
            Next
        End If

        ' 5498-ESA block, with _vm5498Esa and the rpt5498esa reports, following the three-copy
        ' pattern.
        If opt5498ESA.Checked = True And opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy A for 5498-ESA.
            If Count3 > 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' 30 entries → 31/3 ≈ 10.33 → 10 full pages; 31 entries → 32/3 ≈ 10.67 → 11.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        ' Prepares each page entry for 5498-ESA.
                        _vm5498Esa.Prepare5498Esa(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    Dim rpt5498Esa As ReportDocument = New rpt5498esa_a_pre()
                    _vm5498Esa.Print5498EsaPreprinted(rpt5498Esa, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy B for 5498-ESA.
            If Count3 > 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm5498Esa.Prepare5498Esa(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Called per page when optYes is checked.
                    If optYes.Checked = True Then
                        _vm5498Esa.PrintLast4Ssn()
                    End If
                    If optPreprinted.Checked = True Then
                        Dim rpt5498Esa As ReportDocument = New rpt5498esa_b_pre()
                        _vm5498Esa.Print5498EsaPreprinted(rpt5498Esa, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rpt5498Esa As ReportDocument = New rpt5498esa_b_laser()
                        _vm5498Esa.Print5498EsaLaserGenerated(rpt5498Esa)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy C for 5498-ESA.
            If Count3 > 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm5498Esa.Prepare5498Esa(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Totals test on the page's last prepared id.
                    If chkTotal.Checked = True Then
                        If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                            iCount = 0
                            Do While iCount <> lstSSN.Items.Count
                                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                                _vm5498Esa.Combined5498Esa(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                iCount = iCount + 1
                            Loop
                            ' Called after Combined5498Esa has covered the full list.
                            _vm5498Esa.PrintTotal(txtCompID.Text, txtTrans.Text)
                        End If
                    End If
                    If optPreprinted.Checked = True Then
                        Dim rpt5498Esa As ReportDocument = New rpt5498esa_c_pre()
                        _vm5498Esa.Print5498EsaPreprinted(rpt5498Esa, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rpt5498Esa As ReportDocument = New rpt5498esa_c_laser()
                        _vm5498Esa.Print5498EsaLaserGenerated(rpt5498Esa)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy A for 5498-ESA.
            If Count3 <= 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm5498Esa.Prepare5498Esa(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                Dim rpt5498Esa As ReportDocument = New rpt5498esa_a_pre()
                _vm5498Esa.Print5498EsaPreprinted(rpt5498Esa, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy B for 5498-ESA.
            If Count3 <= 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm5498Esa.Prepare5498Esa(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                If optYes.Checked = True Then
                    _vm5498Esa.PrintLast4Ssn()
                End If
                If optPreprinted.Checked = True Then
                    Dim rpt5498Esa As ReportDocument = New rpt5498esa_b_pre()
                    _vm5498Esa.Print5498EsaPreprinted(rpt5498Esa, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rpt5498Esa As ReportDocument = New rpt5498esa_b_laser()
                    _vm5498Esa.Print5498EsaLaserGenerated(rpt5498Esa)
                End If
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy C for 5498-ESA.
            If Count3 <= 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm5498Esa.Prepare5498Esa(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' One totals test for the batch.
                If chkTotal.Checked = True Then
                    If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                        iCount = 0
                        Do While iCount <> lstSSN.Items.Count
                            txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                            txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                            _vm5498Esa.Combined5498Esa(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                            iCount = iCount + 1
                        Loop
                        _vm5498Esa.PrintTotal(txtCompID.Text, txtTrans.Text)
                    End If
                End If
                If optPreprinted.Checked = True Then
                    Dim rpt5498Esa As ReportDocument = New rpt5498esa_c_pre()
                    _vm5498Esa.Print5498EsaPreprinted(rpt5498Esa, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rpt5498Esa As ReportDocument = New rpt5498esa_c_laser()
                    _vm5498Esa.Print5498EsaLaserGenerated(rpt5498Esa)
                End If
            End If

            ' Marks every listed entry printed for 5498-ESA.
            For iCount = 0 To lstSSN.Items.Count - 1
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                _vm5498Esa.SetPrinted5498Esa(txtRecipId.Text, txtTrans.Text)
            Next
        End If

        ' 5498-SA block, with _vm5498Sa and the rpt5498sa reports; it is the last block, and its
        ' marking loop ends the method.
        If opt5498MSA.Checked = True And opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy A for 5498-SA.
            If Count3 > 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' 100 entries → 101/3 ≈ 33.67 → 34 pages, the last holding index 99 alone.
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        ' Prepares each page entry for 5498-SA.
                        _vm5498Sa.Prepare5498Sa(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    Dim rpt5498sa As ReportDocument = New rpt5498sa_a_pre()
                    _vm5498Sa.Print5498SaPreprinted(rpt5498sa, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy B for 5498-SA.
            If Count3 > 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm5498Sa.Prepare5498Sa(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Called per page when optYes is checked.
                    If optYes.Checked = True Then
                        _vm5498Sa.PrintLast4Ssn()
                    End If
                    If optPreprinted.Checked = True Then
                        Dim rpt5498sa As ReportDocument = New rpt5498sa_b_pre()
                        _vm5498Sa.Print5498SaPreprinted(rpt5498sa, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rpt5498sa As ReportDocument = New rpt5498sa_b_laser()
                        _vm5498Sa.Print5498SaLaserGenerated(rpt5498sa)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Paged copy C for 5498-SA.
            If Count3 > 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                PageNo = (Count3 + 1) / 3
                lCount1 = 1
                Do While lCount1 <= PageNo
                    lstTemp.Items.Clear()
                    lCount2 = 0
                    Do While lCount2 <= 2
                        If (Counter3 + lCount2) < lstSSN.Items.Count Then
                            lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                        End If
                        Count3 = Count3 - lCount2
                        lCount2 = lCount2 + 1
                    Loop
                    lCount3 = 0
                    Do While lCount3 <> lstTemp.Items.Count
                        txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                        txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                        _vm5498Sa.Prepare5498Sa(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                        lCount3 = lCount3 + 1
                    Loop
                    ' Totals test against the local vm, once per page.
                    If chkTotal.Checked = True Then
                        If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                            iCount = 0
                            Do While iCount <> lstSSN.Items.Count
                                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                                _vm5498Sa.Combined5498Sa(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                                iCount = iCount + 1
                            Loop
                            ' Called with the transaction id of the last list entry.
                            _vm5498Sa.PrintTotal(txtCompID.Text, txtTrans.Text)
                        End If
                    End If
                    If optPreprinted.Checked = True Then
                        Dim rpt5498sa As ReportDocument = New rpt5498sa_c_pre()
                        _vm5498Sa.Print5498SaPreprinted(rpt5498sa, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                    ElseIf optLaser.Checked = True Then
                        Dim rpt5498sa As ReportDocument = New rpt5498sa_c_laser()
                        _vm5498Sa.Print5498SaLaserGenerated(rpt5498sa)
                    End If
                    Counter3 = Counter3 + lCount2
                    lCount1 = lCount1 + 1
                Loop
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy A for 5498-SA.
            If Count3 <= 3 And chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm5498Sa.Prepare5498Sa(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                Dim rpt5498sa As ReportDocument = New rpt5498sa_a_pre()
                _vm5498Sa.Print5498SaPreprinted(rpt5498sa, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy B for 5498-SA.
            If Count3 <= 3 And chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm5498Sa.Prepare5498Sa(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                If optYes.Checked = True Then
                    _vm5498Sa.PrintLast4Ssn()
                End If
                If optPreprinted.Checked = True Then
                    Dim rpt5498sa As ReportDocument = New rpt5498sa_b_pre()
                    _vm5498Sa.Print5498SaPreprinted(rpt5498sa, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rpt5498sa As ReportDocument = New rpt5498sa_b_laser()
                    _vm5498Sa.Print5498SaLaserGenerated(rpt5498sa)
                End If
            End If

            Count3 = lstSSN.Items.Count
            Counter3 = 0
            ' Single-batch copy C for 5498-SA.
            If Count3 <= 3 And chkC.CheckState = System.Windows.Forms.CheckState.Checked Then
                lstTemp.Items.Clear()
                lCount2 = 0
                Do While lCount2 <= 2
                    If (Counter3 + lCount2) < lstSSN.Items.Count Then
                        lstTemp.Items.Add(lstSSN.Items.Item(Counter3 + lCount2).ToString)
                    End If
                    Count3 = Count3 - lCount2
                    lCount2 = lCount2 + 1
                Loop
                lCount3 = 0
                Do While lCount3 <> lstTemp.Items.Count
                    txtRecipId.Text = Trim(StringUtil.GetLeft(lstTemp.Items.Item(lCount3).ToString, 9))
                    txtTrans.Text = Trim(StringUtil.GetRight(lstTemp.Items.Item(lCount3).ToString, 3))
                    _vm5498Sa.Prepare5498Sa(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                    lCount3 = lCount3 + 1
                Loop
                ' One totals test for the batch.
                If chkTotal.Checked = True Then
                    If txtTrans.Text = vm.ValueOfTransIdForTotals Then
                        iCount = 0
                        Do While iCount <> lstSSN.Items.Count
                            txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                            txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                            _vm5498Sa.Combined5498Sa(txtCompID.Text, txtRecipId.Text, txtTrans.Text)
                            iCount = iCount + 1
                        Loop
                        _vm5498Sa.PrintTotal(txtCompID.Text, txtTrans.Text)
                    End If
                End If
                If optPreprinted.Checked = True Then
                    Dim rpt5498sa As ReportDocument = New rpt5498sa_c_pre()
                    _vm5498Sa.Print5498SaPreprinted(rpt5498sa, txtTwipUpDown1.Text, txtTwipUpDown2.Text, txtTwipLeftRight.Text, Labels)
                ElseIf optLaser.Checked = True Then
                    Dim rpt5498sa As ReportDocument = New rpt5498sa_c_laser()
                    _vm5498Sa.Print5498SaLaserGenerated(rpt5498sa)
                End If
            End If

            ' Marks every listed entry printed for 5498-SA; afterwards the text boxes hold the
            ' last entry's ids.
            For iCount = 0 To lstSSN.Items.Count - 1
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items.Item(iCount).ToString, 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items.Item(iCount).ToString, 3))
                _vm5498Sa.SetPrinted5498Sa(txtRecipId.Text, txtTrans.Text)
            Next
        End If

    End Sub

#End Region
End Class
