' Collects the summary fields of a 1096 form: payer name and address, contact, phone and fax, ID
' numbers, form counts and two money totals. Keystroke handlers uppercase the text fields and
' limit the amount fields to digits, Backspace, Tab and period. Phone and fax text is rebuilt and
' reformatted on every key. Amount fields drop their commas while being edited and are checked and
' reformatted on leaving. TextChanged handlers raise the shared bChange flag once a payer name
' exists; Clear1096 lowers it, and DataEditted reads it to ask whether a new form should be
' started. Saving and closing are passed on to the DataList form.
Partial Friend Class IrsForm1096
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW2G As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Set to True by SetLineObj1096.
    ''' </summary>
    Private bLineSet As Boolean
    ''' <summary>
    ''' Holds whatever was last passed to SetName1096.
    ''' </summary>
    Private strName As String
    ''' <summary>
    ''' Dirty flag. TextChanged handlers raise it only while txtPayer is non-empty. Clear1096 lowers
    ''' it, and so does DataEditted when both ID fields are blank. It is Public, so other forms can
    ''' read or reset it.
    ''' </summary>
    Public bChange As Boolean
    Public WithEvents cmdCompPrint As System.Windows.Forms.Button
    Public WithEvents cboMethod As System.Windows.Forms.ComboBox
    Public WithEvents txtTax As System.Windows.Forms.TextBox
    Public WithEvents txtPayer2 As System.Windows.Forms.TextBox
    Public WithEvents txtEmail As System.Windows.Forms.TextBox
    Public WithEvents txtFax As System.Windows.Forms.TextBox
    Public WithEvents txtCompFedID As System.Windows.Forms.TextBox
    Public WithEvents txtMISC As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A TextBox used as a check mark that holds "X" or is empty. A click writes "X", the key
    ''' filter accepts only x or X, and leaving the box uppercases it.
    ''' </summary>
    Public WithEvents chkFinal As System.Windows.Forms.TextBox
    Public WithEvents txtAmount As System.Windows.Forms.TextBox
    Public WithEvents txtFedTax As System.Windows.Forms.TextBox
    Public WithEvents txtForms As System.Windows.Forms.TextBox
    Public WithEvents txtSSN As System.Windows.Forms.TextBox
    Public WithEvents txtFedID As System.Windows.Forms.TextBox
    Public WithEvents txtPhone As System.Windows.Forms.TextBox
    Public WithEvents txtContact As System.Windows.Forms.TextBox
    Public WithEvents txt_E_CSZ As System.Windows.Forms.TextBox
    Public WithEvents txt_E_Address2 As System.Windows.Forms.TextBox
    Public WithEvents txt_E_Address As System.Windows.Forms.TextBox
    Public WithEvents txtPayer As System.Windows.Forms.TextBox

    Public Sub SetIrsFormTextBoxes(ByVal IrsForm As Enums.IrsFormType)
    End Sub

    ''' <summary>
    ''' An empty method choice blanks both DataList count panels and every field through Clear1096.
    ''' </summary>
    Private Sub cboMethod_SelectedIndexChanged(eventSender As System.Object, eventArgs As System.EventArgs) Handles cboMethod.SelectedIndexChanged
        If cboMethod.Text = "Paper" Then
        ElseIf cboMethod.Text = "E-File" Then
        ElseIf cboMethod.Text = "All" Then
        End If

        If cboMethod.Text = "" Then
            My.Forms.DataList.pnlCount1.Text = ""
            My.Forms.DataList.pnlCount2.Text = ""
            Clear1096()
        End If

    End Sub

    ''' <summary>
    ''' Requiring a payer name keeps bulk clearing from raising the flag. Clear1096 empties txtPayer
    ''' before the other fields, so their TextChanged events find it empty.
    ''' </summary>
    Private Sub chkFinal_TextChanged(eventSender As System.Object, eventArgs As System.EventArgs) Handles chkFinal.TextChanged
        If txtPayer.Text <> "" Then
            bChange = True
        End If
    End Sub

    Private Sub chkFinal_KeyPress(eventSender As System.Object, eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles chkFinal.KeyPress
        ' Keys.X is 88, the same code as Asc("X"), so only upper- and lowercase x pass. Every
        ' other key, Backspace included, becomes Chr(0) and is marked Handled, which stops it from
        ' being inserted.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Select Case KeyAscii
            Case System.Windows.Forms.Keys.X
            Case Asc("x")
            Case Else
                KeyAscii = 0
        End Select
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub chkFinal_Leave(eventSender As System.Object, eventArgs As System.EventArgs) Handles chkFinal.Leave
        ' Converts a typed lowercase x to the stored "X".
        chkFinal.Text = UCase(chkFinal.Text)
    End Sub


    Private Sub cmdCompPrint_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles cmdCompPrint.Click
        cmdCompPrint.Focus()
    End Sub


    Private Sub cmdSave_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles cmdSave.Click
        ' Saving is done by DataList's own save button, so the save logic lives in that form.
        My.Forms.DataList.btnSave.PerformClick()
    End Sub

    Private Sub frm1096_Deactivate(eventSender As System.Object, eventArgs As System.EventArgs) Handles Me.Deactivate
        LanraNix.Utilities.View.WinForms.SyrarixTemporaryMethods.NotifyProgrammerToReplaceMe("frm1096_Deactivate", "not sure of the purpose of this one", Nothing)
    End Sub

    Private Sub frm1096_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frm1096_FormClosing(eventSender As System.Object, eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frm1096_FormClosed(eventSender As System.Object, eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearLineObjs()
        ' Closing this form also closes its DataList companion.
        My.Forms.DataList.Close()
    End Sub

    Private Sub ClearLineObjs()
        Throw New Exception("FormObj referenced... for working with grid?")
    End Sub

    Private Sub chkFinal_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles chkFinal.Click
        ' The click and the X-only key filter together keep this box either empty or "X", unless
        ' it is set in code.
        chkFinal.Text = "X"
    End Sub

    Private Sub txt_E_Address_Enter(eventSender As System.Object, eventArgs As System.EventArgs) Handles txt_E_Address.Enter
        ' Selecting the whole text on entry lets the first keystroke replace the old value; the
        ' other fields use the same pattern.
        txt_E_Address.SelectionStart = 0
        txt_E_Address.SelectionLength = Len(txt_E_Address.Text)
    End Sub

    Private Sub txt_E_Address_KeyPress(eventSender As System.Object, eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt_E_Address.KeyPress
        ' Uppercases each typed character in place. KeyAscii is 0 only when the incoming character
        ' was itself Chr(0), so the key is rarely suppressed.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        KeyAscii = Asc(UCase(Chr(KeyAscii)))
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txt_E_Address2_Enter(eventSender As System.Object, eventArgs As System.EventArgs) Handles txt_E_Address2.Enter
        txt_E_Address2.SelectionStart = 0
        txt_E_Address2.SelectionLength = Len(txt_E_Address2.Text)
    End Sub

    Private Sub txt_E_Address2_KeyPress(eventSender As System.Object, eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt_E_Address2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        KeyAscii = Asc(UCase(Chr(KeyAscii)))
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txt_E_CSZ_Enter(eventSender As System.Object, eventArgs As System.EventArgs) Handles txt_E_CSZ.Enter
        txt_E_CSZ.SelectionStart = 0
        txt_E_CSZ.SelectionLength = Len(txt_E_CSZ.Text)
    End Sub

    Private Sub txt_E_CSZ_KeyPress(eventSender As System.Object, eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt_E_CSZ.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        KeyAscii = Asc(UCase(Chr(KeyAscii)))
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtAmount_TextChanged(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtAmount.TextChanged
        If txtPayer.Text <> "" Then
            bChange = True
        End If
    End Sub

    Private Sub txtAmount_Enter(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtAmount.Enter
        ' Commas are stripped so the raw number can be edited. MaxLength 19 limits the unformatted
        ' entry; Leave raises it to 24 for the formatted text.
        txtAmount.Text = LanraNix.Utilities.StringUtil.TrimComma(txtAmount.Text)
        txtAmount.SelectionStart = 0
        txtAmount.SelectionLength = Len(txtAmount.Text)
        txtAmount.MaxLength = 19
    End Sub

    Private Sub txtAmount_KeyPress(eventSender As System.Object, eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtAmount.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        txtAmount.MaxLength = 19
        Select Case KeyAscii
            ' The codes are Backspace (8), Tab (9), period (46) and the digits 0 to 9. Anything
            ' else is suppressed.
            Case System.Windows.Forms.Keys.Back, 9, 46, Asc("0") To Asc("9")
            Case Else
                KeyAscii = 0
        End Select
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtAmount_Leave(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtAmount.Leave
        ' The format pattern has 16 integer digit places, five commas, a period and two decimals,
        ' 24 characters in all, so the limit is raised before the formatted text is written back.
        txtAmount.MaxLength = 24
        ' And binds tighter than Or, so a value is rejected in two cases. The first is more than
        ' 16 characters with no period. The second is exactly 19 characters with the period at
        ' position 18 or 19, meaning 17 or 18 integer digits. For example, "12345678901234567" (17
        ' digits) is rejected, while "1234567890123456.50" (period at position 17) is formatted.
        ' Rejection refocuses the field, selects its text and shows the message.
        If Len(txtAmount.Text) > 16 And InStr(txtAmount.Text, ".") = 0 _
            Or (Len(txtAmount.Text) = 19 And (Mid(txtAmount.Text, 18, 1) = "." _
            Or Mid(txtAmount.Text, 19, 1) = ".")) Then
            txtAmount.Focus()
            txtAmount.SelectionStart = 0
            txtAmount.SelectionLength = Len(txtAmount.Text)
            TaxSoftware.ViewModel.CommonValidations.ValidationAmountErrorMessage1096()
        Else
            txtAmount.Text = Format(txtAmount.Text, "#,###,###,###,###,##0.00")
        End If
    End Sub

    Private Sub txtContact_TextChanged(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtContact.TextChanged
        If txtPayer.Text <> "" Then
            bChange = True
        End If
    End Sub

    Private Sub txtContact_Enter(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtContact.Enter
        txtContact.SelectionStart = 0
        txtContact.SelectionLength = Len(txtContact.Text)
    End Sub

    Private Sub txtContact_KeyPress(eventSender As System.Object, eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtContact.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        KeyAscii = Asc(UCase(Chr(KeyAscii)))
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtDIV_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtDIV.Click
    End Sub

    Private Sub txtDIV_KeyPress(eventSender As System.Object, eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtDIV.KeyPress
    End Sub

    Private Sub txtEmail_TextChanged(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtEmail.TextChanged
        If txtPayer.Text <> "" Then
            bChange = True
        End If
    End Sub

    Private Sub txtEmail_Enter(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtEmail.Enter
        txtEmail.SelectionStart = 0
        txtEmail.SelectionLength = Len(txtEmail.Text)
    End Sub

    Private Sub txtFax_TextChanged(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtFax.TextChanged
        If txtPayer.Text <> "" Then
            bChange = True
        End If
    End Sub

    Private Sub txtFax_Enter(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtFax.Enter
        txtFax.SelectionStart = 0
        txtFax.SelectionLength = Len(txtFax.Text)
    End Sub

    Private Sub txtFax_KeyPress(eventSender As System.Object, eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtFax.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Select Case KeyAscii
            ' Backspace passes through unchanged and the text is not reformatted.
            Case System.Windows.Forms.Keys.Back
            Case Else
                Dim strLetter As String
                strLetter = Chr(KeyAscii)
                ' Keys.D0 through Keys.D9 are codes 48 to 57, the same as "0" to "9". Digits,
                ' parentheses, space and hyphen are accepted; all other characters are dropped.
                If strLetter >= Chr(System.Windows.Forms.Keys.D0) And strLetter <= Chr(System.Windows.Forms.Keys.D9) _
                Or strLetter = "(" Or strLetter = ")" Or strLetter = " " Or strLetter = "-" Then
                    Dim strWork As String
                    Dim strWork2 As String
                    strWork = txtFax.Text
                    Dim iOrigLen, iLenText, iNewSelStart, iNewSelLength As Short
                    iOrigLen = Len(strWork)
                    iNewSelStart = txtFax.SelectionStart
                    iNewSelLength = txtFax.SelectionLength
                    ' The new text is built from the part before the caret, then the typed
                    ' character, then the part after any selection, so a selection is replaced by
                    ' the key.
                    strWork2 = LanraNix.Utilities.StringUtil.GetLeft(strWork, txtFax.SelectionStart)
                    If txtFax.SelectionLength > 0 Then
                        LanraNix.Utilities.StringUtil.GetLeft(strWork, txtFax.SelectionLength)
                    End If
                    strWork2 = strWork2 & strLetter & Mid(strWork, iNewSelStart + iNewSelLength + 1)
                    ' The whole string is reformatted with StringUtil.FormatPhone, so its length
                    ' can change by more than one character.
                    strWork2 = LanraNix.Utilities.StringUtil.FormatPhone(strWork2)
                    iLenText = Len(strWork2)
                    ' The caret moves by the change in length plus the old selection length. For
                    ' example, caret at 3 with no selection in a 3-character text, formatted to 5
                    ' characters, gives 3 + 2 + 0 = 5.
                    iNewSelStart = iNewSelStart + (iLenText - iOrigLen) + iNewSelLength
                    txtFax.Text = strWork2
                    txtFax.SelectionStart = iNewSelStart
                    txtFax.SelectionLength = 0
                    ' The text was already written directly, so the key itself is suppressed to
                    ' keep it from being inserted a second time.
                    KeyAscii = 0
                Else
                    KeyAscii = 0
                End If
        End Select
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtFedTax_TextChanged(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtFedTax.TextChanged
        If txtPayer.Text <> "" Then
            bChange = True
        End If
    End Sub

    Private Sub txtFedTax_Enter(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtFedTax.Enter
        txtFedTax.Text = LanraNix.Utilities.StringUtil.TrimComma(txtFedTax.Text)
        txtFedTax.SelectionStart = 0
        txtFedTax.SelectionLength = Len(txtFedTax.Text)
        txtFedTax.MaxLength = 19
    End Sub

    Private Sub txtFedTax_KeyPress(eventSender As System.Object, eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtFedTax.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        txtFedTax.MaxLength = 19
        Select Case KeyAscii
            Case System.Windows.Forms.Keys.Back, 9, 46, Asc("0") To Asc("9")
            Case Else
                KeyAscii = 0
        End Select
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same limits and rejection rules as txtAmount_Leave, applied to the federal tax total.
    ''' </summary>
    Private Sub txtFedTax_Leave(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtFedTax.Leave

        txtFedTax.MaxLength = 24
        If Len(txtFedTax.Text) > 16 And InStr(txtFedTax.Text, ".") = 0 _
            Or (Len(txtFedTax.Text) = 19 And (Mid(txtFedTax.Text, 18, 1) = "." _
            Or Mid(txtFedTax.Text, 19, 1) = ".")) Then
            txtFedTax.Focus()
            txtFedTax.SelectionStart = 0
            txtFedTax.SelectionLength = Len(txtFedTax.Text)
            TaxSoftware.ViewModel.CommonValidations.ValidationAmountErrorMessage1096()
        Else
            txtFedTax.Text = Format(txtFedTax.Text, "#,###,###,###,###,##0.00")
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause; txtMISC_KeyPress is its only caller.
    ''' </summary>
    Private Sub txtMISC_Click(eventSender As System.Object, eventArgs As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Any key typed while the box does not hold "X" calls txtMISC_Click first. The key itself
    ''' passes through unchanged.
    ''' </summary>
    Private Sub txtMISC_KeyPress(eventSender As System.Object, eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtMISC.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If txtMISC.Text <> "X" Then
            txtMISC_Click(txtMISC, New System.EventArgs())
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtPayer_Enter(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtPayer.Enter
        txtPayer.SelectionStart = 0
        txtPayer.SelectionLength = Len(txtPayer.Text)
    End Sub

    Private Sub txtPayer_KeyPress(eventSender As System.Object, eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPayer.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        KeyAscii = Asc(UCase(Chr(KeyAscii)))
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtPayer2_Enter(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtPayer2.Enter
        txtPayer2.SelectionStart = 0
        txtPayer2.SelectionLength = Len(txtPayer2.Text)
    End Sub

    Private Sub txtPhone_TextChanged(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtPhone.TextChanged
        If txtPayer.Text <> "" Then
            bChange = True
        End If
    End Sub

    Private Sub txtPhone_Enter(eventSender As System.Object, eventArgs As System.EventArgs) Handles txtPhone.Enter
        txtPhone.SelectionStart = 0
        txtPhone.SelectionLength = Len(txtPhone.Text)
    End Sub

    ''' <summary>
    ''' Same rebuild, reformat and caret logic as txtFax_KeyPress, applied to the phone number.
    ''' </summary>
    Private Sub txtPhone_KeyPress(eventSender As System.Object, eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPhone.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Select Case KeyAscii
            Case System.Windows.Forms.Keys.Back
            Case Else
                Dim strLetter As String
                strLetter = Chr(KeyAscii)
                If strLetter >= Chr(System.Windows.Forms.Keys.D0) And strLetter <= Chr(System.Windows.Forms.Keys.D9) _
                Or strLetter = "(" Or strLetter = ")" Or strLetter = " " Or strLetter = "-" Then
                    Dim strWork As String
                    Dim strWork2 As String
                    strWork = txtPhone.Text
                    Dim iOrigLen, iLenText, iNewSelStart, iNewSelLength As Short
                    iOrigLen = Len(strWork)
                    iNewSelStart = txtPhone.SelectionStart
                    iNewSelLength = txtPhone.SelectionLength
                    strWork2 = LanraNix.Utilities.StringUtil.GetLeft(strWork, txtPhone.SelectionStart)
                    If txtPhone.SelectionLength > 0 Then
                        LanraNix.Utilities.StringUtil.GetLeft(strWork, txtPhone.SelectionLength)
                    End If
                    strWork2 = strWork2 & strLetter & Mid(strWork, iNewSelStart + iNewSelLength + 1)
                    strWork2 = LanraNix.Utilities.StringUtil.FormatPhone(strWork2)
                    iLenText = Len(strWork2)
                    iNewSelStart = iNewSelStart + (iLenText - iOrigLen) + iNewSelLength
                    txtPhone.Text = strWork2
                    txtPhone.SelectionStart = iNewSelStart
                    txtPhone.SelectionLength = 0
                    KeyAscii = 0
                Else
                    KeyAscii = 0
                End If
        End Select
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Blanks the form-type fields; Clear1096 calls it.
    ''' </summary>
    Private Sub ResetTaxForms()
        txtMISC.Text = ""
        txtTax.Text = ""
    End Sub

    Private Sub FormatFields()
        ' Raises the limit to 24 for texts longer than 16 so the formatted result fits.
        If Len(txtFedTax.Text) > 16 Then txtFedTax.MaxLength = 24
        If Len(txtAmount.Text) > 16 Then txtAmount.MaxLength = 24

        ' Text that is exactly "0.00" after trimming is left as it is; any other value is run
        ' through the same pattern used on Leave.
        If Trim(txtFedTax.Text) <> "0.00" Then
            txtFedTax.Text = Format(txtFedTax.Text, "#,###,###,###,###,##0.00")
        End If
        If Trim(txtAmount.Text) <> "0.00" Then
            txtAmount.Text = Format(txtAmount.Text, "#,###,###,###,###,##0.00")
        End If
    End Sub

    ''' <summary>
    ''' Empties every entry field, then sets bChange to False last. Any TextChanged raised during
    ''' clearing cannot leave the form marked as edited.
    ''' </summary>
    Public Sub Clear1096()
        txtCompFedID.Text = ""
        txtPayer.Text = ""
        txtPayer2.Text = ""
        txt_E_Address.Text = ""
        txt_E_Address2.Text = ""
        txt_E_CSZ.Text = ""
        txtContact.Text = ""
        txtPhone.Text = ""
        txtFax.Text = ""
        txtEmail.Text = ""
        txtFedID.Text = ""
        txtSSN.Text = ""
        txtForms.Text = ""
        txtFedTax.Text = ""
        txtAmount.Text = ""
        chkFinal.Text = ""
        ResetTaxForms()
        bChange = False
    End Sub

    ''' <summary>
    ''' Only reads strNameIn, even though it is passed ByRef.
    ''' </summary>
    Public Sub SetName1096(ByRef strNameIn As String)
        strName = strNameIn

    End Sub

    ''' <summary>
    ''' Sets bLineSet, passes the name, address and contact fields through StringUtil.SingleQuote,
    ''' then moves an "APPLIED FOR" entry from the SSN field to the federal ID field.
    ''' </summary>
    Public Sub SetLineObj1096()
        bLineSet = True

        FormatTextFields()
        ' The Len check adds nothing to the equality test. The "APPLIED FOR" text ends up in
        ' txtFedID and txtSSN is left empty.
        If Len(txtSSN.Text) > 0 And txtSSN.Text = "APPLIED FOR" Then
            txtFedID.Text = txtSSN.Text
            txtSSN.Text = ""
        End If
    End Sub

    Private Sub FormatTextFields()

        txtPayer.Text = LanraNix.Utilities.StringUtil.SingleQuote(txtPayer.Text)
        txtPayer2.Text = LanraNix.Utilities.StringUtil.SingleQuote(txtPayer2.Text)
        txt_E_Address.Text = LanraNix.Utilities.StringUtil.SingleQuote(txt_E_Address.Text)
        txt_E_Address2.Text = LanraNix.Utilities.StringUtil.SingleQuote(txt_E_Address2.Text)
        txt_E_CSZ.Text = LanraNix.Utilities.StringUtil.SingleQuote(txt_E_CSZ.Text)
        txtContact.Text = LanraNix.Utilities.StringUtil.SingleQuote(txtContact.Text)
    End Sub

    ''' <summary>
    ''' Writes -999 as the text of both DataList count panels.
    ''' </summary>
    Public Sub DisplayPayeeCount()
        My.Forms.DataList.pnlCount1.Text = CStr(-999)
        My.Forms.DataList.pnlCount2.Text = CStr(-999)
    End Sub

    ''' <summary>
    ''' Returns True only when bChange is still set after the ID check and the user answers Yes. Any
    ''' other outcome returns False.
    ''' </summary>
    Private Function DataEditted() As Boolean
        Dim iAns As Object
        If txtFedID.Text = "" And txtSSN.Text = "" Then bChange = False 'only want the user refreshing the old form when the recipient's number is entered

        DataEditted = False
        If bChange = True Then
            iAns = MsgBox(String.Format("Would you like to create a new {0} from for the same recipient?", "1096"), _
                vbQuestion + vbYesNo, "1096")
            ' MsgBox returns 6 (vbYes) or 7 (vbNo); with vbYesNo those are the only two results.
            If iAns = 6 Then
                DataEditted = True
            ElseIf iAns = 7 Then
                DataEditted = False
            End If
        End If
    End Function
End Class
