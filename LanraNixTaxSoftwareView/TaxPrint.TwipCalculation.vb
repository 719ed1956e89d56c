' Turns the printer alignment choices on the print form into numeric offsets in the twip text
' boxes used for pre-printed (non-laser) tax forms. Three combo boxes give the vertical shift, the
' horizontal shift and an extra shift for the second form on the page. Each selected text maps to
' a signed count. That count is added to, or subtracted from, a base value that depends on the
' layout option (2-up, 3-up, 4-horizontal) and the form option buttons. Later blocks overwrite
' earlier ones, and negative vertical results are clamped to zero at the end.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.EfileService
Imports LanraNix.TaxSoftware.EfileService.BO
Imports System.ServiceModel
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.Utilities.View.WinForms
Imports LanraNix.TaxSoftware.UpdateCheck

Partial Friend Class TaxPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the three counts from the combo texts, resets the twip boxes through ResetTwipCount,
    ''' then fills txtTwipUpDown1, txtTwipUpDown2, txtTwipLeftRight and sometimes txtTwip2ndForm.
    ''' Nothing is written when laser printing is selected. The offsets are kept as text and
    ''' converted with CInt or CDbl when used, so every count must hold a numeric string by the time
    ''' the branches run.
    ''' </summary>
    Private Sub CalculateTwip()
        ' An empty string means the combo text matched none of the known choices. The fallback
        ' block further down turns that into "0".
        Dim countlineupdown As String = String.Empty
        Dim countleftright As String = String.Empty
        Dim cnt2ndForm As String = String.Empty

        'count for line
        If cboLineUpDown.Text = "2.00 Lines Down" Then countlineupdown = "420"
        ' The vertical mapping is linear only up to 1.25 lines (50 per quarter line). Above that,
        ' 1.50 gives 300, 1.75 gives 360 and 2.00 gives 420. Texts must match exactly, including
        ' "Line" versus "Lines".
        If Me.cboLineUpDown.Text = "1.75 Lines Down" Then countlineupdown = "360"
        If Me.cboLineUpDown.Text = "1.50 Lines Down" Then countlineupdown = "300"
        If Me.cboLineUpDown.Text = "1.25 Lines Down" Then countlineupdown = "250"
        If Me.cboLineUpDown.Text = "1.00 Line Down" Then countlineupdown = "200"
        If Me.cboLineUpDown.Text = "0.75 Line Down" Then countlineupdown = "150"
        If Me.cboLineUpDown.Text = "0.50 Line Down" Then countlineupdown = "100"
        If Me.cboLineUpDown.Text = "0.25 Line Down" Then countlineupdown = "50"

        ' Each "Up" choice is the negative of the matching "Down" value, so "1.50 Lines Up" yields
        ' -300.
        If cboLineUpDown.Text = "2.00 Lines Up" Then countlineupdown = "-420"
        If Me.cboLineUpDown.Text = "1.75 Lines Up" Then countlineupdown = "-360"
        If Me.cboLineUpDown.Text = "1.50 Lines Up" Then countlineupdown = "-300"
        If Me.cboLineUpDown.Text = "1.25 Lines Up" Then countlineupdown = "-250"
        If Me.cboLineUpDown.Text = "1.00 Line Up" Then countlineupdown = "-200"
        If Me.cboLineUpDown.Text = "0.75 Line Up" Then countlineupdown = "-150"
        If Me.cboLineUpDown.Text = "0.50 Line Up" Then countlineupdown = "-100"
        If Me.cboLineUpDown.Text = "0.25 Line Up" Then countlineupdown = "-50"
        ' Zero vertical shift. This text is distinct from the default returned by
        ' PrintTaxForms.DefaultLine unless the two happen to be equal.
        If Me.cboLineUpDown.Text = "0.00 Line" Then countlineupdown = "0"

        'count for column
        If cboLeftRight.Text = "3.00 Columns Left" Then countleftright = "-360"
        ' The horizontal mapping is linear at 30 per quarter column, or 120 per column. For
        ' example, "2.50 Columns Left" gives -300 and "3.00 Columns Left" gives -360.
        If Me.cboLeftRight.Text = "2.75 Columns Left" Then countleftright = "-330"
        If Me.cboLeftRight.Text = "2.50 Columns Left" Then countleftright = "-300"
        If Me.cboLeftRight.Text = "2.25 Columns Left" Then countleftright = "-270"
        If Me.cboLeftRight.Text = "2.00 Columns Left" Then countleftright = "-240"
        If Me.cboLeftRight.Text = "1.75 Columns Left" Then countleftright = "-210"
        If Me.cboLeftRight.Text = "1.50 Columns Left" Then countleftright = "-180"
        If Me.cboLeftRight.Text = "1.25 Columns Left" Then countleftright = "-150"
        If Me.cboLeftRight.Text = "1.00 Column Left" Then countleftright = "-120"
        If Me.cboLeftRight.Text = "0.75 Column Left" Then countleftright = "-90"
        If Me.cboLeftRight.Text = "0.50 Column Left" Then countleftright = "-60"
        If Me.cboLeftRight.Text = "0.25 Column Left" Then countleftright = "-30"

        ' "Right" choices use the same magnitudes as "Left" but with a positive sign.
        If cboLeftRight.Text = "3.00 Columns Right" Then countleftright = "360"
        If Me.cboLeftRight.Text = "2.75 Columns Right" Then countleftright = "330"
        If Me.cboLeftRight.Text = "2.50 Columns Right" Then countleftright = "300"
        If Me.cboLeftRight.Text = "2.25 Columns Right" Then countleftright = "270"
        If Me.cboLeftRight.Text = "2.00 Columns Right" Then countleftright = "240"
        If Me.cboLeftRight.Text = "1.75 Columns Right" Then countleftright = "210"
        If Me.cboLeftRight.Text = "1.50 Columns Right" Then countleftright = "180"
        If Me.cboLeftRight.Text = "1.25 Columns Right" Then countleftright = "150"
        If Me.cboLeftRight.Text = "1.00 Column Right" Then countleftright = "120"
        If Me.cboLeftRight.Text = "0.75 Column Right" Then countleftright = "90"
        If Me.cboLeftRight.Text = "0.50 Column Right" Then countleftright = "60"
        If Me.cboLeftRight.Text = "0.25 Column Right" Then countleftright = "30"
        ' An exact "0.00 Column" selection gives a zero count, yet it still counts as a
        ' non-default choice in the later DefaultColumn comparisons if its text differs from that
        ' default.
        If Me.cboLeftRight.Text = "0.00 Column" Then countleftright = "0"

        'count for 2nd Form 
        If Me.cboForm2Alignment.Text = "1.00 Line Up" Then cnt2ndForm = "-200"
        If Me.cboForm2Alignment.Text = "0.75 Line Up" Then cnt2ndForm = "-150"
        If Me.cboForm2Alignment.Text = "0.50 Line Up" Then cnt2ndForm = "-100"
        If Me.cboForm2Alignment.Text = "0.25 Line Up" Then cnt2ndForm = "-50"
        If Me.cboForm2Alignment.Text = "1.00 Line Down" Then cnt2ndForm = "200"
        If Me.cboForm2Alignment.Text = "0.75 Line Down" Then cnt2ndForm = "150"
        If Me.cboForm2Alignment.Text = "0.50 Line Down" Then cnt2ndForm = "100"
        If Me.cboForm2Alignment.Text = "0.25 Line Down" Then cnt2ndForm = "50"
        If Me.cboForm2Alignment.Text = "0.00 Line" Then cnt2ndForm = "0"

        ' This PrintTaxForms instance is used only for its DefaultLine and DefaultColumn texts.
        ' These are both the fallback display values and the values each branch compares against.
        Dim c As New PrintTaxForms
        ' An unmatched vertical text is treated as no shift, and the combo is rewritten to the
        ' default line text so the display agrees with the zero count.
        If countlineupdown = "" Then
            countlineupdown = "0"
            cboLineUpDown.Text = c.DefaultLine
        End If
        If countleftright = "" Then
            countleftright = "0"
            ' Resetting the column combo to DefaultColumn means every later "<> c.DefaultColumn"
            ' test is False, so each branch writes its bare base column value.
            cboLeftRight.Text = c.DefaultColumn
        End If
        If cnt2ndForm = "" Then
            cnt2ndForm = "0"
            ' After this reset cboForm2Alignment equals DefaultLine, so no branch recomputes
            ' txtTwip2ndForm on this call and the box keeps whatever value it had after
            ' ResetTwipCount.
            cboForm2Alignment.Text = c.DefaultLine
        End If

        ' Called before any assignment. The branches below write only some of the boxes, so the
        ' rest keep whatever ResetTwipCount leaves in them.
        ResetTwipCount()
        ' With the laser option checked, the whole calculation is skipped, including the negative
        ' clamp at the end.
        If Not Me.optLaser.Checked Then
            ' The 2-up branch needs opt2Up to be both checked and enabled. A checked but disabled
            ' opt2Up falls into neither branch.
            If Me.opt2Up.Checked And Me.opt2Up.Enabled Then
                If optW2.Checked Then
                    ' The first vertical box moves with the selected shift and the second moves
                    ' the opposite way. With "1.00 Line Down" (200), Up/Down1 = 620 + 200 = 820
                    ' and Up/Down2 = 910 - 200 = 710.
                    Me.txtTwipUpDown1.Text = 620 + CDbl(countlineupdown)
                    Me.txtTwipUpDown2.Text = 910 - CDbl(countlineupdown)
                    If Me.cboLeftRight.Text <> c.DefaultColumn Then
                        ' With "0.50 Column Right" (60), this gives 720 + 60 = 780. With the
                        ' default column text it stays 720.
                        Me.txtTwipLeftRight.Text = 720 + CDbl(countleftright)
                    Else
                        Me.txtTwipLeftRight.Text = 720
                    End If
                    If cboForm2Alignment.Text <> c.DefaultLine Then
                        ' The second-form value is the already-adjusted Up/Down2 plus the full
                        ' second-form count. Continuing the example, 710 + "0.25 Line Up" (-50) =
                        ' 660.
                        Me.txtTwip2ndForm.Text = CInt(txtTwipUpDown2.Text) + CInt(cnt2ndForm)
                    End If
                    ' CInt needs txtTwip2ndForm to hold numeric text. A nonzero value replaces
                    ' Up/Down2, so any earlier second-form result left in the box still overrides
                    ' even when this call did not recompute it.
                    If CInt(txtTwip2ndForm.Text) <> 0 Then
                        Me.txtTwipUpDown2.Text = txtTwip2ndForm.Text
                    End If
                ElseIf opt99B.Checked And opt1096.CheckState = CheckState.Unchecked Then
                    ' The 99B, 99OID, 5498 and W2G cases apply only while opt1096 is unchecked.
                    ' With opt1096 checked, control drops to the final Else and its values are
                    ' later overwritten by the 1096 block.
                    Me.txtTwipUpDown1.Text = 270 + CInt(countlineupdown)
                    Me.txtTwipUpDown2.Text = 680 - CInt(countlineupdown)
                    If Me.cboLeftRight.Text <> c.DefaultColumn Then
                        Me.txtTwipLeftRight.Text = 660 + CInt(countleftright)
                    Else
                        Me.txtTwipLeftRight.Text = 660
                    End If
                    If cboForm2Alignment.Text <> c.DefaultLine Then
                        Me.txtTwip2ndForm.Text = CInt(txtTwipUpDown2.Text) + CInt(cnt2ndForm)
                    End If
                    If CInt(txtTwip2ndForm.Text) <> 0 Then
                        Me.txtTwipUpDown2.Text = txtTwip2ndForm.Text
                    End If
                ElseIf opt99OID.Checked And opt1096.CheckState = CheckState.Unchecked Then
                    ' Same pattern as above with bases of 240/720 and a column base of 600. For
                    ' example, "0.75 Line Down" (150) gives 390 and 570.
                    Me.txtTwipUpDown1.Text = 240 + CInt(countlineupdown)
                    Me.txtTwipUpDown2.Text = 720 - CInt(countlineupdown)
                    If Me.cboLeftRight.Text <> c.DefaultColumn Then
                        Me.txtTwipLeftRight.Text = 600 + CInt(countleftright)
                    Else
                        Me.txtTwipLeftRight.Text = 600
                    End If
                    If cboForm2Alignment.Text <> c.DefaultLine Then
                        Me.txtTwip2ndForm.Text = CInt(txtTwipUpDown2.Text) + CInt(cnt2ndForm)
                    End If
                    If CInt(txtTwip2ndForm.Text) <> 0 Then
                        Me.txtTwipUpDown2.Text = txtTwip2ndForm.Text
                    End If
                ElseIf opt5498.Checked And opt1096.CheckState = CheckState.Unchecked Then
                    ' The 5498 and W2G branches use identical bases (240, 760, 720), so they
                    ' produce the same numbers for the same selections.
                    Me.txtTwipUpDown1.Text = 240 + CInt(countlineupdown)
                    Me.txtTwipUpDown2.Text = 760 - CInt(countlineupdown)
                    If Me.cboLeftRight.Text <> c.DefaultColumn Then
                        Me.txtTwipLeftRight.Text = 720 + CInt(countleftright)
                    Else
                        Me.txtTwipLeftRight.Text = 720
                    End If
                    If cboForm2Alignment.Text <> c.DefaultLine Then
                        Me.txtTwip2ndForm.Text = CInt(txtTwipUpDown2.Text) + CInt(cnt2ndForm)
                    End If
                    If CInt(txtTwip2ndForm.Text) <> 0 Then
                        Me.txtTwipUpDown2.Text = txtTwip2ndForm.Text
                    End If
                ElseIf optW2G.Checked And opt1096.CheckState = CheckState.Unchecked Then
                    Me.txtTwipUpDown1.Text = 240 + CInt(countlineupdown)
                    Me.txtTwipUpDown2.Text = 760 - CInt(countlineupdown)
                    If Me.cboLeftRight.Text <> c.DefaultColumn Then
                        Me.txtTwipLeftRight.Text = 720 + CInt(countleftright)
                    Else
                        Me.txtTwipLeftRight.Text = 720
                    End If
                    If cboForm2Alignment.Text <> c.DefaultLine Then
                        Me.txtTwip2ndForm.Text = CInt(txtTwipUpDown2.Text) + CInt(cnt2ndForm)
                    End If
                    If CInt(txtTwip2ndForm.Text) <> 0 Then
                        Me.txtTwipUpDown2.Text = txtTwip2ndForm.Text
                    End If
                Else
                    ' This branch catches every 2-up form not listed above, including any listed
                    ' form while opt1096 is checked. Its bases are 240/720 with a column base of
                    ' 720.
                    Me.txtTwipUpDown1.Text = 240 + CInt(countlineupdown)
                    Me.txtTwipUpDown2.Text = 720 - CInt(countlineupdown)
                    If Me.cboLeftRight.Text <> c.DefaultColumn Then
                        Me.txtTwipLeftRight.Text = 720 + CInt(countleftright)
                    Else
                        Me.txtTwipLeftRight.Text = 720
                    End If
                    If cboForm2Alignment.Text <> c.DefaultLine Then
                        Me.txtTwip2ndForm.Text = CInt(txtTwipUpDown2.Text) + CInt(cnt2ndForm)
                    End If
                    If CInt(txtTwip2ndForm.Text) <> 0 Then
                        Me.txtTwipUpDown2.Text = txtTwip2ndForm.Text
                    End If
                End If
            ElseIf Me.opt2Up.Checked = False And Me.opt2Up.Enabled Then
                ' Outside 2-up, this branch handles only W2. For any other form, the boxes keep
                ' the ResetTwipCount values unless one of the later independent blocks assigns
                ' them.
                If optW2.Checked Then
                    If opt4Horiz.Checked Then
                        Me.txtTwipUpDown1.Text = 680 + CInt(countlineupdown)
                        ' Up/Down2 is set to 0 in all three W2 layouts here, and no second-form
                        ' adjustment is applied in this branch.
                        Me.txtTwipUpDown2.Text = 0
                        If Me.cboLeftRight.Text <> c.DefaultColumn Then
                            Me.txtTwipLeftRight.Text = 580 + CInt(countleftright)
                        Else
                            Me.txtTwipLeftRight.Text = 580
                        End If
                    ElseIf opt3Up.Checked Then
                        ' W2 in 3-up layout uses the same column base (720) as the 2-up W2 case
                        ' but a vertical base of 700.
                        Me.txtTwipUpDown1.Text = 700 + CInt(countlineupdown)
                        Me.txtTwipUpDown2.Text = 0
                        If Me.cboLeftRight.Text <> c.DefaultColumn Then
                            Me.txtTwipLeftRight.Text = 720 + CInt(countleftright)
                        Else
                            Me.txtTwipLeftRight.Text = 720
                        End If
                    Else
                        ' The fallback W2 layout (neither 4-horizontal nor 3-up) has the smallest
                        ' bases here: 400 vertical and 360 horizontal.
                        Me.txtTwipUpDown1.Text = 400 + CInt(countlineupdown)
                        Me.txtTwipUpDown2.Text = 0
                        If Me.cboLeftRight.Text <> c.DefaultColumn Then
                            Me.txtTwipLeftRight.Text = 360 + CInt(countleftright)
                        Else
                            Me.txtTwipLeftRight.Text = 360
                        End If
                    End If
                End If
            End If
            ' This block is independent of the 2-up test above. It runs afterwards whenever opt3Up
            ' is checked and W2 is not, and overwrites any values that branch wrote.
            If opt3Up.Checked And optW2.Checked = False Then
                If opt5498ESA.Checked Then
                    ' For 5498 ESA with "1.00 Line Down", Up/Down1 = 240 + 200 = 440 and Up/Down2
                    ' = 810 - 200 = 610.
                    txtTwipUpDown1.Text = 240 + CInt(countlineupdown)
                    txtTwipUpDown2.Text = 810 - CInt(countlineupdown)
                    If Me.cboLeftRight.Text <> c.DefaultColumn Then
                        txtTwipLeftRight.Text = 600 + CInt(countleftright)
                    Else
                        txtTwipLeftRight.Text = 600
                    End If
                ElseIf opt5498MSA.Checked Then
                    txtTwipUpDown1.Text = 240 + CInt(countlineupdown)
                    txtTwipUpDown2.Text = 820 - CInt(countlineupdown)
                    If Me.cboLeftRight.Text <> c.DefaultColumn Then
                        txtTwipLeftRight.Text = 600 + CInt(countleftright)
                    Else
                        txtTwipLeftRight.Text = 600
                    End If

                ElseIf opt98E.Checked Then
                    ' 98E has the largest first-line base in the 3-up group (325) and a second
                    ' base of 745, so its two bases sum to 1070, the same as several other
                    ' entries.
                    txtTwipUpDown1.Text = 325 + CInt(countlineupdown)
                    txtTwipUpDown2.Text = 745 - CInt(countlineupdown)
                    If Me.cboLeftRight.Text <> c.DefaultColumn Then
                        txtTwipLeftRight.Text = 600 + CInt(countleftright)
                    Else
                        txtTwipLeftRight.Text = 600
                    End If

                ElseIf opt98T.Checked Then
                    txtTwipUpDown1.Text = 220 + CInt(countlineupdown)
                    txtTwipUpDown2.Text = 830 - CInt(countlineupdown)
                    If Me.cboLeftRight.Text <> c.DefaultColumn Then
                        txtTwipLeftRight.Text = 720 + CInt(countleftright)
                    Else
                        txtTwipLeftRight.Text = 720
                    End If

                ElseIf opt99A.Checked Then
                    txtTwipUpDown1.Text = 260 + CInt(countlineupdown)
                    txtTwipUpDown2.Text = 800 - CInt(countlineupdown)
                    If Me.cboLeftRight.Text <> c.DefaultColumn Then
                        txtTwipLeftRight.Text = 640 + CInt(countleftright)
                    Else
                        txtTwipLeftRight.Text = 640
                    End If

                ElseIf opt99CAP.Checked Then
                    txtTwipUpDown1.Text = 270 + CInt(countlineupdown)
                    txtTwipUpDown2.Text = 780 - CInt(countlineupdown)
                    If Me.cboLeftRight.Text <> c.DefaultColumn Then
                        txtTwipLeftRight.Text = 600 + CInt(countleftright)
                    Else
                        txtTwipLeftRight.Text = 600
                    End If
                ElseIf opt99G.Checked Then
                    txtTwipUpDown1.Text = 280 + CInt(countlineupdown)
                    txtTwipUpDown2.Text = 780 - CInt(countlineupdown)
                    If Me.cboLeftRight.Text <> c.DefaultColumn Then
                        txtTwipLeftRight.Text = 600 + CInt(countleftright)
                    Else
                        txtTwipLeftRight.Text = 600
                    End If
                ElseIf opt99LTC.Checked Then
                    txtTwipUpDown1.Text = 270 + CInt(countlineupdown)
                    txtTwipUpDown2.Text = 800 - CInt(countlineupdown)
                    If Me.cboLeftRight.Text <> c.DefaultColumn Then
                        txtTwipLeftRight.Text = 600 + CInt(countleftright)
                    Else
                        txtTwipLeftRight.Text = 600
                    End If
                ElseIf opt99PATR.Checked Then
                    txtTwipUpDown1.Text = 270 + CInt(countlineupdown)
                    txtTwipUpDown2.Text = 780 - CInt(countlineupdown)
                    If Me.cboLeftRight.Text <> c.DefaultColumn Then
                        txtTwipLeftRight.Text = 600 + CInt(countleftright)
                    Else
                        txtTwipLeftRight.Text = 600
                    End If
                ElseIf opt99Q.Checked Then
                    txtTwipUpDown1.Text = 270 + CInt(countlineupdown)
                    txtTwipUpDown2.Text = 800 - CInt(countlineupdown)
                    If Me.cboLeftRight.Text <> c.DefaultColumn Then
                        txtTwipLeftRight.Text = 600 + CInt(countleftright)
                    Else
                        txtTwipLeftRight.Text = 600
                    End If
                ElseIf opt99MSA.Checked Then
                    txtTwipUpDown1.Text = 240 + CInt(countlineupdown)
                    txtTwipUpDown2.Text = 820 - CInt(countlineupdown)
                    If Me.cboLeftRight.Text <> c.DefaultColumn Then
                        txtTwipLeftRight.Text = 720 + CInt(countleftright)
                    Else
                        txtTwipLeftRight.Text = 720
                    End If
                Else
                    ' This is the default for 3-up forms not matched above. Its bases (240/810)
                    ' match 5498 ESA except for the column base of 720.
                    txtTwipUpDown1.Text = 240 + CInt(countlineupdown)
                    txtTwipUpDown2.Text = 810 - CInt(countlineupdown)
                    If Me.cboLeftRight.Text <> c.DefaultColumn Then
                        txtTwipLeftRight.Text = 720 + CInt(countleftright)
                    Else
                        txtTwipLeftRight.Text = 720
                    End If
                End If
                If cboForm2Alignment.Text <> c.DefaultLine Then
                    ' In 3-up layout the second-form shift is halved. With Up/Down2 at 810 and
                    ' "1.00 Line Up" (-200), the result is 810 + (-200 / 2) = 710. Every listed
                    ' count is even, so the half is always a whole number.
                    Me.txtTwip2ndForm.Text = CInt(txtTwipUpDown2.Text) + CInt(cnt2ndForm) / 2
                End If
                ' The same override rule as the 2-up branch: a nonzero second-form value replaces
                ' Up/Down2.
                If CInt(txtTwip2ndForm.Text) <> 0 Then
                    Me.txtTwipUpDown2.Text = txtTwip2ndForm.Text
                End If
            End If

            ' The single-form blocks from here down are separate If statements, not an ElseIf
            ' chain. If several of their options were checked, the last one in source order would
            ' decide the values.
            If optW2C.Checked Then
                ' W2C has the largest first-line base. "0.25 Line Up" (-50) gives 1320 - 50 = 1270
                ' and 540 + 50 = 590.
                Me.txtTwipUpDown1.Text = 1320 + CInt(countlineupdown)
                Me.txtTwipUpDown2.Text = 540 - CInt(countlineupdown)
                If Me.cboLeftRight.Text <> c.DefaultColumn Then
                    Me.txtTwipLeftRight.Text = 840 + CInt(countleftright)
                Else
                    ' Both a non-default column choice and the default text use the base of
                    ' 840.
                    Me.txtTwipLeftRight.Text = 840
                End If
            End If
            If optW3C.Checked Then
                ' W3C and W3 share a second-line base of 500 but differ in the first-line base
                ' (720 vs 690) and the column base (720 vs 1000).
                Me.txtTwipUpDown1.Text = 720 + CInt(countlineupdown)
                Me.txtTwipUpDown2.Text = 500 - CInt(countlineupdown)
                If Me.cboLeftRight.Text <> c.DefaultColumn Then
                    Me.txtTwipLeftRight.Text = 720 + CInt(countleftright)
                Else
                    Me.txtTwipLeftRight.Text = 720
                End If
            End If
            If optW3.Checked Then
                Me.txtTwipUpDown1.Text = 690 + CInt(countlineupdown)
                Me.txtTwipUpDown2.Text = 500 - CInt(countlineupdown)
                If Me.cboLeftRight.Text <> c.DefaultColumn Then
                    Me.txtTwipLeftRight.Text = 1000 + CInt(countleftright)
                Else
                    Me.txtTwipLeftRight.Text = 1000
                End If
            End If
            ' The 1095 and 1094 forms use a symmetric base of 360 for both vertical boxes, so a
            ' zero shift leaves both boxes at 360.
            If opt1095B.Checked Then
                Me.txtTwipUpDown1.Text = 360 + CInt(countlineupdown)
                Me.txtTwipUpDown2.Text = 360 - CInt(countlineupdown)
                If Me.cboLeftRight.Text <> c.DefaultColumn Then
                    Me.txtTwipLeftRight.Text = 720 + CInt(countleftright)
                Else
                    Me.txtTwipLeftRight.Text = 720
                End If
            End If
            ' 1095C differs from 1095B only in its column base of 600 instead of 720.
            If opt1095C.Checked Then
                Me.txtTwipUpDown1.Text = 360 + CInt(countlineupdown)
                Me.txtTwipUpDown2.Text = 360 - CInt(countlineupdown)
                If Me.cboLeftRight.Text <> c.DefaultColumn Then
                    Me.txtTwipLeftRight.Text = 600 + CInt(countleftright)
                Else
                    Me.txtTwipLeftRight.Text = 600
                End If
            End If
            If opt1094B.Checked Then
                Me.txtTwipUpDown1.Text = 360 + CInt(countlineupdown)
                Me.txtTwipUpDown2.Text = 360 - CInt(countlineupdown)
                If Me.cboLeftRight.Text <> c.DefaultColumn Then
                    Me.txtTwipLeftRight.Text = 720 + CInt(countleftright)
                Else
                    Me.txtTwipLeftRight.Text = 720
                End If
            End If
            If opt1094C.Checked Then
                Me.txtTwipUpDown1.Text = 360 + CInt(countlineupdown)
                Me.txtTwipUpDown2.Text = 360 - CInt(countlineupdown)
                If Me.cboLeftRight.Text <> c.DefaultColumn Then
                    Me.txtTwipLeftRight.Text = 720 + CInt(countleftright)
                Else
                    Me.txtTwipLeftRight.Text = 720
                End If
            End If
            ' This block runs after every other assignment, so a checked opt1096 always determines
            ' the final values, even when another form option's branch ran first.
            If Me.opt1096.CheckState = CheckState.Checked Then
                ' "0.50 Line Down" (100) gives 1000 and 400. The column uses a base of 930.
                txtTwipUpDown1.Text = 900 + CInt(countlineupdown)
                txtTwipUpDown2.Text = 500 - CInt(countlineupdown)
                If Me.cboLeftRight.Text <> c.DefaultColumn Then
                    Me.txtTwipLeftRight.Text = 930 + CInt(countleftright)
                Else
                    Me.txtTwipLeftRight.Text = 930
                End If
            End If
            ' Only the vertical boxes are clamped, and the horizontal box may stay negative. For
            ' example, "2.00 Lines Up" (-420) on a 240 base gives -180, which becomes 0, while the
            ' second box rises to 810 + 420 = 1230 in the 3-up default.
            If CInt(Me.txtTwipUpDown1.Text) < 0 Then
                txtTwipUpDown1.Text = 0
            End If
            ' A large downward shift can push the second vertical value below zero. For example,
            ' 360 - 420 on a 1095 form gives -60, which is clamped to 0 here.
            If CInt(Me.txtTwipUpDown2.Text) < 0 Then
                txtTwipUpDown2.Text = 0
            End If
        End If
    End Sub


End Class
