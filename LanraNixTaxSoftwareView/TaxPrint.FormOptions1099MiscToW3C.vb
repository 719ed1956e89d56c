' Handles the print dialog's form-type and print-medium radio buttons for 1099-MISC through W-3C,
' plus helpers that fill the form list and enable the copy controls. Most form-type handlers clear
' the shared form flags with ResetTaxBoolean and set their own flag. Each then hides the other
' form groups, picks a layout and a copy set from the 1096 state, selects copy A and preprinted
' paper, records StrFormLink, and calls cboPayer_SelectedValueChanged directly so payer-dependent
' controls refresh. Setting optPreprinted or optLaser from code raises their handlers, so the
' order of assignments decides which copy boxes end up checked. The print-medium handlers
' recompute twips, alignment, ACA formatting and the print total box.
Option Strict Off
Option Explicit On
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports System.Data.SqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ServiceModel.Channels
Imports System.Security
Imports LanraNix.TaxSoftware.EfileService
Imports System.Data.Common

Partial Friend Class TaxPrint
#Disable Warning IDE1006 ' Naming Styles
    Inherits System.Windows.Forms.Form
#Enable Warning IDE1006 ' Naming Styles

    ''' <summary>
    ''' The handler runs on both check and uncheck, reading sender late-bound under Option Strict
    ''' Off, and does nothing while the button is being cleared. 1099-MISC gets the two-up layout
    ''' with three-up disabled, extra copies when 1096 is off, and the bonus option only under
    ''' laser.
    ''' </summary>
    Private Sub opt99MISC_CheckedChanged(sender As Object, e As EventArgs) Handles opt99MISC.CheckedChanged
        If sender.Checked Then
            ' Only the 1099-MISC, W-2 and W-3 handlers write cboTaxForm.Text themselves. Here the
            ' text comes from the enum description, the same form optLaser_CheckedChanged compares
            ' against.
            cboTaxForm.Text = IrsFormType.irsMisc99.GetEnumDescription()
            ResetTaxBoolean()
            _b1099Misc = True
            StrFormLink = "1099MISC"
            ' EnabledCopies(True) also unchecks optA through opt2, so the copy options chosen
            ' below start from nothing checked.
            EnabledCopies(True)
            TruncateSsn(True)
            Off98()
            OffW2()
            LineUpDown1099Misc()
            Frm1099Format()
            ' Three-up is disabled and two-up selected whatever the 1096 state is.
            Me.opt3Up.Enabled = False
            Me.opt2Up.Enabled = True
            Me.opt2Up.Checked = True
            ' With 1096 unchecked the copies are rebuilt as basic plus extra copies, and with 1096
            ' checked they are only cleared. An Indeterminate 1096 state matches neither branch
            ' and leaves the copies as they were.
            If Me.opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                ExtraCopies()
            ElseIf Me.opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            ' Copy D is disabled for this form right after EnabledCopies enabled it.
            chkD.Enabled = False
            optD.Enabled = False
            Me.chkA.CheckState = System.Windows.Forms.CheckState.Checked
            Me.optA.Checked = True
            ' Assigning optPreprinted.Checked raises optPreprinted_CheckedChanged only when it was
            ' not already checked, and that handler unchecks the copies and copy A.
            Me.optPreprinted.Checked = True
            ' BonusMisc is turned on only when laser printing is selected.
            If Me.optLaser.Checked = True Then
                BonusMisc(True)
            Else
                BonusMisc(False)
            End If
            ' E-file defaults to checked for 1099-MISC, 1099-R, 1099-S, W-2 and W-3 and to
            ' unchecked for the other forms in this file.
            Me.chkEfile.CheckState = System.Windows.Forms.CheckState.Checked
            ' The payer handler is called directly with cboPayer as sender, so payer-dependent
            ' controls refresh for the new form without the user reselecting the payer.
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            Me.chkSecondForm.Visible = False
            ' Each 1099 handler here turns ACA formatting off and hides the 1094-C page frame.
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' 1099-MSA shares one pattern with PATR, Q and S: the general LineUpDown, no bonus option, and
    ''' three-up enabled and selected only when 1096 is unchecked.
    ''' </summary>
    Private Sub opt99MSA_CheckedChanged(sender As Object, e As EventArgs) Handles opt99MSA.CheckedChanged
        If sender.Checked Then
            ResetTaxBoolean()
            _b1099Msa = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off98()
            OffW2()
            LineUpDown()
            Frm1099Format()
            If Me.opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                ' With 1096 checked, three-up keeps the enabled state EnabledCopies gave it but is
                ' not selected.
                Me.opt3Up.Enabled = True
                Me.opt3Up.Checked = True
            ElseIf Me.opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            Me.chkA.CheckState = System.Windows.Forms.CheckState.Checked
            Me.optA.Checked = True
            Me.optPreprinted.Checked = True
            StrFormLink = "1099MSA"
            Me.chkEfile.CheckState = System.Windows.Forms.CheckState.Unchecked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' 1099-OID forces the two-up layout and disables three-up before the copies are rebuilt, and
    ''' it gets basic copies only.
    ''' </summary>
    Private Sub opt99OID_CheckedChanged(sender As Object, e As EventArgs) Handles opt99OID.CheckedChanged
        If sender.Checked Then
            ResetTaxBoolean()
            _b1099Oid = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off98()
            OffW2()
            LineUpDown()
            Frm1099Format()
            Me.opt2Up.Enabled = True
            Me.opt2Up.Checked = True
            Me.opt3Up.Enabled = False
            If Me.opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
            ElseIf Me.opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            Me.chkA.CheckState = System.Windows.Forms.CheckState.Checked
            Me.optA.Checked = True
            Me.optPreprinted.Checked = True
            StrFormLink = "1099OID"
            Me.chkEfile.CheckState = System.Windows.Forms.CheckState.Unchecked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            Me.chkSecondForm.Visible = False
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Follows the same sequence as the 1099-MSA handler, with its own flag and StrFormLink.
    ''' </summary>
    Private Sub opt99PATR_CheckedChanged(sender As Object, e As EventArgs) Handles opt99PATR.CheckedChanged
        If sender.Checked Then
            ResetTaxBoolean()
            _b1099Patr = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off98()
            OffW2()
            LineUpDown()
            Frm1099Format()
            If Me.opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                Me.opt3Up.Enabled = True
                Me.opt3Up.Checked = True
            ElseIf Me.opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            Me.chkA.CheckState = System.Windows.Forms.CheckState.Checked
            Me.optA.Checked = True
            Me.optPreprinted.Checked = True
            StrFormLink = "1099PATR"
            Me.chkEfile.CheckState = System.Windows.Forms.CheckState.Unchecked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Follows the same sequence as the 1099-MSA handler, with its own flag and StrFormLink.
    ''' </summary>
    Private Sub opt99Q_CheckedChanged(sender As Object, e As EventArgs) Handles opt99Q.CheckedChanged
        If sender.Checked Then
            ResetTaxBoolean()
            _b1099Q = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off98()
            OffW2()
            LineUpDown()
            Frm1099Format()
            If Me.opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                Me.opt3Up.Enabled = True
                Me.opt3Up.Checked = True
            ElseIf Me.opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            Me.chkA.CheckState = System.Windows.Forms.CheckState.Checked
            Me.optA.Checked = True
            Me.optPreprinted.Checked = True
            StrFormLink = "1099Q"
            Me.chkEfile.CheckState = System.Windows.Forms.CheckState.Unchecked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' 1099-R uses the 1099-MISC line-up and two-up layout, but leaves copy D enabled as
    ''' EnabledCopies set it and turns e-file on.
    ''' </summary>
    Private Sub opt99R_CheckedChanged(sender As Object, e As EventArgs) Handles opt99R.CheckedChanged
        If sender.Checked Then
            ResetTaxBoolean()
            _b1099R = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off98()
            OffW2()
            LineUpDown1099Misc()
            Frm1099Format()
            Me.opt2Up.Enabled = True
            Me.opt2Up.Checked = True
            Me.opt3Up.Enabled = False
            If Me.opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
            ElseIf Me.opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            Me.chkA.CheckState = System.Windows.Forms.CheckState.Checked
            Me.optA.Checked = True
            Me.optPreprinted.Checked = True
            StrFormLink = "1099R"
            Me.chkEfile.CheckState = System.Windows.Forms.CheckState.Checked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            Me.chkSecondForm.Visible = False
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Follows the same sequence as 1099-MSA, except that e-file defaults to checked.
    ''' </summary>
    Private Sub opt99S_CheckedChanged(sender As Object, e As EventArgs) Handles opt99S.CheckedChanged
        If sender.Checked Then
            ResetTaxBoolean()
            _b1099S = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(True)
            Off98()
            OffW2()
            LineUpDown()
            Frm1099Format()
            If Me.opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                Me.opt3Up.Enabled = True
                Me.opt3Up.Checked = True
            ElseIf Me.opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            chkD.Enabled = False
            optD.Enabled = False
            Me.chkA.CheckState = System.Windows.Forms.CheckState.Checked
            Me.optA.Checked = True
            Me.optPreprinted.Checked = True
            StrFormLink = "1099S"
            Me.chkEfile.CheckState = System.Windows.Forms.CheckState.Checked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            FormatAca(False)
            fraPage1094C.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' For 1095-B and 1095-C, landscape with copy A unchecked prints the other copies through
    ''' PrintOtherCopy. With preprinted paper selected, the continuation option is cleared.
    ''' </summary>
    Private Sub optLandscape_CheckedChanged(sender As Object, e As EventArgs) Handles optLandscape.CheckedChanged
        If sender.Checked Then
            If opt1095B.Checked OrElse opt1095C.Checked Then
                If Me.chkA.CheckState = System.Windows.Forms.CheckState.Unchecked And Me.optLandscape.Checked Then
                    PrintOtherCopy()
                End If
            End If
            If Me.optPreprinted.Checked Then
                chkContinuation.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
        End If
    End Sub
    ''' <summary>
    ''' Switching to laser removes copy A: chkA is unchecked and disabled along with optA, and the
    ''' alignment frame is disabled, while the copy frame stays usable.
    ''' </summary>
    Private Sub optLaser_CheckedChanged(sender As Object, e As EventArgs) Handles optLaser.CheckedChanged
        If sender.Checked Then
            ' CalculateTwip is rerun on each medium change, as optPreprinted_CheckedChanged also
            ' does.
            CalculateTwip()
            fraAlign.Enabled = False
            UnchkCopies()
            Me.chkA.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.chkA.Enabled = False
            optA.Checked = False
            optA.Enabled = False
            fraCopy.Enabled = True
            If Me.opt1095B.Checked OrElse Me.opt1095C.Checked Then
                FormatAca(True)
            Else
                FormatAca(False)
            End If
            ' The bonus option applies only to 1099-MISC without 1096, and copy D is hidden while
            ' it is on. The Else branch at the bottom shows copy D again when laser is unchecked.
            If Me.opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked And Me.opt99MISC.Checked Then
                BonusMisc(True)
                chkD.Visible = False
            Else
                BonusMisc(False)
            End If
            Print2NdForm()
            DisplayPrintTotalBox()
            ' Visibility of the instructions box is settled in steps, each later rule overriding
            ' the earlier ones. It is shown when copy B is checked, also shown for 1095-B when
            ' copy C is checked, and hidden for 1094-B and 1094-C. For example, 1094-C with copy B
            ' checked is first shown, then hidden at the 1094-C test.
            If chkB.CheckState = System.Windows.Forms.CheckState.Checked Then
                chkPrintInstructions.Visible = True
            Else
                chkPrintInstructions.Visible = False
            End If

            If cboTaxForm.Text = IrsFormType.irs1095B.GetEnumDescription() And (chkB.CheckState = System.Windows.Forms.CheckState.Checked Or chkC.CheckState = System.Windows.Forms.CheckState.Checked) Then
                chkPrintInstructions.Visible = True
            End If
            If cboTaxForm.Text = IrsFormType.irs1094B.GetEnumDescription() Then
                chkPrintInstructions.Visible = False
            End If
            If cboTaxForm.Text = IrsFormType.irs1094C.GetEnumDescription() Then
                chkPrintInstructions.Visible = False
            End If

            ' chkA.Enabled was set False above, so for any ACA form this test reduces to whether
            ' landscape is selected.
            If (Me.opt1095B.Checked Or Me.opt1095C.Checked Or Me.opt1094B.Checked Or Me.opt1094C.Checked) AndAlso (Me.chkA.Enabled = False And Me.optLandscape.Checked) Then
                PrintOtherCopy()
            End If
            ' For W-2 the multi-form layout is applied and the total box is redrawn a second time,
            ' so it reflects that layout.
            If Me.optW2.Checked Then
                W2MultiFormFormat()
                DisplayPrintTotalBox()
            End If
        Else
            ' This runs when laser is being unchecked and restores copy D, which the bonus branch
            ' may have hidden.
            chkD.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' For a 1095 form, portrait sets the continuation option when copy A is checked and neither B
    ''' nor C is. It never clears continuation.
    ''' </summary>
    Private Sub optPortrait_CheckedChanged(sender As Object, e As EventArgs) Handles optPortrait.CheckedChanged
        If sender.Checked Then
            If Me.opt1095B.Checked Or Me.opt1095C.Checked Then
                If chkB.CheckState <> System.Windows.Forms.CheckState.Checked And chkC.CheckState <> System.Windows.Forms.CheckState.Checked Then
                    If chkA.CheckState = System.Windows.Forms.CheckState.Checked Then
                        chkContinuation.CheckState = System.Windows.Forms.CheckState.Checked
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Switching to preprinted re-enables alignment, copy A and optA but leaves copy A unchecked
    ''' with the other copies. A form handler that wants copy A checked must set it after selecting
    ''' preprinted, as optW2C does.
    ''' </summary>
    Private Sub optPreprinted_CheckedChanged(sender As Object, e As EventArgs) Handles optPreprinted.CheckedChanged
        If sender.Checked Then
            ' The test-print check runs only when a payer is selected (index above -1) and the
            ' form combo no longer shows the _vm.SelectTaxForm text.
            If cboPayer.SelectedIndex > -1 AndAlso cboTaxForm.Text <> _vm.SelectTaxForm Then
                CheckDisplayTestPrint()
            End If

            fraAlign.Enabled = True
            CalculateTwip()
            Print2NdForm()
            UnchkCopies()
            Me.chkA.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.chkA.Enabled = True
            Me.optA.Enabled = True
            Me.fraCopy.Enabled = True
            If Me.opt1094B.Checked OrElse Me.opt1094C.Checked Then
                FormatAca(True)
            End If
            If Me.opt1095B.Checked Or Me.opt1095C.Checked Then
                FormatAca(True)
            Else
                FormatAca(False)
            End If
            ' Orientation choices are hidden for preprinted paper.
            Me.fraOrientation.Visible = False
            If Me.opt99MISC.Checked Then
                BonusMisc(False)
            End If
            ' The total box is refreshed only once txtCompList holds text.
            If txtCompList.Text <> "" Then
                DisplayPrintTotalBox()
            End If
            ' Instructions are cleared and hidden here, and optLaser_CheckedChanged decides when
            ' to show them again.
            chkPrintInstructions.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkPrintInstructions.Visible = False
            If Me.opt1095B.Checked Or Me.opt1095C.Checked Then
                If Me.chkA.CheckState = System.Windows.Forms.CheckState.Checked And Me.optLandscape.Checked Then
                    PrintIrsCopy()
                End If
                If Me.chkA.Enabled = False And Me.optLandscape.Checked Then
                    PrintOtherCopy()
                End If
            End If
            If Me.optW2.Checked Then
                W2MultiFormFormat()
                DisplayPrintTotalBox()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Selecting W-2 clears 1096 and all year frames, keeps SSNs whole, hides the state combo and
    ''' the void option, and uses the W-2 frame format with basic and extra copies.
    ''' </summary>
    Private Sub optW2_CheckedChanged(sender As Object, e As EventArgs) Handles optW2.CheckedChanged
        If sender.Checked Then
            cboTaxForm.Text = "W-2"
            ResetTaxBoolean()
            Me.cboState.Visible = False
            _bW2 = True
            EnabledCopies(True)
            Me.opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked
            fra96Info.Visible = False
            fraYear.Visible = False
            fraYearW2C.Visible = False
            BonusMisc(False)
            ' The W-2 family handlers pass False to TruncateSsn, while every 1099 handler passes
            ' True.
            TruncateSsn(False)
            Off1099()
            Off98()
            LineUpDown1099Misc()
            FrmW2Format()
            UnchkCopies()
            BasicCopies()
            ExtraCopies()
            ' Three-up is made available, but two-up is the selected layout.
            Me.opt3Up.Enabled = True
            Me.opt2Up.Checked = True
            ' Re-checking the sender does not raise this handler again, because CheckedChanged
            ' fires only when the value changes.
            Me.optW2.Checked = True
            Me.chkA.CheckState = System.Windows.Forms.CheckState.Checked
            Me.optA.Checked = True
            Me.optPreprinted.Checked = True
            StrFormLink = "W2"
            Me.chkEfile.CheckState = System.Windows.Forms.CheckState.Checked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            Me.chkSecondForm.Visible = False
            Me.chkVoid.Visible = False
            Me.chkVoid.CheckState = System.Windows.Forms.CheckState.Unchecked
            ' The select-all caption is reset from the view model's text.
            Me.cmdSelectAll.Text = _vm.SelectAllRecipients
            FormatAca(False)
        End If
    End Sub
    ''' <summary>
    ''' W-2C locks the layout to two-up with every layout option disabled, forces preprinted paper
    ''' with copy A, and shows the W-2C year frame.
    ''' </summary>
    Private Sub optW2C_CheckedChanged(sender As Object, e As EventArgs) Handles optW2C.CheckedChanged
        If sender.Checked Then
            ResetTaxBoolean()
            Me.cboState.Visible = False
            fraYearW2C.Visible = True
            _bW2C = True
            'use the opts versus copies in this routine because different label sizes
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(False)
            Off1099()
            Off98()
            LineUpDownW2C()
            Me.opt2Up.Checked = True
            Me.opt2Up.Enabled = False
            Me.opt3Up.Enabled = False
            Me.opt4Horiz.Enabled = False
            Me.opt4Vert.Enabled = False
            UnchkCopies()
            fra96Info.Visible = False
            fraYear.Visible = False
            Me.opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.optW2C.Checked = True
            Me.optPreprinted.Enabled = True
            Me.optPreprinted.Checked = True
            ' W-2C prints on preprinted forms only. Preprinted is selected before copy A, so its
            ' handler cannot clear copy A. Laser is disabled after EnabledCopies has enabled it,
            ' and then it is cleared.
            Me.optLaser.Enabled = False
            Me.chkA.CheckState = System.Windows.Forms.CheckState.Checked
            Me.optA.Checked = True
            Me.optLaser.Checked = False
            StrFormLink = "W2C"
            Me.chkEfile.CheckState = System.Windows.Forms.CheckState.Unchecked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            Me.chkSecondForm.Visible = False
            DisplayPrintTotalBox()
            EnableAlignment(True)
            FormatAca(False)
            ' Tax years are fetched for the current company ID first, and then YearListW2C builds
            ' the year list.
            _vmw2C.RetrieveTaxYear(txtCompID.Text, 0)

            YearListW2C()
        End If
    End Sub
    ''' <summary>
    ''' W-2G uses the 1099 frame format with SSNs kept whole. When 1096 is unchecked it gets basic
    ''' and extra copies, with two-up available and three-up disabled, and copy D stays enabled.
    ''' </summary>
    Private Sub optW2G_CheckedChanged(sender As Object, e As EventArgs) Handles optW2G.CheckedChanged
        If sender.Checked Then
            ResetTaxBoolean()
            _bW2G = True
            EnabledCopies(True)
            BonusMisc(False)
            TruncateSsn(False)
            Off1099()
            OffW2()
            LineUpDown1099Misc()
            Frm1099Format()
            If Me.opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                UnchkCopies()
                BasicCopies()
                ExtraCopies()
                Me.opt3Up.Enabled = False
                Me.opt2Up.Enabled = True
            ElseIf Me.opt1096.CheckState = System.Windows.Forms.CheckState.Checked Then
                UnchkCopies()
            End If
            Me.chkA.CheckState = System.Windows.Forms.CheckState.Checked
            Me.optA.Checked = True
            Me.optPreprinted.Checked = True
            StrFormLink = "W2G"
            Me.chkEfile.CheckState = System.Windows.Forms.CheckState.Unchecked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs)
            Me.chkSecondForm.Visible = False
            FormatAca(False)
        End If
    End Sub
    ''' <summary>
    ''' W-3 does not call ResetTaxBoolean, so the _b flags set by the previously chosen form remain.
    ''' All copy controls are disabled, then preprinted, copy A and optA are re-enabled, so laser
    ''' stays disabled.
    ''' </summary>
    Private Sub optW3_CheckedChanged(sender As Object, e As EventArgs) Handles optW3.CheckedChanged
        If sender.Checked Then
            cboTaxForm.Text = "W-3"
            BonusMisc(False)
            Off1099()
            Off98()
            Frm1099Format()
            Me.opt3Up.Enabled = False
            Me.opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked
            UnchkCopies()
            BasicCopies()
            EnabledCopies(False)
            TruncateSsn(False)
            Me.fraPrinting.Enabled = True
            Me.optPreprinted.Enabled = True
            Me.optPreprinted.Checked = True
            Me.chkA.Enabled = True
            Me.chkA.CheckState = System.Windows.Forms.CheckState.Checked
            Me.optA.Enabled = True
            Me.optA.Checked = True
            Me.optW3.Checked = True
            ' The recipient list is shown, but payees cannot be picked; only the printed list is
            ' enabled.
            DiplayRecipientList(True)
            Me.lbSort.Visible = True
            Me.cboSort.Visible = False
            StrFormLink = "W3"
            Me.chkEfile.CheckState = System.Windows.Forms.CheckState.Checked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            Me.lstPayees.Enabled = False
            Me.lstPrinted.Enabled = True
            Me.chkSecondForm.Visible = False
            DisplayPrintTotalBox()
            EnableAlignment(True)
            fraYear.Visible = False
            fraYearW2C.Visible = False
            FormatAca(False)
        End If
    End Sub
    ''' <summary>
    ''' W-3C mirrors W-3 with these differences: no BasicCopies, the state combo hidden, e-file
    ''' unchecked, and the general year frame shown instead of the W-2C one. lstPayees is left in
    ''' whatever state it had.
    ''' </summary>
    Private Sub optW3C_CheckedChanged(sender As Object, e As EventArgs) Handles optW3C.CheckedChanged
        If sender.Checked Then
            BonusMisc(False)
            Off1099()
            Off98()
            Frm1099Format()
            cboState.Visible = False
            Me.opt3Up.Enabled = False
            Me.opt1096.CheckState = System.Windows.Forms.CheckState.Unchecked
            UnchkCopies()
            EnabledCopies(False)
            Me.optPreprinted.Enabled = True
            Me.chkA.Enabled = True
            Me.chkA.CheckState = System.Windows.Forms.CheckState.Checked
            Me.optA.Enabled = True
            Me.optA.Checked = True
            Me.optPreprinted.Checked = True
            Me.optW3C.Checked = True
            DiplayRecipientList(True)
            Me.lbSort.Visible = True
            Me.cboSort.Visible = False
            StrFormLink = "W3C"
            Me.chkEfile.CheckState = System.Windows.Forms.CheckState.Unchecked
            cboPayer_SelectedValueChanged(cboPayer, New System.EventArgs())
            Me.lstPrinted.Enabled = True
            Me.chkSecondForm.Visible = False
            DisplayPrintTotalBox()
            EnableAlignment(True)
            TruncateSsn(False)
            fraYearW2C.Visible = False
            fra96Info.Visible = False
            fraYear.Visible = True
            FormatAca(False)
        End If
    End Sub
    ''' <summary>
    ''' Clears both list flags before CollectingRecipients rebuilds the recipients. It then shows
    ''' fraYearW2C for W-2C and fraYear for W-3C, and hides each otherwise.
    ''' </summary>
    Private Sub ResetListboxes()
        _bList1 = False
        _bList2 = False
        CollectingRecipients()
        If Me.optW2C.Checked Then
            fraYearW2C.Visible = True
        ElseIf Me.optW2C.Checked = False Then
            fraYearW2C.Visible = False
        End If
        If Me.optW3C.Checked Then
            fraYear.Visible = True
        Else
            fraYear.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Empties the payer combo and copies view-model data to the view through CopyVmToView. The
    ''' company list prompt is set from a new PrintTaxForms instance, not from _vm.
    ''' </summary>
    Private Sub CompanyList()
        Dim vm As New PrintTaxForms
        Me.cboPayer.Items.Clear()
        CopyVmToView()
        Me.txtCompList.Text = vm.SelectPayer
    End Sub
    ''' <summary>
    ''' Fills cboTaxForm by release type, read from _currMdiHostVm.TaxSoftware. ACA lists only the
    ''' 1094 and 1095 forms, LaserLink lists every form, and any other text falls back to the
    ''' shorter TFP list.
    ''' </summary>
    Private Sub GetTaxFormList()
        Dim strReleaseType As String
        ' Any exception ends the filling and is swallowed, leaving the combo with the items added
        ' up to that point. If the exception comes before the Clear, the previous items stay.
        Try
            ' The ACA test comes first, so TaxSoftware text containing both ACA and LaserLink
            ' yields ACA. Contains is case-sensitive.
            If _currMdiHostVm.TaxSoftware.Contains("ACA") Then
                strReleaseType = "ACA"
            ElseIf _currMdiHostVm.TaxSoftware.Contains("LaserLink") Then
                strReleaseType = "LaserLink"
            Else
                strReleaseType = "TFP"
            End If

            ' Cleared first, so a second Load does not list each form twice.
            cboTaxForm.Items.Clear()
            If strReleaseType = "LaserLink" Then
                cboTaxForm.Items.Add("W-2")
                cboTaxForm.Items.Add("W-3")
                cboTaxForm.Items.Add("W-2C")
                cboTaxForm.Items.Add("W-3C")
                cboTaxForm.Items.Add("1098")
                cboTaxForm.Items.Add("1098-E")
                cboTaxForm.Items.Add("1098-T")
                cboTaxForm.Items.Add("1099-A")
                cboTaxForm.Items.Add("1099-B")
                cboTaxForm.Items.Add("1099-C")
                cboTaxForm.Items.Add("1099-CAP")
                cboTaxForm.Items.Add("1099-DIV")
                cboTaxForm.Items.Add("1099-G")
                cboTaxForm.Items.Add("1099-INT")
                cboTaxForm.Items.Add("1099-LTC")
                cboTaxForm.Items.Add("1099-MISC")
                cboTaxForm.Items.Add("1099-OID")
                cboTaxForm.Items.Add("1099-PATR")
                cboTaxForm.Items.Add("1099-Q")
                cboTaxForm.Items.Add("1099-R")
                cboTaxForm.Items.Add("1099-S")
                cboTaxForm.Items.Add("1099-SA")
                cboTaxForm.Items.Add("3921")
                cboTaxForm.Items.Add("3922")
                cboTaxForm.Items.Add("5498")
                cboTaxForm.Items.Add("5498-ESA")
                cboTaxForm.Items.Add("5498-SA")
                cboTaxForm.Items.Add("W-2G")
                cboTaxForm.Items.Add("1095-B")
                cboTaxForm.Items.Add("1094-B")
                cboTaxForm.Items.Add("1095-C")
                cboTaxForm.Items.Add("1094-C")
            ElseIf strReleaseType = "TFP" Then
                cboTaxForm.Items.Add("W-2")
                cboTaxForm.Items.Add("W-3")
                cboTaxForm.Items.Add("1098")
                cboTaxForm.Items.Add("1098-T")
                cboTaxForm.Items.Add("1099-B")
                cboTaxForm.Items.Add("1099-C")

                cboTaxForm.Items.Add("1099-DIV")
                cboTaxForm.Items.Add("1099-INT")
                cboTaxForm.Items.Add("1099-MISC")
                cboTaxForm.Items.Add("1099-R")
                cboTaxForm.Items.Add("1099-S")
            ElseIf strReleaseType = "ACA" Then
                cboTaxForm.Items.Add("1095-B")
                cboTaxForm.Items.Add("1094-B")
                cboTaxForm.Items.Add("1095-C")
                cboTaxForm.Items.Add("1094-C")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Enables or disables every layout option, copy checkbox, copy option and both print media
    ''' together. Whatever bEnable is, optA through opt2 are unchecked, while the chk boxes keep
    ''' their check state. bEnable is ByRef but never assigned, so literal arguments work.
    ''' </summary>
    Private Sub EnabledCopies(ByRef bEnable As Boolean)
        opt2Up.Enabled = bEnable
        Me.opt3Up.Enabled = bEnable
        opt4Horiz.Enabled = bEnable
        opt4Vert.Enabled = bEnable
        Me.chkA.Enabled = bEnable
        Me.chkB.Enabled = bEnable
        Me.chkC.Enabled = bEnable
        Me.chkD.Enabled = bEnable
        Me.chk1.Enabled = bEnable
        Me.chk2.Enabled = bEnable
        Me.optA.Enabled = bEnable
        Me.optB.Enabled = bEnable
        Me.optC.Enabled = bEnable
        Me.optD.Enabled = bEnable
        Me.opt1.Enabled = bEnable
        Me.opt2.Enabled = bEnable
        Me.optA.Checked = False
        Me.optB.Checked = False
        Me.optC.Checked = False
        Me.optD.Checked = False
        Me.opt1.Checked = False
        Me.opt2.Checked = False
        ' The print media are set last, which lets optW2C disable laser right after calling this.
        Me.optPreprinted.Enabled = bEnable
        Me.optLaser.Enabled = bEnable
    End Sub
End Class
