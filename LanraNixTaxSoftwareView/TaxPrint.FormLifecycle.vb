' Handles the tax print form's lifecycle: loading fills the payer, form and alignment lists,
' restores a preset payer and form, and fills the sort and method combos, then runs the
' payer-change handler to set the controls. Each activation maps the checked form option to a link
' code in StrFormLink and a description in cboTaxForm, then recomputes which buttons, frames and
' copy labels are available. Closing shuts named helper windows, and closing finished clears
' StrFormLink, which SetLink can also set from outside. Buttons are decided in several passes, and
' each later pass can override an earlier one.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

Partial Friend Class TaxPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs every time the form regains focus, so all control state is rebuilt from the current
    ''' option buttons and lists. The option tests are independent Ifs, so if several options were
    ''' checked, the last match in this order would win.
    ''' </summary>
    Private Sub frmTaxPrint_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' A fresh PrintTaxForms is created on each activation and supplies the placeholder texts
        ' and copy labels used below.
        Dim objPrintTaxForms As New PrintTaxForms

        If optW2.Checked = True Then
            StrFormLink = "W2"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.W2)
        End If
        If optW2C.Checked = True Then
            StrFormLink = "W2C"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.W2C)
        End If
        If optW3.Checked = True Then
            StrFormLink = "W3"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.W3)
        End If
        If optW3C.Checked = True Then
            StrFormLink = "W3C"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.W3C)
        End If
        If optW2G.Checked = True Then
            StrFormLink = "W2G"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.W2G)
        End If

        If opt99A.Checked = True Then
            StrFormLink = "1099A"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.A1099)
        End If

        If opt99B.Checked = True Then
            StrFormLink = "1099B"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.B1099)
        End If

        If opt99C.Checked = True Then
            StrFormLink = "1099C"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.C1099)
        End If

        If opt99CAP.Checked = True Then
            StrFormLink = "1099CAP"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.CAP)
        End If

        If opt99DIV.Checked = True Then
            StrFormLink = "1099DIV"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.DIV)
        End If

        If opt99G.Checked = True Then
            StrFormLink = "1099G"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.G1099)
        End If

        If opt99INT.Checked = True Then
            StrFormLink = "1099INT"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.[INT])
        End If

        If opt99LTC.Checked = True Then
            StrFormLink = "1099LTC"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.LTC)
        End If

        If opt99MISC.Checked = True Then
            StrFormLink = "1099MISC"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.MISC)
        End If

        If opt99MSA.Checked = True Then
            StrFormLink = "1099MSA"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.MSA1099)
        End If

        If opt99OID.Checked = True Then
            StrFormLink = "1099OID"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.OID)
        End If

        If opt99PATR.Checked = True Then
            StrFormLink = "1099PATR"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.PATR)
        End If

        If opt99Q.Checked = True Then
            StrFormLink = "1099Q"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.Q1099)
        End If

        If opt99R.Checked = True Then
            StrFormLink = "1099R"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.R1099)
        End If

        If opt99S.Checked = True Then
            StrFormLink = "1099S"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.S1099)
        End If

        If opt98.Checked = True Then
            StrFormLink = "1098"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.F1098)
        End If

        If opt98E.Checked = True Then
            StrFormLink = "1098E"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.F1098E)
        End If

        If opt98T.Checked = True Then
            StrFormLink = "1098T"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.F1098T)
        End If

        If opt3921.Checked = True Then
            StrFormLink = "3921"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.F3921)
        End If

        If opt3922.Checked = True Then
            StrFormLink = "3922"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.F3922)
        End If
        If opt5498.Checked = True Then
            StrFormLink = "5498"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.F5498)
        End If

        If opt5498ESA.Checked = True Then
            StrFormLink = "5498ESA"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.F5498SA)
        End If

        If opt5498MSA.Checked = True Then
            StrFormLink = "5498MSA"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.F5498MSA)
        End If
        If opt1095B.Checked = True Then
            StrFormLink = "1095B"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.F1095B)
        End If
        If opt1094B.Checked = True Then
            StrFormLink = "1094B"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.F1094B)
        End If
        If opt1095C.Checked = True Then
            StrFormLink = "1095C"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.F1095C)
        End If
        If opt1094C.Checked = True Then
            StrFormLink = "1094C"
            cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.F1094C)
        End If
        ' A payer counts as unselected when its text is empty, equals the PrintTaxForms
        ' placeholder, or equals the literal "Select Company". The non-short-circuit Or evaluates
        ' all three tests.
        If cboPayer.Text = "" Or cboPayer.Text = objPrintTaxForms.SelectPayer Or cboPayer.Text = "Select Company" Then
            cmdPreview.Enabled = False
            cmdPrint.Enabled = False
            txtCompList.Visible = False
            txtCompID.Text = ""
            EnableFrames(False)
        Else
            cmdPreview.Enabled = True
            cmdPrint.Enabled = True
            txtCompList.Text = cboPayer.Text
            txtCompList.Visible = True
            ' SelectedValue is Nothing when the payer text matches no bound item, and the payer
            ' id is then left blank.
            txtCompID.Text = If(cboPayer.SelectedValue Is Nothing, "", cboPayer.SelectedValue.ToString)
            ' Frames are switched on only for forms other than 1095B, 1095C, 1094B and 1094C. For
            ' those four, the frames keep whatever state they already had.
            If cboTaxForm.Text <> EnumUtil.GetEnumDescription(IrsFormType.F1095B) AndAlso cboTaxForm.Text <> EnumUtil.GetEnumDescription(IrsFormType.F1095C) AndAlso cboTaxForm.Text <> EnumUtil.GetEnumDescription(IrsFormType.F1094B) AndAlso cboTaxForm.Text <> EnumUtil.GetEnumDescription(IrsFormType.F1094C) Then
                EnableFrames(True)
            End If
        End If
        ' This list check runs after the payer check, so a non-empty payee or printed list
        ' re-enables Print and Preview even when no payer is selected.
        If Me.lstPayees.Items.Count = 0 AndAlso Me.lstPrinted.Items.Count = 0 Then
            cmdSelectAll.Enabled = False
            cmdUp.Enabled = False
            cmdDown.Enabled = False
            cmdPrint.Enabled = False
            cmdPreview.Enabled = False
        End If
        If Me.lstPayees.Items.Count <> 0 OrElse Me.lstPrinted.Items.Count <> 0 Then
            cmdSelectAll.Enabled = True
            cmdUp.Enabled = True
            cmdDown.Enabled = True
            cmdPrint.Enabled = True
            cmdPreview.Enabled = True
        End If
        ' AndAlso binds tighter than OrElse, so this reads (1096 checked and its frame visible) or
        ' W3 or W3C. Print is then allowed only when the count text equals the printed text; for
        ' example, "5" against "3" disables it.
        If opt1096.CheckState = CheckState.Checked AndAlso fra96Info.Visible = True OrElse optW3.Checked = True OrElse optW3C.Checked = True Then
            If txtCount.Text <> txtPrinted.Text Then
                cmdPrint.Enabled = False
            Else
                If txtCount.Text = txtPrinted.Text Then
                    cmdPrint.Enabled = True
                End If
            End If
        ElseIf opt1096.CheckState = CheckState.Unchecked AndAlso fra96Info.Visible = False OrElse optW3.Checked = False OrElse optW3C.Checked = False Then
            cmdPrint.Enabled = True
        End If
        ' The 1094 forms switch the 1096 option off and lock it, which also feeds the next
        ' activation's 1096 test.
        If opt1094B.Checked = True OrElse opt1094C.Checked = True Then
            opt1096.CheckState = CheckState.Unchecked
            opt1096.Enabled = False
        End If
        ' For the four 1094/1095 forms, the format frame is disabled, copy A is cleared, and the
        ' copy checkboxes get fixed labels. All other forms take their labels from PrintTaxForms.
        If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.F1095B) OrElse cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.F1095C) OrElse cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.F1094B) OrElse cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.F1094C) Then
            fraFormat.Enabled = False
            chkA.CheckState = CheckState.Unchecked
            chkA.Text = "IRS Copy"
            chkB.Text = "Employee Copy"
            chkC.Text = "Employer Copy"
        Else
            fraFormat.Enabled = True
            chkA.Text = objPrintTaxForms.CopyA
            chkB.Text = objPrintTaxForms.CopyB
            chkC.Text = objPrintTaxForms.CopyC
        End If
        ' A visible message vetoes printing. Because this runs after every earlier enabling step,
        ' it always has the last word on cmdPrint.
        If lblMessage.Visible = True Then
            cmdPrint.Enabled = False
        End If
        Display2NdFormAlign()
        DisplayFormAlignment()
        CalculateTwip()
        ' If no payer name has ever reached txtCompList, the placeholder prompts for payer and tax
        ' form are shown instead.
        If txtCompList.Text = "" Then
            txtCompList.Text = objPrintTaxForms.SelectPayer
            txtCompList.Visible = True
            cboTaxForm.Text = objPrintTaxForms.SelectTaxForm
        End If

        If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.MISC) Then
            TruncateSsn(True)
        End If

        ResetButton1094()

    End Sub
    ''' <summary>
    ''' Attaches the form to MdiHost as an MDI child at the top-left corner and hides the host's
    ''' quick help.
    ''' </summary>
    Private Sub frmTaxPrint_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        MdiParent = MdiHost
        BringToFront()
        MdiHost.picQuickHelp.Visible = False
        Top = 0
        Left = 0

        'clear out all the items in the lists from the previous instance of the form
        cboPayer.DataSource = Nothing
        Me.lstPayees.DataSource = Nothing
        Me.lstPrinted.DataSource = Nothing

        ' The payer and form lists must be filled before the preset selection below, because
        ' FindString searches only the items already present.
        CompanyList()
        GetTaxFormList()
        _vm.FormAlignmentList()
        LineUpDown()
        ColumnLeftRight()
        LineUpDownForm2()
        ' When a form type was preset, payer and form are matched by prefix with FindString. Text
        ' is then set directly, so the name still shows when FindString returns -1 and the
        ' selection is cleared.
        If _formType IsNot Nothing Then
            cboPayer.SelectedIndex = cboPayer.FindString(_currFilerVm.EntityName1)
            cboPayer.Text = _currFilerVm.EntityName1
            cboTaxForm.SelectedIndex = cboTaxForm.FindString(_formType)
            cboTaxForm.Text = _formType
        End If

        cboSort.Items.Clear()
        cboSort.Items.Add("TIN")
        cboSort.Items.Add("First Name")
        cboSort.Items.Add("Last Name")
        ' The "Company Name" sort is offered only when the TaxSoftware string does not contain
        ' "ACA".
        If _currMdiHostVm.TaxSoftware.Contains("ACA") = False Then
            cboSort.Items.Add("Company Name")
        End If

        'initialize the method type combobox
        cboMethod.DataSource = EnumUtil.GetListEnumDescriptions(Of FilingMethodType)()
        ' The combo binds to the Key and Value members of the pairs returned for FilingMethodType:
        ' the description is shown and the key is the selected value.
        cboMethod.DisplayMember = "Value"
        cboMethod.ValueMember = "Key"
        _bList1 = True
        _bList2 = False

        ' The comparison runs first, Trim turns the Boolean into "True" or "False", and If
        ' converts that back, so the block runs only when the payer text is empty.
        If Trim(cboPayer.Text = "") Then
            lblAnalysis.Text = ""
            cmdPreview.Enabled = False
            cmdPrint.Enabled = False
            cmdTestPrint.Visible = False
            fraAlign.Visible = False
            fraPayees.Visible = False
        End If
        ' The handler is called directly so the payer-dependent setup happens once on load,
        ' without waiting for the user to change the selection.
        cboPayer_SelectedIndexChanged(cboPayer, New System.EventArgs())
        chkSecondForm.Visible = False
        ' These indices are applied after the list-filling calls above, and each combo must hold
        ' at least 7, 3 and 9 items respectively or WinForms throws ArgumentOutOfRangeException.
        cboLineUpDown.SelectedIndex = 6
        cboForm2Alignment.SelectedIndex = 2
        cboLeftRight.SelectedIndex = 8
        Display2NdFormAlign()
        DisplayFormAlignment()

        ' This is the same unselected-payer test as on activation, but it compares against
        ' _vm.SelectPayer. Test printing is checked only when a real payer is present.
        If cboPayer.Text = "" Or cboPayer.Text = _vm.SelectPayer Or cboPayer.Text = "Select Company" Then
            EnableFrames(False)
        Else
            EnableFrames(True)
            CheckDisplayTestPrint()
        End If
    End Sub
    Public Sub SetPayee(ByRef strEmployee As String)

    End Sub
    Public Sub SetPayer(ByRef strCompany As String)

    End Sub
    Public Sub SetForm(ByRef strTax As String)
    End Sub
    ''' <summary>
    ''' The value set here lasts only until the next activation that finds a checked option, because
    ''' that overwrites StrFormLink.
    ''' </summary>
    Public Sub SetLink(ByRef strLink As String)
        StrFormLink = strLink
    End Sub
    ''' <summary>
    ''' Helper windows are closed first. Cancel ends up False in both branches, so the close always
    ''' proceeds whatever the reason.
    ''' </summary>
    Private Sub frmTaxPrint_FormClosing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles Me.FormClosing
        ClosePopupMessage()
        CloseTutorial()

        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As CloseReason = eventArgs.CloseReason

        If UnloadMode = CloseReason.None Then
            Cancel = False
        Else
            Cancel = False
        End If

        eventArgs.Cancel = Cancel

    End Sub


    ''' <summary>
    ''' Closes at most one window named "RollOverMsg" and one named "EfileMsg". Exit For is needed
    ''' because closing a form changes Application.OpenForms, and continuing to enumerate it would
    ''' throw.
    ''' </summary>
    Private Sub ClosePopupMessage()
        For Each fm As Form In Application.OpenForms
            If fm.Name.Equals("RollOverMsg") Then
                fm.Close()
                Exit For
            End If
        Next

        For Each fm As Form In Application.OpenForms
            If fm.Name.Equals("EfileMsg") Then
                fm.Close()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Closes the first open "TutorialOnScreen" window, leaving the loop at once for the same
    ''' collection-change reason.
    ''' </summary>
    Private Sub CloseTutorial()
        For Each fm As Form In Application.OpenForms
            If fm.Name.Equals("TutorialOnScreen") Then
                fm.Close()
                Exit For
            End If
        Next
    End Sub

    Private Sub For_Terminate_Renamed()
        ' Under Mono the payer reset would retitle the closing MDI child and end the program.
        RemoveHandler cboPayer.SelectedIndexChanged, AddressOf cboPayer_SelectedIndexChanged
        ' The handler is detached first, so clearing the text cannot fire
        ' cboPayer_SelectedIndexChanged.
        cboPayer.Text = ""
    End Sub

    Private Sub frmTaxPrint_FormClosed(eventSender As Object, eventArgs As FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing the link means a new instance starts with no form code until an option is
        ' checked or SetLink is called.
        StrFormLink = ""
    End Sub

End Class
