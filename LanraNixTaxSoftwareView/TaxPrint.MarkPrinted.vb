' Marks forms as printed for the recipients picked on the print form, and closes the form. The
' mark handler packs each selected row of lstPayees into a fixed-layout string in lstSSN. It then
' unpacks each string into txtRecipId and txtTrans, which carry the two values into the SetPrinted
' call of the view model that matches the checked option. When it finishes it resets the list
' boxes and empties lstSSN. The exit handler closes the popup and the form, restores the MDI
' host's quick-help picture and open forms, and may open the tutorial window.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

Partial Friend Class TaxPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Uses lstSSN as a scratch list and txtRecipId/txtTrans as carriers between the packing step
    ''' and the view model calls, so those controls hold the last processed values until the list is
    ''' cleared at the end.
    ''' </summary>
    Private Sub cmdDown_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdDown.Click

        Dim strSSN As String
        Dim strComplete As String
        Dim strLast2 As String
        Dim Index As Integer
        ' Each selected item is expected to be a DataRowView; its first column supplies the
        ' recipient id and the last two characters of its second column supply the value passed as
        ' the second SetPrinted argument.
        Dim dr As DataRowView
        ' Ten spaces keep the id and the two-character value far enough apart that a right-hand
        ' cut of three characters later picks up only the trailing value and padding, never id
        ' digits.
        Dim blanks As String

        ' With no payees loaded there is nothing to mark, so the handler leaves before touching
        ' lstSSN or showing the selection message.
        If lstPayees.Items.Count = 0 Then
            Exit Sub
        End If

        ' Index is shared by every option block below and is never reset between them, so once one
        ' block has walked lstSSN, any later checked block finds Index equal to Count and skips
        ' its loop.
        Index = 0

        ' Clears entries left in lstSSN so that only the current selection is packed.
        lstSSN.Items.Clear()

        blanks = New String(" "c, 10)

        ' Only selected rows are packed; unselected payees are never marked.
        For Each dr In lstPayees.SelectedItems
            strSSN = dr(0).ToString()
            ' Takes the last two characters of the second column, trimmed; an empty column gives
            ' an empty value, which packs as trailing spaces.
            strLast2 = Trim(StringUtil.GetRight(dr(1).ToString(), 2))
            ' Example: id "123456789" and second column "A07" give "123456789" followed by ten
            ' spaces and "07", a 21-character string.
            strComplete = strSSN & blanks & strLast2
            lstSSN.Items.Add(strComplete)
        Next
        ' An empty lstSSN at this point means rows exist but none are selected, so the user is
        ' told to pick some and nothing is marked.
        If lstSSN.Items.Count = 0 Then
            ' The prompt says "employee(s)" under the ACA permission and "recipient(s)" otherwise;
            ' both stop the handler.
            If _currMdiHostVm.SoftwareVersion = Enums.ApplicationPermissionEnum.ACA Then
                MsgBox("Please select employee(s) from the top window first.", MsgBoxStyle.Critical, "Print ACA Form")
            Else
                MsgBox("Please select recipient(s) from the top window first.", MsgBoxStyle.Critical, "Print Tax Form")
            End If
            Exit Sub
        End If

        ' Each option block below follows the same pattern, differing only in the view model and
        ' SetPrinted method it calls.
        If optW2.Checked Then

            ' Walks lstSSN from the current Index up to its count, one packed entry per pass.
            While Index <> lstSSN.Items.Count
                ' Recovers the id from the first nine characters: "123456789" plus spaces yields
                ' "123456789", while a shorter id such as "12345" is cut with four spaces that
                ' Trim removes; an id longer than nine characters is truncated here.
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                ' The last three characters of the packed example are " 07", which Trim reduces to
                ' "07"; an empty two-character value trims to an empty string.
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                ' Passes the values through the text boxes rather than local variables, so each
                ' call receives whatever the boxes hold after this pass's assignments.
                _vmw2.SetPrintedW2(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        ' Runs only if Index was not already advanced by a block above; with one option checked,
        ' exactly one block does the work.
        If optW2C.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vmw2C.SetPrintedW2C(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If optW2G.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vmW2G.SetPrintedW2g(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt99A.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1099A.SetPrinted1099A(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt99B.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1099B.SetPrinted99B(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt99C.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1099C.SetPrinted1099C(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        ' Same unpack-and-mark loop, routed to the capital-related 1099 view model.
        If opt99CAP.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1099Cap.SetPrinted1099Cap(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt99DIV.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1099Div.SetPrinted99Div(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt99G.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1099G.SetPrinted1099G(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt99INT.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1099Int.SetPrinted99Int(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt99LTC.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1099Ltc.SetPrinted1099Ltc(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt99MISC.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1099Misc.SetPrinted99Misc(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        ' This option is tied to _vm1099Sa and SetPrinted1099SA even though the option name
        ' differs from the view model name.
        If opt99MSA.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1099Sa.SetPrinted1099SA(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt99OID.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1099OId.SetPrinted99Oid(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt99PATR.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1099Patr.SetPrinted1099Patr(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt99Q.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1099Q.SetPrinted1099Q(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt99R.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1099R.SetPrinted99R(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt99S.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1099S.SetPrinted1099S(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        ' The 1098 family starts here; it shares Index with the 1099 blocks above, so it marks
        ' nothing if one of them already ran.
        If opt98.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1098.SetPrinted1098(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt98E.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1098E.SetPrinted1098E(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt98T.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1098T.SetPrinted1098T(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt3921.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm3921.SetPrinted3921(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt3922.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm3922.SetPrinted3922(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt5498.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm5498.SetPrinted5498(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt5498ESA.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm5498Esa.SetPrinted5498Esa(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        ' Like the MSA 1099 option, this option is routed to _vm5498Sa.
        If opt5498MSA.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm5498Sa.SetPrinted5498Sa(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        ' The ACA-related options at the end use the same packed layout and unpacking as the forms
        ' above.
        If opt1095B.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1095B.SetPrinted1095B(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        If opt1095C.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1095C.SetPrinted1095C(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        ' Last option block; after it, whichever block ran has left Index equal to the lstSSN
        ' count.
        If opt1094B.Checked Then

            While Index <> lstSSN.Items.Count
                txtRecipId.Text = Trim(StringUtil.GetLeft(lstSSN.Items(Index).ToString(), 9))
                txtTrans.Text = Trim(StringUtil.GetRight(lstSSN.Items(Index).ToString(), 3))
                _vm1094B.SetPrinted1094B(txtRecipId.Text, txtTrans.Text)
                Index = Index + 1
            End While
        End If

        'Unselect payees
        ResetListboxes()
        ' Empties the scratch list after ResetListboxes so the next click starts from a fresh
        ' selection; this also runs when no option was checked, in which case nothing was marked.
        lstSSN.Items.Clear()
    End Sub

    ''' <summary>
    ''' Steps must keep this order: the popup is closed before the form itself, and the host is
    ''' updated only after this form has closed.
    ''' </summary>
    Private Sub cmdExit_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdExit.Click
        ClosePopupMessage()
        Me.Close()
        ' Shows the host's quick-help picture again once this form is gone, then asks the host to
        ' close its other forms.
        MdiHost.picQuickHelp.Visible = True
        MdiHost.CloseForms()
        ' A fresh TutorialOnScreenVM decides through CheckTutorial whether the tutorial window
        ' should reappear after the print form closes.
        Dim gc_tutorialOnScreenVM As TutorialOnScreenVM = New TutorialOnScreenVM()
        If gc_tutorialOnScreenVM.CheckTutorial() = True Then
            Dim gc_tutorialOnScreen As TutorialOnScreen = New TutorialOnScreen
            gc_tutorialOnScreen.Show()
            ' Both tab controls are set to their first page after Show, so the tutorial opens at
            ' the start of its content.
            gc_tutorialOnScreen.tabTutorial.SelectedIndex = 0
            gc_tutorialOnScreen.TabACAguide.SelectedIndex = 0
        End If
    End Sub

End Class
