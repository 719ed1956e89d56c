' Rebuilds the print dialog's two recipient lists, the payees still to print and those already
' printed, for the current filer and the tax form chosen in the combo box. The selected form text
' is compared with each form's enum description, and the matching view model fills both list
' boxes, using the sort, search, corrected, filing-method and continuation settings read from the
' form. The dialog then adjusts itself to the result. If both lists are empty, it shows a message
' and disables or hides the printing controls; otherwise it shows the lists and enables those
' controls. Call it again whenever the form, sort, search or option controls change so the lists
' match the current settings.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports System.Collections.Generic
Imports System.Linq
Imports Microsoft.VisualBasic.CompilerServices

Partial Friend Class TaxPrint
    Inherits System.Windows.Forms.Form

#Region "Collecting the payee and printed recpient list based on selected tax form "
    Public Sub CollectingRecipients()

        ' With no current filer there is nothing to look up, so the lists and controls keep their
        ' present state.
        If _currFilerVm Is Nothing Then Return
        ' The DataSource is released before Items.Clear because a WinForms ListBox refuses to
        ' clear Items while it is data-bound. The view models may bind or fill the lists in either
        ' way.
        lstPayees.DataSource = Nothing
        lstPrinted.DataSource = Nothing

        lstPayees.Items.Clear()
        lstPrinted.Items.Clear()

        ' These four values are collected once from the dialog's controls and passed unchanged to
        ' whichever view model handles the selected form.
        Dim reprint As Boolean

        Dim message As String

        Dim filingMethod As Integer

        Dim continuation As Boolean

        ' These two checks together make reprint mirror the Corrected checkbox. Checked gives
        ' True, and unchecked compares equal to 0 and gives False.
        If chkCorrected.Checked Then
            reprint = True
        End If

        If chkCorrected.Checked = 0 Then
            reprint = False
        End If

        ' The filing-method frame is visible only for forms that offer a choice of filing method.
        ' Every other form is treated as paper.
        If fra96Info.Visible = True Then
            filingMethod = GetFillingMethod()        '93, 94 , 95, 96.1 and 96.2 forms
        Else
            filingMethod = FilingMethodEnum.Paper    'all other forms
        End If
        ' The continuation flag follows the optTop radio button and is passed to every view model,
        ' not only to the 1095 forms.
        If optTop.Checked = True Then
            continuation = True
        Else
            continuation = False
        End If

        ' When the combo still shows the view model's SelectTaxForm text, no form has been chosen
        ' and no view model is called. Both lists then stay empty, which leads to the empty-list
        ' branch below.
        If Not cboTaxForm.Text = _vm.SelectTaxForm Then

            ' Each block compares the combo text with one form's enum description, so the combo
            ' entries must match those descriptions exactly. A form whose text matches no block
            ' leaves both lists empty.
            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1098) Then
                _vm1098.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                        cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1098E) Then
                _vm1098E.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                       cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1098T) Then
                _vm1098T.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                     cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1099A) Then
                _vm1099A.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                       cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1099B) Then
                _vm1099B.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                      cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1099C) Then
                _vm1099C.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                      cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1099CAP) Then
                _vm1099Cap.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                       cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1099DIV) Then
                _vm1099Div.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                       cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1099G) Then
                _vm1099G.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                        cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1099INT) Then
                _vm1099Int.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                        cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1099LTC) Then
                _vm1099Ltc.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                        cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1099MISC) Then
                _vm1099Misc.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                       cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1099OID) Then
                _vm1099OId.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                       cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1099PATR) Then
                _vm1099Patr.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                       cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1099Q) Then
                _vm1099Q.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                       cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1099R) Then
                _vm1099R.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                        cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1099S) Then
                _vm1099S.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                        cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1099SA) Then
                _vm1099Sa.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                     cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If
            ' The W-2G view model takes the same arguments as the 1098, 1099, 3921 and 5498 forms.
            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.W2G) Then
                _vmW2G.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                      cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._3921) Then
                _vm3921.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                         cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._3922) Then
                _vm3922.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                       cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If
            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._5498) Then
                _vm5498.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                      cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If
            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._5498ESA) Then
                _vm5498Esa.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                      cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If
            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._5498SA) Then
                _vm5498Sa.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                     cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If
            ' The W-2 call is the only one that takes no reprint flag. The corrected option has no
            ' effect on its lists.
            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.W2) Then
                _vmw2.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                      cboSort.Text, txtSearch.Text, filingMethod, continuation)
            End If

            ' For W-3 the state combo text takes the place of the reprint flag, so the lists
            ' depend on the chosen state.
            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.W3) Then
                _vmw3.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                      cboSort.Text, txtSearch.Text, cboState.Text, filingMethod, continuation)
            End If
            ' For W-2C the year chosen in cboYearW2C takes the place of the reprint flag.
            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.W2C) Then
                _vmw2C.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                        cboSort.Text, txtSearch.Text, cboYearW2C.Text, filingMethod, continuation)
            End If
            ' For W-3C the year comes from cboYear, not from the W-2C year combo used above.
            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType.W3C) Then

                _vmw3C.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                      cboSort.Text, txtSearch.Text, cboYear.Text, filingMethod, continuation)
            End If

            ' For 1095-B and 1095-C, CheckState 0 is Unchecked and selects the normal recipient
            ' list. Checked or Indeterminate both select the continuation list instead.
            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1095B) Then
                If chkContinuation.CheckState = 0 Then
                    _vm1095B.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                       cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
                Else
                    _vm1095B.PopulateRecipientsForContinuation(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                      cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
                End If

            End If
            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1095C) Then
                If chkContinuation.CheckState = 0 Then
                    _vm1095C.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                    cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
                Else
                    _vm1095C.PopulateRecipientsForContinuation(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                    cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
                End If
            End If
            ' The 1094 forms use the standard call, with no continuation variant.
            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1094B) Then
                _vm1094B.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                      cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

            If cboTaxForm.Text = EnumUtil.GetEnumDescription(IrsFormType._1094C) Then

                _vm1094C.PopulateRecipientsForPrinting(_currFilerVm.Id, lstPayees, lstPrinted, cboTaxForm.Text,
                      cboSort.Text, txtSearch.Text, reprint, filingMethod, continuation)
            End If

        Else
            ' When no form is selected, both lists are cleared again so nothing from an earlier
            ' form stays in them.
            lstPayees.Items.Clear()
            lstPrinted.Items.Clear()
        End If

        ' After repopulating, any selection is removed so no stale index points into the new
        ' items. The lists are then repainted.
        lstPayees.SelectedIndex = -1
        lstPrinted.SelectedIndex = -1
        lstPayees.Refresh()
        lstPrinted.Refresh()

        ' The message wording depends on the edition: the standard version refers to a company and
        ' other versions to a payer. The text is built here but is only shown in the empty case
        ' below.
        If _currMdiHostVm.SoftwareVersion = ApplicationPermissionEnum.StandardVersion Then
            message = "No " & cboTaxForm.Text & " information for this company!" + vbCrLf + vbCrLf
        Else
            message = "No " & cboTaxForm.Text & " tax information for this payer!" + vbCrLf + vbCrLf
        End If

        ' Both lists must be empty before the dialog treats the form as having no data. If only
        ' the printed list has items, the printing controls stay enabled.
        If lstPayees.Items.Count = 0 _
                   AndAlso lstPrinted.Items.Count = 0 Then

            ' The message text is assigned only when a real form was selected. With the
            ' placeholder still chosen, the label is shown but keeps whatever text it already had.
            If Not cboTaxForm.Text = _vm.SelectTaxForm Then
                message = message & "Please select a proper tax form."
                lblMessage.Text = message
            End If
            lblMessage.Visible = True
            ' This call with False is the counterpart of the call with True in the other branch.
            DiplayRecipientList(False)
            lbSort.Visible = False
            cboSort.Visible = False
            fraYearW2C.Visible = False
            cmdSelectAll.Enabled = False
            cmdUp.Enabled = False
            cmdDown.Enabled = False
            cmdPrint.Enabled = False
            cmdPreview.Enabled = False
            ' Besides the buttons, the sort controls, the W-2C year frame, the alignment frame and
            ' the payee frame are all hidden, so no print action can start without recipients.
            cmdTestPrint.Visible = False

            fraAlign.Visible = False
            fraPayees.Visible = False

        Else
            lblMessage.Visible = False


            ' Showing the lists again also brings back the sort controls, but not the W-2C year
            ' frame. Its visibility is left to the code that handles form selection.
            DiplayRecipientList(True)
            lbSort.Visible = True
            cboSort.Visible = True
            cmdSelectAll.Enabled = True

            ' The Up button stays disabled while the W-3C option is checked and is enabled
            ' otherwise. IIf returns an Object, which is converted back to Boolean here.
            cmdUp.Enabled = IIf(optW3C.Checked = True, False, True)

            cmdDown.Enabled = True
            cmdPrint.Enabled = True
            cmdPreview.Enabled = True
            cmdTestPrint.Visible = True

            ' The alignment and payee frames come back only when at least one recipient is listed,
            ' which mirrors the empty branch above.
            fraAlign.Visible = True
            fraPayees.Visible = True
        End If
    End Sub
#End Region
End Class
