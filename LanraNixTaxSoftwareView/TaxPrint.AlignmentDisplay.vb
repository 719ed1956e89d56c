' Shows or hides the second-form alignment controls based on the checked form-type and layout
' option buttons. It also loads saved alignment offsets for the chosen tax form into the alignment
' combo boxes. The view model supplies the label titles and a semicolon-separated alignment record
' keyed by form code.
Imports LanraNix.TaxSoftware.ViewModel

''' <summary>
''' Tax Print
''' </summary>
Partial Class TaxPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Display 2nd form alignment 
    ''' </summary>
    Private Sub Display2NdFormAlign()
        ' These form types take priority and always hide the second-form alignment controls.
        If optW2C.Checked = True Or optW3.Checked = True Or optW3C.Checked = True Or opt1096.CheckState = CheckState.Checked _
           Or opt1095B.Checked = True Or opt1095C.Checked = True Or opt1094B.Checked = True Or opt1094C.Checked = True Then
            cboForm2Alignment.Visible = False
            lblLine.Visible = False
            lbl2ndForm.Visible = False
        ElseIf (optW2.Checked = True Or opt99MISC.Checked = True Or opt99R.Checked = True) And opt1096.CheckState = CheckState.Unchecked And opt2Up.Checked = True Then
            cboForm2Alignment.Visible = True
            lblLine.Visible = True
            cboForm2Alignment.Visible = True
            lbl2ndForm.Visible = True
            lbl2ndForm.Text = _vm.SecondFormTitle
        ElseIf (optW2.Checked = False And opt99MISC.Checked = False) Or (opt99R.Checked = False And opt2Up.Checked = False) And opt3Up.Checked = True Then
            cboForm2Alignment.Visible = True
            lblLine.Visible = True
            cboForm2Alignment.Visible = True
            lbl2ndForm.Visible = True
            lbl2ndForm.Text = _vm.ThirdFormTitle
        End If

    End Sub
    
    ''' <summary>
    ''' Displays form alignment
    ''' </summary>
    Private Sub DisplayFormAlignment()

        Dim MyArray() As String

        ' The placeholder text means no form is selected, so there is nothing to load.
        If cboTaxForm.Text = _vm.SelectTaxForm Then
            Exit Sub
        End If

        Dim taxformCode As String

        ' A checked 1096 option overrides whatever the combo box shows.
        If opt1096.Checked Then

            taxformCode = "1096"

        Else
            taxformCode = cboTaxForm.Text
        End If

        If _vm.DisplayAlignment(taxformCode) <> String.Empty Then

            ' Field 0 is skipped, so the record needs four fields. For example, "x;2;-1;3" sets
            ' up/down to 2, left/right to -1 and second form to 3.
            MyArray = _vm.DisplayAlignment(taxformCode).Split(";"c)
            cboLineUpDown.Text = MyArray(1)
            cboLeftRight.Text = MyArray(2)
            cboForm2Alignment.Text = MyArray(3)

        End If

    End Sub

End Class
