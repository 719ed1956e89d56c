' Handles the print dialog's copy, layout and form-type options, fills the transmittal summary
' fields for 1096, W-3, W-3C and W-2C from data tables held by PrintTax1096, PrintTaxW3,
' PrintTaxW3C and PrintTaxW2C, and runs the view action. Checkbox handlers keep the copy choices
' consistent with each other: choosing two sets or a W-2 multi-up layout turns on related copies,
' and the instructions option clears recipient selections. btCallView_Click collects the selected
' payees into lstSSN and pads that list with totals and void entries for multi-up layouts. It then
' validates the options and calls cmdPreview_Click once for each checked copy before resetting the
' lists. State is shared through the form's controls and through fields such as _vm,
' _currMdiHostVm, _changeflag and _intTotal.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports LanraNix.Utilities.View

Partial Friend Class TaxPrint
    Inherits System.Windows.Forms.Form

#Region "Print Form Copy options"

    Private Sub opt2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt2.CheckedChanged
        ' If two sets are selected, automatically select 2nd copy for 2up printing
        If sender.Checked Then
            chk2.CheckState = CheckState.Checked
            ' Two sets hide the totals option and also uncheck it, so a totals entry can't stay
            ' selected while hidden. Unchecking opt2 later does not make chkTotal visible again.
            chkTotal.Visible = False
            chkTotal.CheckState = CheckState.Unchecked
        Else
            ' Deselecting two sets only clears the second copy. Any copies that W2OtherFormats
            ' turned on stay checked.
            chk2.CheckState = CheckState.Unchecked
        End If
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Dim strHelpFile As String

        ' The ACA check reads SoftwareVersion from the base view model, while the other branches
        ' in this file read the host view model directly.
        Dim isACASoftware As Boolean = DirectCast(_currMdiHostVm, _BaseVM).SoftwareVersion = ApplicationPermissionEnum.ACA

        If isACASoftware Then
            strHelpFile = _currMdiHostVm.HelpFileACA
        Else
            strHelpFile = _currMdiHostVm.Helpfile
        End If

        ' The help file path is built from the application's install folder plus the chosen file
        ' name. The topic comes from the view model's PrintHelpTopic, so both help files share one
        ' topic key.
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "\" & strHelpFile, HelpNavigator.Topic, DirectCast(_currMdiHostVm, _BaseVM).PrintHelpTopic)
    End Sub

    Private Sub chkPrintInstructions_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrintInstructions.CheckStateChanged
        'Clear Payeelists and disallow selection of payees/recipients if printing of Instructions is checked
        If chkPrintInstructions.CheckState = CheckState.Checked Then
            ' Total and second-form options are cleared too, because instructions are printed in
            ' place of recipient forms.
            chkTotal.CheckState = CheckState.Unchecked
            chkSecondForm.CheckState = CheckState.Unchecked
            lstPayees.SelectedIndex = -1
            lstPrinted.SelectedIndex = -1
            ' Refresh repaints the lists at once so the cleared selection shows before any later
            ' processing.
            lstPayees.Refresh()
            lstPrinted.Refresh()
        End If
    End Sub

    Private Sub chk2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk2.CheckedChanged
        ' Setting chk2, chkB or chkC from inside W2OtherFormats raises their CheckedChanged
        ' handlers again. The re-entry ends because assigning a value a checkbox already has
        ' raises no event.
        W2OtherFormats()
    End Sub

    Private Sub chkB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkB.CheckedChanged
        W2OtherFormats()

        ' Print instructions are offered only for laser-generated output. Pre-printed stock always
        ' hides the option and clears it.
        If Not optLaser.Checked Then
            chkPrintInstructions.Visible = False
            chkPrintInstructions.CheckState = CheckState.Unchecked
        End If
        If optLaser.Checked Then
            If chkB.CheckState = CheckState.Checked Then
                chkPrintInstructions.Visible = True
                ' Copy B and the B2 copy are kept exclusive: checking B clears B2.
                chkB2.CheckState = CheckState.Unchecked
            Else
                If chkC.CheckState = CheckState.Checked Then
                    ' With only copy C checked, instructions are offered just for W-2 and 1099-R,
                    ' matched by the enum description shown in cboTaxForm.
                    If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.FormW2) Or cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.Form1099R) Then
                        chkPrintInstructions.Visible = True
                    Else
                        chkPrintInstructions.Visible = False
                        chkPrintInstructions.CheckState = CheckState.Unchecked
                    End If
                Else
                    chkPrintInstructions.Visible = False
                    chkPrintInstructions.CheckState = CheckState.Unchecked
                End If
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Applies only to W-2 with copy A off and a 3-up or either 4-up layout. In that case copies B,
    ''' C and the second copy are forced on together. Nothing is undone when the conditions later
    ''' stop holding.
    ''' </summary>
    Private Sub W2OtherFormats()
        '' If a CopyB W-2 is selected, automatically select a second copy and Employee copy C
        If optW2.Checked = True Then
            If chkA.Checked = False Then
                If opt3Up.Checked = True OrElse opt4Horiz.Checked = True OrElse opt4Vert.Checked = True Then
                    chkA.Checked = False
                    chkB.Checked = True
                    chkC.Checked = True
                    chk2.Checked = True
                End If
            End If
        End If
    End Sub

#Region "   LoadTaxData"
    ''' <summary>
    ''' Clears the transmittal summary before the FillTaxData routines run. The frame title is W-3
    ''' or 1096 depending on the form currently shown in cboTaxForm.
    ''' </summary>
    Private Sub ResetTaxDatatransmittal()
        'Reset form info
        txtCount.Text = ""
        txtAmt.Text = ""
        txtFedTax.Text = ""
        ' DataSource is set to Nothing before Items.Clear because a bound ComboBox does not allow
        ' its Items collection to be changed.
        cboState.DataSource = Nothing
        cboState.Items.Clear()
        fra96Info.Visible = True

        If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.FormW3) Then
            fra96Info.Text = _vm.TitleW3
        Else
            fra96Info.Text = _vm.Title1096
        End If
    End Sub

    ''' <summary>
    ''' Blanks the corrected and reported state labels and unbinds both W-3C combo boxes, so no
    ''' earlier company's years or states stay selectable.
    ''' </summary>
    Private Sub ResetTaxDataTransmittal3C()
        'Reset form info
        lblStateCorrect.Text = String.Empty
        lblStateIdCorrect.Text = String.Empty
        lblStateReported.Text = String.Empty
        lblStateIdReported.Text = String.Empty
        cboYear.DataSource = Nothing
        cboYear.Items.Clear()
        cboState3C.DataSource = Nothing
        cboState3C.Items.Clear()
    End Sub

    Private Sub FillTaxData1096()
        ' With no rows, the three summary boxes are blanked, but the printed count is still shown.
        If PrintTax1096.DtTax.Rows.Count > 0 Then
            'Get counts for all forms
            Dim intCount As Integer
            Dim sngFedTax As Decimal
            Dim sngAmt As Decimal

            'Get counts for all forms
            If PrintTax1096.DtTax.Rows.Count > 1 Then
                ' With two or more rows, only rows 0 and 1 are added together. For example, form
                ' counts of 3 and 5 give 8. The row values are added as Object, so this depends on
                ' late binding.
                intCount = CInt(PrintTax1096.DtTax.Rows(0)("TotalFormCount") + PrintTax1096.DtTax.Rows(1)("TotalFormCount"))
                sngFedTax = CDec(PrintTax1096.DtTax.Rows(0)("FederalTaxWithheld") + PrintTax1096.DtTax.Rows(1)("FederalTaxWithheld"))
                sngAmt = CDec(PrintTax1096.DtTax.Rows(0)("TotalReportedAmount") + PrintTax1096.DtTax.Rows(1)("TotalReportedAmount"))
            End If

            ' A single row is copied as is. The earlier branch and this one never both run,
            ' because the row counts they test are exclusive.
            If PrintTax1096.DtTax.Rows.Count = 1 Then
                intCount = CInt(PrintTax1096.DtTax.Rows(0)("TotalFormCount"))
                sngFedTax = CDec(PrintTax1096.DtTax.Rows(0)("FederalTaxWithheld"))
                sngAmt = CDec(PrintTax1096.DtTax.Rows(0)("TotalReportedAmount"))
            End If

            ' intCount and the Decimal amounts go into text properties and a String parameter by
            ' implicit conversion.
            txtCount.Text = intCount
            txtAmt.Text = GetNumEmpty(sngAmt)
            txtFedTax.Text = GetNumEmpty(sngFedTax)
            ' txtPrinted shows how many entries lstPrinted holds, not a value from the tax table.
            txtPrinted.Text = lstPrinted.Items.Count
        Else
            txtCount.Text = String.Empty
            txtAmt.Text = String.Empty
            txtFedTax.Text = String.Empty
            txtPrinted.Text = lstPrinted.Items.Count
        End If
    End Sub

    Private Sub FillTaxDataW3()
        ' Unlike FillTaxData1096, an empty table leaves the text boxes untouched, so they keep
        ' whatever ResetTaxDatatransmittal or an earlier fill left there.
        If PrintTaxW3.DtTax.Rows.Count > 0 Then
            'Get counts for all forms
            txtCount.Text = PrintTaxW3.DtTax.Rows(0)("W2Num").ToString
            ' The values go through ToString and then GetNumEmpty. A DBNull becomes an empty
            ' string and so shows as blank.
            txtAmt.Text = GetNumEmpty(PrintTaxW3.DtTax.Rows(0)("SumWages").ToString)
            txtFedTax.Text = GetNumEmpty(PrintTaxW3.DtTax.Rows(0)("SumFedIncomeTWH").ToString)
            txtPrinted.Text = lstPrinted.Items.Count
        End If
    End Sub
#End Region

#Region "Print W-3 & W-2C Tax Forms"

#Region "W-3 Tax Form"

    Private Sub LoadStatesW3()
        '   Load combobox with states for W-3 forms. Used to access state-level tax information.
        If PrintTaxW3.DtTaxStates.Rows.Count > 0 Then
            ' States are bound only when rows exist. Otherwise the combo stays in whatever state
            ' it had, which is empty after ResetTaxDatatransmittal.
            cboState.DataSource = PrintTaxW3.DtTaxStates
            ' Columns(...).ToString returns the column name, so the combo shows StateCode and uses
            ' Id as the selected value.
            cboState.DisplayMember = PrintTaxW3.DtTaxStates.Columns("StateCode").ToString
            cboState.ValueMember = PrintTaxW3.DtTaxStates.Columns("Id").ToString
        End If
    End Sub
#End Region

#Region "W-3C Correct Tax Form"
    Private Sub LoadStatesW3C()
        '   Load combobox with states of W3C. Used to access state-level tax information.
        _changeflag = False 'to prevent 2nd call to SelectedIndexChanged event.
        ' Binding a DataSource can raise SelectedIndexChanged. The flag is lowered around the
        ' binding and raised again afterward, even when no rows exist.
        If PrintTaxW3C.DtTaxStates.Rows.Count > 0 Then
            cboState3C.DataSource = PrintTaxW3C.DtTaxStates
            cboState3C.DisplayMember = PrintTaxW3C.DtTaxStates.Columns("StateCodeCorrect").ToString
            cboState3C.ValueMember = PrintTaxW3C.DtTaxStates.Columns("Id").ToString
        End If
        _changeflag = True
    End Sub

    Private Sub LoadW3CYear()
        '   Load combobox with the corrected years.
        If PrintTaxW3C.DtYear.Rows.Count > 0 Then
            Dim intCount As Integer

            ' Display and value members are set before DataSource, so the binding happens once
            ' with the right columns.
            cboYear.DisplayMember = "YearCorrected"
            cboYear.ValueMember = "Id"
            cboYear.DataSource = PrintTaxW3C.DtYear

            ' If a row has YearCorrected equal to 2017, that year is preselected by its display
            ' text. Otherwise the combo keeps the first bound row.
            For intCount = 0 To PrintTaxW3C.DtYear.Rows.Count - 1
                If PrintTaxW3C.DtYear.Rows(intCount)("YearCorrected") = 2017 Then
                    cboYear.Text = "2017"
                End If
            Next intCount
        End If
    End Sub
#End Region

#End Region

#Region "Print W-2C tax form"

    Private Sub YearListW2C()
        ' To Load All Years from Corrections formdata
        cboYearW2C.DataSource = Nothing
        cboYearW2C.Items.Clear()
        If PrintTaxW2C.DtTaxYear.Rows.Count > 0 Then
            cboYearW2C.DataSource = PrintTaxW2C.DtTaxYear
            cboYearW2C.DisplayMember = PrintTaxW2C.DtTaxYear.Columns("YearCorrected").ToString
            cboYearW2C.ValueMember = PrintTaxW2C.DtTaxYear.Columns("Id").ToString

        End If
    End Sub

#End Region

#Region "Support Functions"

    ''' <summary>
    ''' Returns 1 when cboMethod shows the e-file text and 0 when it shows the paper text. Any other
    ''' text returns 2. If both view-model strings were equal, paper would win because it is checked
    ''' last.
    ''' </summary>
    Private Function GetFillingMethod() As Integer
        'Returns the reporting method.
        Dim intMethod As Integer = 2

        If cboMethod.Text = _vm.EfileMethod Then intMethod = 1
        If cboMethod.Text = _vm.PaperMethod Then intMethod = 0

        Return intMethod
    End Function

    ''' <summary>
    ''' Formats with grouping and two decimals: "1234.5" gives "1,234.50" and "0" gives "0.00". Only
    ''' a null or empty input returns "". CDec parses with the current culture and throws on
    ''' non-numeric text.
    ''' </summary>
    Private Shared Function GetNumEmpty(ByVal dbDataNum As String) As String
        'Used to return an empty string or 0.01 format rather than 0
        If String.IsNullOrEmpty(dbDataNum) Then
            Return ""
        Else
            Return CDec(dbDataNum).ToString("#,###,###,##0.00")
        End If

    End Function

    ''' <summary>
    ''' The e-file prompt is considered only when copy A is checked. ACA software never shows it,
    ''' and otherwise it shows only for the listed 1096, 1099 and W-2 form descriptions.
    ''' </summary>
    Private Function CheckEfileShow() As Boolean
        Dim _result As Boolean = False
        If chkA.CheckState = CheckState.Checked Then
            Dim _tmpTaxSoftare As String
            ' One exact full product-name string counts as ACA. Any other value is identified by
            ' its first three characters, so TaxSoftware must have at least three characters or
            ' Substring throws.
            If _currMdiHostVm.TaxSoftware = "2017 ACA Software by LanraNix" Then
                _tmpTaxSoftare = "ACA"
            Else
                _tmpTaxSoftare = _currMdiHostVm.TaxSoftware.Substring(0, 3)
            End If
            If (_tmpTaxSoftare = "ACA") Then
                _result = False
            Else
                If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.Form1096) OrElse _
                           cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.Form1099A) OrElse _
                           cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.Form1099B) OrElse _
                           cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.Form1099INT) OrElse _
                           cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.Form1099K) OrElse _
                           cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.Form1099SA) OrElse _
                           cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.Form1099Misc) OrElse _
                           cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.Form1099R) OrElse _
                           cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.Form1099S) OrElse _
                           cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.FormW2) Then
                    _result = True

                End If
            End If
        Else
            _result = False
        End If
        Return _result
    End Function

#End Region

    ''' <summary>
    ''' All three page options route to ResetButton1094, so a change to any page selection resets
    ''' the buttons the same way.
    ''' </summary>
    Private Sub optPage2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPage2.CheckedChanged
        'for Page2 selection, reset displayed buttons
        ResetButton1094()

    End Sub

    Private Sub optPage1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPage1.CheckedChanged
        'for Page1 selection, reset displayed buttons
        ResetButton1094()
    End Sub

    Private Sub optPage3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPage3.CheckedChanged
        'for Page3 selection, reset displayed buttons
        ResetButton1094()
    End Sub

    ''' <summary>
    ''' Has no body, so edits to txtCompList trigger no action here.
    ''' </summary>
    Private Sub txtCompList_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCompList.TextChanged

    End Sub

    Private Sub btCallView_Click(sender As Object, e As EventArgs) Handles btCallView.Click
        Dim _EfileEncourageRes As DialogResult

        'Check if to display efile inscentive
        If Not _currMdiHostVm.CheckEfilePopUp AndAlso CheckEfileShow() Then
            Dim vdefile As New EfileEncourage
            vdefile.Left = Me.Width + 1
            _EfileEncourageRes = vdefile.ShowDialog()
            vdefile.Dispose()
        End If

        ' When the prompt isn't shown, _EfileEncourageRes keeps its default value, which is not
        ' OK, so printing goes ahead. Only an OK from the prompt skips the whole print path.
        If _EfileEncourageRes <> Windows.Forms.DialogResult.OK Then  'No efile selection, continue with the print
            Const TIN As String = "TIN"

            Dim strFirst As String
            Dim strLast As String
            ' Ten spaces separate the record id from the transaction id in each lstSSN entry.
            Dim strEmpty As New String(CChar(" "), 10)
            Dim strName As String
            Dim recordId As String
            Dim transId As String

            strFirst = String.Empty
            strLast = String.Empty

            ' If the sort combo still shows the "select" prompt text, sorting falls back to TIN.
            If cboSort.Text = _vm.SelectSortOption Then cboSort.Text = TIN

            '   Checks to verify a year has been selected for W-2C and W-3C
            lstSSN.Items.Clear()
            ' Instructions print on their own: selections are cleared, TaxFormInstructions runs,
            ' the option is reset and the handler returns before any recipient processing.
            If (chkPrintInstructions.Checked = True) Then
                lstPayees.ClearSelected()
                lstPrinted.ClearSelected()
                TaxFormInstructions()
                chkPrintInstructions.CheckState = CheckState.Unchecked
                cmdSelectAll.Text = _vm.SelectAllRecipients
                Return
            Else
                ' The W-2C and W-3C year checks run only when a company id is entered. Without
                ' one, a blank year is not caught here.
                If txtCompID.Text <> "" Then
                    If optW2C.Checked = True Then
                        If Trim(cboYearW2C.Text) = "" Then
                            'Display message when no Year is selected for W-2C
                            MsgBox("Please select the year to report W-2C tax.", MsgBoxStyle.Information, "Print Tax Form")
                            Exit Sub
                        End If
                    End If

                    If optW3C.Checked = True Then
                        If Trim(cboYear.Text) = "" Then
                            'Display message when no Year is selected for W-3C
                            MsgBox("Please select the year to report W-3C tax.", MsgBoxStyle.Information, "Print Tax Form")
                            Exit Sub
                        End If
                    End If
                End If
            End If

            txtLink.Text = StrFormLink
            lstSSN.Items.Clear()
            Dim objForms = New PrintTaxForms()

            ' _bList1 and _bList2 choose whether the unprinted or the printed list supplies the
            ' selection. If neither is set, lstSSN stays empty.
            If _bList1 Then     ' Payees list
                For Each row As DataRowView In lstPayees.SelectedItems
                    recordId = row(0).ToString()
                    ' Each entry is built as recordId, ten spaces, then the last two characters of
                    ' column 1, trimmed. For example, row ("123", "AB07") gives "123" followed by
                    ' ten spaces and "07".
                    transId = Trim(StringUtil.GetRight(row(1).ToString(), 2))
                    strName = recordId & strEmpty & transId
                    lstSSN.Items.Add(strName)
                Next

                ' For 2-up recipient forms with totals checked, one totals entry with record id
                ' 99999 is added. Summary and ACA forms are excluded by the option checks.
                If opt2Up.Checked AndAlso optW2C.Checked = False AndAlso _
                    optW3.Checked = False AndAlso optW3C.Checked = False AndAlso opt1096.CheckState = CheckState.Unchecked AndAlso opt1095B.Checked = False AndAlso opt1095C.Checked = False AndAlso _
                    opt1094B.Checked = False AndAlso opt1094C.Checked = False AndAlso chkTotal.CheckState = CheckState.Checked Then

                    lstSSN.Items.Add("99999" & strEmpty & objForms.ValueOfTransIdForTotals)

                End If

                'added logic to add blank cells based on the number of forms populated
                If opt3Up.Checked AndAlso optW2.Checked = False Then
                    ' _intTotal counts the entries, including any 2-up totals entry, before
                    ' padding is added.
                    _intTotal = lstSSN.Items.Count

                    ' Below is for Printing Void and 7217
                    If ((_intTotal > 3 AndAlso _intTotal Mod 3 = 1) OrElse _intTotal = 1) Then
                        If chkTotal.CheckState = CheckState.Checked Then
                            lstSSN.Items.Add("99999" & strEmpty & objForms.ValueOfTransIdForVoid)
                            lstSSN.Items.Add("99999" & strEmpty & objForms.ValueOfTransIdForTotals)
                        End If

                    ElseIf _
                        _intTotal >= 3 AndAlso _intTotal Mod 3 = 0 AndAlso chkTotal.CheckState = CheckState.Checked Then 'if divisible by 3 then just add one blank entry for total
                        lstSSN.Items.Add("99999" & strEmpty & objForms.ValueOfTransIdForTotals)

                    ElseIf (_intTotal = 2 OrElse (_intTotal > 3 AndAlso _intTotal Mod 3 = 2)) AndAlso chkTotal.CheckState = CheckState.Checked Then
                        lstSSN.Items.Add("99999" & strEmpty & objForms.ValueOfTransIdForTotals)

                    End If
                End If

            ElseIf _bList2 Then ' Printed payees list
                ' Same construction as the payees branch, drawn from the already-printed list.
                For Each row As DataRowView In lstPrinted.SelectedItems
                    recordId = row(0).ToString()
                    transId = Trim(StringUtil.GetRight(row(1).ToString(), 2))
                    strName = recordId & strEmpty & transId
                    lstSSN.Items.Add(strName)
                Next

                If opt2Up.Checked AndAlso optW2C.Checked = False AndAlso optW3.Checked = False AndAlso optW3C.Checked = False AndAlso _
                   opt1096.CheckState = CheckState.Unchecked AndAlso opt1095B.Checked = False AndAlso opt1095C.Checked = False AndAlso opt1094B.Checked = False AndAlso opt1094C.Checked = False AndAlso chkTotal.CheckState = CheckState.Checked Then

                    lstSSN.Items.Add("99999" & strEmpty & objForms.ValueOfTransIdForTotals)

                End If

                'added logic to add blank cells based on the number of forms populated
                If opt3Up.Checked AndAlso optW2.Checked = False Then
                    _intTotal = lstSSN.Items.Count

                    ' Below is for Printing Void and 7217
                    If ((_intTotal > 3 AndAlso _intTotal Mod 3 = 1) OrElse _intTotal = 1) Then
                        If chkTotal.CheckState = CheckState.Checked Then
                            lstSSN.Items.Add("99999" & strEmpty & objForms.ValueOfTransIdForVoid)
                            lstSSN.Items.Add("99999" & strEmpty & objForms.ValueOfTransIdForTotals)
                        End If

                    ElseIf _
                        _intTotal >= 3 AndAlso _intTotal Mod 3 = 0 AndAlso chkTotal.CheckState = CheckState.Checked Then 'if divisible by 3 then just add one blank entry for total
                        lstSSN.Items.Add("99999" & strEmpty & objForms.ValueOfTransIdForTotals)

                    ElseIf (_intTotal = 2 OrElse (_intTotal > 3 AndAlso _intTotal Mod 3 = 2)) AndAlso chkTotal.CheckState = CheckState.Checked Then
                        lstSSN.Items.Add("99999" & strEmpty & objForms.ValueOfTransIdForTotals)

                    End If


                End If
            End If

            ' An empty selection is rejected except for W-3, W-3C, 1094-B, 1094-C and 1096, which
            ' print without chosen recipients.
            If chkPrintInstructions.CheckState = CheckState.Unchecked AndAlso lstSSN.Items.Count = 0 AndAlso _
            optW3.Checked = False AndAlso optW3C.Checked = False AndAlso opt1094B.Checked = False AndAlso opt1094C.Checked = False AndAlso _
            opt1096.CheckState = CheckState.Unchecked Then
                MsgBox("Please select payee(s)/recipient(s) to preview.", MsgBoxStyle.Information, "Print Tax Form")
                Exit Sub
            End If

            ' CalculateTwip fills txtTwipUpDown2, which is then shifted up by 300 for 2-up and by
            ' 200 otherwise. The result is clamped at zero: 250 with 2-up gives -50, which becomes
            ' "0".
            CalculateTwip()

            If opt2Up.Checked Then
                txtTwipUpDown2.Text = CStr(CDbl(txtTwipUpDown2.Text) - 300)
            Else
                txtTwipUpDown2.Text = CStr(CDbl(txtTwipUpDown2.Text) - 200)
            End If

            If CDbl(txtTwipUpDown2.Text) < 0 Then
                txtTwipUpDown2.Text = "0"
            End If

            '   Verifies that one of the two printing options is checked before view/print.
            If Not optPreprinted.Checked And Not optLaser.Checked Then
                MsgBox("Please select Printing option (Pre-printed or Laser Generated) to view.", MsgBoxStyle.Information, "Tax Form Printing")
                Exit Sub
            End If

            '   Verifies that one of the printing options are checked before view/print.
            If opt1095B.Checked OrElse opt1095C.Checked OrElse opt1094B.Checked OrElse opt1094C.Checked Then
                If optA.Checked Then
                    chkA.CheckState = CheckState.Checked
                    chkB.CheckState = CheckState.Unchecked
                    chkC.CheckState = CheckState.Unchecked
                End If
                If optB.Checked Then
                    chkA.CheckState = CheckState.Unchecked
                    chkB.CheckState = CheckState.Checked
                    chkC.CheckState = CheckState.Unchecked
                End If
                If optC.Checked Then
                    chkA.CheckState = CheckState.Unchecked
                    chkB.CheckState = CheckState.Unchecked
                    chkC.CheckState = CheckState.Checked
                End If
            End If

            '   Verifies that one of the printing options are checked before view/print.
            If chkA.CheckState = CheckState.Unchecked And chkB.CheckState = CheckState.Unchecked And chkC.CheckState = CheckState.Unchecked And chkD.CheckState = CheckState.Unchecked And chk1.CheckState = CheckState.Unchecked And chk2.CheckState = CheckState.Unchecked And chkB2.CheckState = CheckState.Unchecked Then
                MsgBox("Please select Copy option to view.", MsgBoxStyle.Information, "Tax Form Printing")
                Exit Sub
            End If

            '   Verifies that a landscape or portrait option is checked before view/print.
            If opt1095B.Checked Or opt1095C.Checked Then
                If (chkB.CheckState = CheckState.Checked) Or (chkC.CheckState = CheckState.Checked) Then
                    If Not optPortrait.Checked And Not optLandscape.Checked = True Then
                        MsgBox("Please select Portrait or Landscape orientation to view.", MsgBoxStyle.Information, "Tax Form Printing")
                        Exit Sub
                    End If
                End If
            End If

            ' The second-copy and copy-C previews run for every non-W-2 form, but for W-2 only in
            ' 2-up. In other W-2 layouts those boxes stay checked and are not previewed.
            If (optW2.Checked AndAlso opt2Up.Checked) OrElse optW2.Checked = False Then
                If chk2.CheckState = CheckState.Checked Then
                    ' Each checked copy leads to one cmdPreview_Click call, in this order: second
                    ' copy, 1, D, B2, C, B, A. The box is unchecked afterward so the next run
                    ' starts clean.
                    cmdPreview_Click(e, New EventArgs)
                    chk2.CheckState = CheckState.Unchecked
                End If
            End If

            If chk1.CheckState = CheckState.Checked Then
                cmdPreview_Click(e, New EventArgs)
                chk1.CheckState = CheckState.Unchecked
            End If

            If chkD.CheckState = CheckState.Checked Then
                cmdPreview_Click(e, New EventArgs)
                chkD.CheckState = CheckState.Unchecked
            End If

            If chkB2.CheckState = CheckState.Checked Then
                cmdPreview_Click(e, New EventArgs)
                chkB2.CheckState = CheckState.Unchecked
            End If

            If (optW2.Checked AndAlso opt2Up.Checked) OrElse optW2.Checked = False Then
                If chkC.CheckState = CheckState.Checked Then
                    cmdPreview_Click(e, New EventArgs)

                    ' For the ACA forms, copies A, B and C are left checked with their option
                    ' buttons, keeping the radio choice for the next preview.
                    If opt1095B.Checked = False AndAlso opt1095C.Checked = False AndAlso opt1094B.Checked = False AndAlso opt1094C.Checked = False Then
                        chkC.CheckState = CheckState.Unchecked
                        optC.Checked = False
                    End If
                End If
            End If
            If chkB.CheckState = CheckState.Checked Then
                cmdPreview_Click(e, New EventArgs)
                If opt1095B.Checked = False AndAlso opt1095C.Checked = False AndAlso opt1094B.Checked = False AndAlso opt1094C.Checked = False Then
                    chkB.CheckState = CheckState.Unchecked
                    optB.Checked = False
                End If
            End If
            If chkA.CheckState = CheckState.Checked Then
                cmdPreview_Click(e, New EventArgs)
                If opt1095B.Checked = False AndAlso opt1095C.Checked = False AndAlso opt1094B.Checked = False AndAlso opt1094C.Checked = False Then
                    chkA.CheckState = CheckState.Unchecked
                    optA.Checked = False
                End If
            End If
            ' After all previews, the selections, recipient and transaction fields, lstSSN and
            ' lstTemp are reset so the next view starts from nothing.
            chkSecondForm.CheckState = CheckState.Unchecked

            ResetListboxes()
            cmdSelectAll.Text = objForms.SelectAllRecipients
            txtRecipId.Text = ""
            txtTrans.Text = ""
            lstSSN.Items.Clear()
            lstTemp.Items.Clear()

        End If

    End Sub

    ''' <summary>
    ''' Has no body, so changing the selected tax form does nothing in this handler.
    ''' </summary>
    Private Sub cboTaxForm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTaxForm.SelectedIndexChanged

    End Sub

    Private Sub chkD_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkD.CheckedChanged
        ' Copy D shows the totals option only for W-2, 1099-R, 1099-LTC, 3921 and W-2G. Unchecking
        ' D hides it for those same forms but leaves its checked state alone.
        If chkD.CheckState = CheckState.Checked Then
            If optW2.Checked OrElse opt99R.Checked OrElse opt99LTC.Checked OrElse opt3921.Checked OrElse optW2G.Checked Then
                chkTotal.Visible = True
            End If
        Else
            chkD.CheckState = CheckState.Unchecked
            If optW2.Checked OrElse opt99R.Checked OrElse opt99LTC.Checked OrElse opt3921.Checked OrElse optW2G.Checked Then
                chkTotal.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Has no body, so toggling the corrected option triggers no action here.
    ''' </summary>
    Private Sub chkCorrected_CheckedChanged(sender As Object, e As EventArgs) Handles chkCorrected.CheckedChanged

    End Sub

    Private Sub chkContinuation_CheckedChanged(sender As Object, e As EventArgs) Handles chkContinuation.CheckedChanged

    End Sub

    Private Sub chkPrintInstructions_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrintInstructions.CheckedChanged

    End Sub

    ''' <summary>
    ''' Has no body. The totals choice is read by btCallView_Click when it builds lstSSN.
    ''' </summary>
    Private Sub chkTotal_CheckedChanged(sender As Object, e As EventArgs) Handles chkTotal.CheckedChanged

    End Sub
End Class
