' Handles keyboard, click and selection events for a 1094-C transmittal input control. Digit
' filters are applied to EIN, phone and count boxes, and a hyphen is inserted automatically after
' the second EIN digit. It also shows explanatory message boxes, uppercases the state field, keeps
' the "All" aggregated-group box exclusive with the monthly boxes, and sizes the postal field by
' country. The handlers share state only through the form's controls and the changeCode field,
' which turns off the EIN handling when it equals 8.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class IrsForm1094CUC
   Inherits System.Windows.Forms.UserControl

   Private Sub EIN64_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EIN64.KeyPress
      ' With changeCode at 8 the handler returns at once, so the keystroke is neither filtered nor
      ' followed by an automatic hyphen.
      If changeCode = 8 Then Exit Sub

      ' Setting Handled discards the keystroke; only digits, backspace and the hyphen (Chr(45))
      ' reach the box.
      If Not Char.IsNumber(e.KeyChar) AndAlso e.KeyChar <> vbBack AndAlso e.KeyChar <> Chr(45) Then
         e.Handled = True
      End If

      ' Hyphens are counted by comparing the text length with and without them, and this check
      ' sees the text before the pending keystroke is applied. For example, with "12" in the box
      ' and "3" typed, the text becomes "12-" and the 3 then lands after it, giving "12-3".
      If sender.text.Length = 2 And Len(sender.text) - Len(Replace(sender.text, "-", "")) = 0 Then
         If e.KeyChar <> vbBack AndAlso e.KeyChar <> Chr(45) Then
            sender.text = sender.text & "-"
            ' The caret moves to the end so the pending character is inserted after the new hyphen
            ' rather than before it.
            sender.SelectionStart = Len(sender.Text)
         End If
      End If
   End Sub
   ''' <summary>
   ''' The second EIN box follows the same changeCode, filtering and hyphen rules as EIN64.
   ''' </summary>
   Private Sub EIN65_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EIN65.KeyPress
      If changeCode = 8 Then Exit Sub

      If Not Char.IsNumber(e.KeyChar) AndAlso e.KeyChar <> vbBack AndAlso e.KeyChar <> Chr(45) Then
         e.Handled = True
      End If

      If sender.text.Length = 2 And Len(sender.text) - Len(Replace(sender.text, "-", "")) = 0 Then
         If e.KeyChar <> vbBack AndAlso e.KeyChar <> Chr(45) Then
            sender.text = sender.text & "-"
            sender.SelectionStart = Len(sender.Text)
         End If
      End If
   End Sub
   ''' <summary>
   ''' Click is raised after the box toggles, so Checked already holds the new state and the warning
   ''' appears only when the box is being turned on.
   ''' </summary>
   Private Sub IsAuthoritative_Click(sender As Object, e As EventArgs) Handles IsAuthoritative.Click
      If IsAuthoritative.Checked = True Then
         MsgBox("You have marked this 1094-C transmittal form as the 'Authoritative Transmittal.' On PartⅡ,Line 20 you must include the total number of 1095-C forms you will be submitting on behalf of the ALE,even if submitted at a later date with a separate transmittal." & vbCrLf & " " & vbCrLf & "You must also make sure that when submitting subsequent 1094-C transmittal forms that you do not mark any others as the 'Authoritative transmittal'", MsgBoxStyle.OkOnly, "Authoritative Transmittal Warning")
      End If
   End Sub

   Private Sub PState_Leave(sender As Object, e As EventArgs) Handles PState.Leave
      ' Only the case is normalised when focus leaves; length and content are not checked here.
      PState.Text = UCase(PState.Text)
   End Sub
   Private Sub TabPage_Click(sender As Object, e As EventArgs) Handles TabPage.Click
   End Sub

   Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
      MsgBox("A single, consolidated transmittal return(Form 1094-C) must be filed for every ALE. If multiple returns are filed,one must be comprehensive and must be identified as the authoritative transmittal statement for the ALE." & vbCrLf & " " & vbCrLf & "If only one 1094-C is being filed, it should be marked as the authoritative transmittal on line 19, Part Ⅱ.", MsgBoxStyle.OkOnly, "What is an Authoritative Transmittal?")
   End Sub

   Private Sub Label64_Click(sender As Object, e As EventArgs)

   End Sub

   Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
      ' Starts the instruction file with its associated program, using a path built from the
      ' application folder, _VM.StrFolder and _VM.F1095CInstuction.
      Process.Start(My.Application.Info.DirectoryPath & "\" & _VM.StrFolder & "\" & _VM.F1095CInstuction)
      Cursor = Cursors.Default
   End Sub

   Private Sub AllALEmemberCount_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs)

   End Sub
   Private Sub PPhone_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PPhone.KeyPress
      ' Only digits and backspace are accepted, so hyphens, spaces and parentheses cannot be typed
      ' into the phone number.
      If Not Char.IsNumber(e.KeyChar) AndAlso e.KeyChar <> vbBack Then
         e.Handled = True
      End If
   End Sub

   ''' <summary>
   ''' The count boxes take digits and backspace only, which means a minus sign or decimal point
   ''' cannot be typed.
   ''' </summary>
   Private Sub AllALEmemberCount_KeyPress_1(sender As Object, e As KeyPressEventArgs) Handles AllALEmemberCount.KeyPress
      If Not Char.IsNumber(e.KeyChar) AndAlso e.KeyChar <> vbBack Then
         e.Handled = True
      End If
   End Sub

   Private Sub AllSection4980hCount_KeyPress_1(sender As Object, e As KeyPressEventArgs) Handles AllSection4980hCount.KeyPress
      If Not Char.IsNumber(e.KeyChar) AndAlso e.KeyChar <> vbBack Then
         e.Handled = True
      End If
   End Sub

   ''' <summary>
   ''' This is wired to the Click of all twelve month boxes. Any month click clears the "All" box,
   ''' so "All" and individual months are never left checked together.
   ''' </summary>
   Private Sub JanAggregatedGroup_CheckedChanged(sender As Object, e As EventArgs) Handles SetpAggregatedGroup.Click, OtcAggregatedGroup.Click, NovAggregatedGroup.Click, JuneAggregatedGroup.Click, AugAggregatedGroup.Click, JulyAggregatedGroup.Click, DecAggregatedGroup.Click, MayAggregatedGroup.Click, AprAggregatedGroup.Click, MarAggregatedGroup.Click, FebAggregatedGroup.Click, JanAggregatedGroup.Click
      AllAggregatedGroup.Checked = False

      If sender.Checked Then
         sender.Checked = True
      Else
         sender.Checked = False
      End If
   End Sub

   ''' <summary>
   ''' Every monthly box is cleared whether "All" was just checked or unchecked.
   ''' </summary>
   Private Sub AllAggregatedGroup_CheckedChanged(sender As Object, e As EventArgs) Handles AllAggregatedGroup.Click
      JanAggregatedGroup.Checked = False
      FebAggregatedGroup.Checked = False
      MarAggregatedGroup.Checked = False
      AprAggregatedGroup.Checked = False
      MayAggregatedGroup.Checked = False
      JuneAggregatedGroup.Checked = False
      JulyAggregatedGroup.Checked = False
      AugAggregatedGroup.Checked = False
      SetpAggregatedGroup.Checked = False
      OtcAggregatedGroup.Checked = False
      NovAggregatedGroup.Checked = False
      DecAggregatedGroup.Checked = False

      If AllAggregatedGroup.Checked Then
         AllAggregatedGroup.Checked = True
      Else
         AllAggregatedGroup.Checked = False
      End If
   End Sub

   Private Sub cboCountry_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboCountry.SelectedValueChanged
      ' Uppercasing makes the match case-insensitive. US postal codes are capped at 10 characters,
      ' which fits ZIP+4 such as "12345-6789"; any other country allows 15.
      If cboCountry.Text.ToUpper = "UNITED STATES" Then
         PPostal.MaxLength = 10
      Else
         PPostal.MaxLength = 15
      End If
   End Sub

   Private Sub panl3_Paint(sender As Object, e As PaintEventArgs)

   End Sub

   Private Sub TabPage3_Click(sender As Object, e As EventArgs) Handles TabPage3.Click

   End Sub

   Private Sub FebSection4980hCount_TextChanged(sender As Object, e As EventArgs)

   End Sub

   ''' <summary>
   ''' This handler applies the same digit-and-backspace rule as the other count boxes.
   ''' </summary>
   Private Sub AprSection4980hCount_KeyPress(sender As Object, e As KeyPressEventArgs)
      If Not Char.IsNumber(e.KeyChar) AndAlso e.KeyChar <> vbBack Then
         e.Handled = True
      End If
   End Sub

   Private Sub MaySection4980hCount_KeyPress(sender As Object, e As KeyPressEventArgs)
      If Not Char.IsNumber(e.KeyChar) AndAlso e.KeyChar <> vbBack Then
         e.Handled = True
      End If
   End Sub
End Class
