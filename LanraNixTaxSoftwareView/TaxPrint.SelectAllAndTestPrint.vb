' Handles two buttons on the print form. The select-all button uses its own caption as its state.
' In select mode it picks the payee list or the printed list, based on which list is empty or on
' the _bList1/_bList2 flags, and selects every row or only the first rows allowed by the threshold
' box. In clear mode it empties both selections and restores the print controls. Both paths then
' refresh the totals box, and the test-print button opens a single instruction window.
#Region "Imports"


#End Region

Partial Friend Class TaxPrint
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "Methods"

    ''' <summary>
    ''' Toggles selection across lstPayees and lstPrinted, keeping lblCount in step, and the caption
    ''' it leaves on cmdSelectAll decides what the next click does.
    ''' </summary>
    Private Sub cmdSelectAll_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdSelectAll.Click

        Dim I As Integer
        Dim x As Integer

        Dim intX As Integer = 0
        ' Blank or "0" means no limit. Any other numeric text becomes a row count through CInt;
        ' text that is not a number leaves the count at 0.
        If txtThreshold.Text <> "0" AndAlso Trim(txtThreshold.Text) <> "" AndAlso IsNumeric(txtThreshold.Text) Then
            intX = CInt(txtThreshold.Text)
        End If
        ' Both helper lists are emptied on every click, before either the select or the clear
        ' branch runs.
        lstSSN.Items.Clear()
        lstTemp.Items.Clear()

        ' The caption is compared with the view model's strings, so if it matches neither, no
        ' selection changes, but the totals box and label rewording below still run.
        Select Case cmdSelectAll.Text

            Case _vm.SelectAllRecipients
                x = 0
                ' Clears any selection left in the list used last, so the new selection starts
                ' from nothing; the flag assignments only restate the current pair.
                If _bList1 = True Then
                    For I = 0 To lstPayees.Items.Count - 1
                        lstPayees.SetSelected(I, False)
                    Next I
                    _bList1 = True
                    _bList2 = False
                ElseIf _bList2 = True Then
                    For I = 0 To Me.lstPrinted.Items.Count - 1
                        Me.lstPrinted.SetSelected(I, False)
                    Next I
                    _bList2 = True
                    _bList1 = False
                End If

                ' With no payees, the printed list is the target. If both lists are empty, this
                ' branch still runs: the loop does nothing, but the caption still flips to the
                ' deselect text.
                If lstPayees.Items.Count = 0 Then 'Blind porthole with list 2
                    If (txtThreshold.Text = "0") OrElse (Trim(txtThreshold.Text) = "") Then
                        ' The label is rewritten and repainted on each pass, so the count climbs
                        ' on screen while a long list is being selected.
                        For I = 0 To lstPrinted.Items.Count - 1
                            lstPrinted.SetSelected(I, True)
                            lblAnalysis.Visible = False
                            lblCount.Visible = True
                            x = x + 1
                            lblCount.Text = CStr(x) + _vm.SelectAllPrintedRecipients
                            lblCount.Refresh()

                        Next I
                        cmdSelectAll.Text = _vm.DeselectAllRecipients
                        lblCount.Text = CStr(x) + _vm.SelectAllPrintedRecipients
                        lblCount.Refresh()


                    ElseIf (Not txtThreshold.Text = "0") OrElse (Not Trim(txtThreshold.Text) = "") Then
                        ' Caps the limit at the list size. With 10 rows and a threshold of 25,
                        ' intX becomes 10 and rows 0 to 9 are selected; with a threshold of 3,
                        ' rows 0, 1 and 2. A limit of 0 or less selects nothing, yet the caption
                        ' still changes.
                        If intX > lstPrinted.Items.Count - 1 Then intX = lstPrinted.Items.Count
                        For I = 0 To intX - 1
                            lstPrinted.SetSelected(I, True)
                            lblAnalysis.Visible = False
                            lblCount.Visible = True
                            x = x + 1
                            lblCount.Text = CStr(x) + _vm.SelectAllPrintedRecipients
                            lblCount.Refresh()

                        Next I
                        cmdSelectAll.Text = _vm.DeselectAllRecipients
                        lblCount.Text = CStr(x) + _vm.SelectAllPrintedRecipients
                        lblCount.Refresh()

                    End If
                    ' Marks the printed list as active, which makes the ResetButton1094 call below
                    ' run and points the next clear step at this list.
                    _bList2 = True

                ElseIf lstPrinted.Items.Count = 0 Then 'Blind porthole with list 1
                    If (txtThreshold.Text = "0") OrElse (Trim(txtThreshold.Text) = "") Then
                        For I = 0 To lstPayees.Items.Count - 1
                            lstPayees.SetSelected(I, True)
                            lblAnalysis.Visible = False
                            lblCount.Visible = True
                            x = x + 1
                            lblCount.Text = CStr(x) + _vm.SelectAllPayeesToPrint
                            lblCount.Refresh()
                        Next I
                        cmdSelectAll.Text = _vm.DeselectAllRecipients
                        lblCount.Text = CStr(x) + _vm.SelectAllPayeesToPrint
                        lblCount.Refresh()
                    ElseIf (Not txtThreshold.Text = "0") OrElse (Not Trim(txtThreshold.Text) = "") Then
                        If intX > lstPayees.Items.Count - 1 Then intX = lstPayees.Items.Count
                        For I = 0 To intX - 1
                            lstPayees.SetSelected(I, True)
                            lblAnalysis.Visible = False
                            lblCount.Visible = True
                            x = x + 1
                            lblCount.Text = CStr(x) + _vm.SelectAllPayeesToPrint
                            lblCount.Refresh()
                        Next I
                        cmdSelectAll.Text = _vm.DeselectAllRecipients
                        lblCount.Text = CStr(x) + _vm.SelectAllPayeesToPrint
                        lblCount.Refresh()
                    End If
                    ' Marks the payee list as active; _bList2 is left as it was.
                    _bList1 = True


                ElseIf lstPayees.Items.Count > 0 AndAlso lstPrinted.Items.Count > 0 Then
                    If _bList1 = True Then
                        If txtThreshold.Text = "0" OrElse Trim(txtThreshold.Text) = "" Then
                            For I = 0 To lstPayees.Items.Count - 1
                                lstPayees.SetSelected(I, True)
                                lblAnalysis.Visible = False
                                lblCount.Visible = True
                                x = x + 1
                                lblCount.Text = CStr(x) + _vm.SelectAllPayeesToPrint
                                lblCount.Refresh()
                            Next I
                            cmdSelectAll.Text = _vm.DeselectAllRecipients
                            lblCount.Text = CStr(x) + _vm.SelectAllPayeesToPrint
                            lblCount.Refresh()

                        ElseIf txtThreshold.Text <> "0" OrElse Trim(txtThreshold.Text) <> "" Then
                            If intX > lstPayees.Items.Count - 1 Then intX = lstPayees.Items.Count
                            For I = 0 To intX - 1
                                lstPayees.SetSelected(I, True)
                                lblAnalysis.Visible = False
                                lblCount.Visible = True
                                x = x + 1
                                lblCount.Text = CStr(x) + _vm.SelectAllPayeesToPrint
                                lblCount.Refresh()
                            Next I
                            cmdSelectAll.Text = _vm.DeselectAllRecipients
                            lblCount.Text = CStr(x) + _vm.SelectAllPayeesToPrint
                            lblCount.Refresh()
                        End If
                    ElseIf _bList2 = True Then
                        ' This branch tests the box against _vm.DefaultThresholdValue rather than
                        ' the literal "0" used elsewhere, while intX above was still derived using
                        ' the "0" test.
                        If txtThreshold.Text = _vm.DefaultThresholdValue OrElse Trim(txtThreshold.Text) = "" Then
                            For I = 0 To Me.lstPrinted.Items.Count - 1
                                lstPrinted.SetSelected(I, True)
                                lblAnalysis.Visible = False
                                lblCount.Visible = True
                                x = x + 1
                                lblCount.Text = CStr(x) + _vm.SelectAllPrintedRecipients
                                lblCount.Refresh()
                            Next I
                            cmdSelectAll.Text = _vm.DeselectAllRecipients
                            lblCount.Text = CStr(x) + _vm.SelectAllPrintedRecipients
                            lblCount.Refresh()

                        ElseIf txtThreshold.Text <> _vm.DefaultThresholdValue OrElse Trim(txtThreshold.Text) <> "" Then
                            ' The same clamp as before: the limit is cut to the printed list's row
                            ' count.
                            If intX > lstPrinted.Items.Count - 1 Then intX = lstPrinted.Items.Count
                            For I = 0 To intX - 1
                                lstPrinted.SetSelected(I, True)
                                lblAnalysis.Visible = False
                                lblCount.Visible = True
                                x = x + 1
                                lblCount.Text = CStr(x) + _vm.SelectAllPrintedRecipients
                                lblCount.Refresh()
                            Next I
                            cmdSelectAll.Text = _vm.DeselectAllRecipients
                            lblCount.Text = CStr(x) + _vm.SelectAllPrintedRecipients
                            lblCount.Refresh()
                        End If
                    End If
                End If

                ' Runs after any of the branches above whenever the printed list is the active
                ' one, including the case where it was marked active earlier.
                If _bList2 = True Then
                    ResetButton1094()
                End If

            ' The clear path empties both lists at once, regardless of the flags, so the flags
            ' keep pointing at the last list used.
            Case _vm.DeselectAllRecipients


                lstPayees.SelectedItems.Clear()
                lstPrinted.SelectedItems.Clear()
                ' Preview and print are switched on here, together with restoring the analysis
                ' label and hiding the count and second-form controls.
                cmdPreview.Enabled = True
                cmdPrint.Enabled = True

                lblAnalysis.Visible = True
                lblCount.Visible = False
                chkSecondForm.Visible = False
                cmdSelectAll.Text = _vm.SelectAllRecipients

        End Select

        ' Recalculates the totals display after either path, so it reflects the selection just
        ' made or cleared.
        DisplayPrintTotalBox()

        ' Only the lowercase word "payee" is replaced, so a label containing "Payee" stays as it
        ' is; the label text was set above in the payee branches.
        If _currMdiHostVm.SoftwareVersion = TaxSoftware.Enums.ApplicationPermissionEnum.W2Express Then
            Dim newText As String = lblCount.Text
            newText = newText.Replace("payee", "employee")
            lblCount.Text = newText
        End If
    End Sub


    ''' <summary>
    ''' Shows the test-print help window at most once at a time, without tying it to this form as an
    ''' owner.
    ''' </summary>
    Private Sub cmdTestPrint_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdTestPrint.Click


        ' Any open RollOverMsg blocks the new window, including one opened for another message, so
        ' a second click simply does nothing.
        Dim objOpenForms As IEnumerable(Of RollOverMsg) = System.Windows.Forms.Application.OpenForms.OfType(Of RollOverMsg)()

        If Not objOpenForms.Any Then
            Dim objVM As New ViewModel.PrintTaxForms
            Dim objTestPrint As New RollOverMsg

            ' The same window class also holds the e-file messages, so those panels are hidden and
            ' only the test-print picture is shown, with a single close button.
            With objTestPrint
                .Text = objVM.TestPrintTitle
                .picEfileMsg.Visible = False
                .pnlEfileACAmsg.Visible = False
                .picTestPrint.Visible = True
                .picTestPrint.Left = 2
                .cmdClose.Text = "Close"
                .cmdOK.Visible = False
                .Size = New Size(460, 260)
                .Show()
                ' The position is set after Show, placing the window's left edge one pixel past
                ' this form's width in screen coordinates.
                .Left = Me.Width + 1

            End With


        End If



    End Sub


#End Region

End Class
