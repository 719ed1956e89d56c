' Lets the DataList form open the print window for the selected IRS form and reload the summary
' forms when the filing method changes. The print button first checks for a downloaded update. If
' there is none, it closes this form and any other MDI forms, requires a printer, may show the
' tutorial, and opens a TaxPrint child named for SelectedIrsForm. Changing the filing-method combo
' turns its text into a code through GetFillingMethod (0 E-File, 1 Paper, 2 anything else). It
' then reloads the W-3, W-3C, 1094-C, 1094-B or 1096 control for SelectedFiler, fills the
' ready-for-filing grid through _vm, and enables or locks fields, Save and Print to suit that
' code.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel

Partial Class DataList
    Inherits System.Windows.Forms.Form

#Region "Fields"

#End Region

    ''' <summary>
    ''' Printing only happens in the Else branch. When an update has been downloaded, the user is
    ''' asked to install it; on OK the updater runs, and on Cancel the handler reaches its end
    ''' without opening the print window.
    ''' </summary>
    Private Sub cmdCompPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCompPrint.Click
        If MdiHost.CheckUpdater() = MdiHost.UpdaterStatus.Downloaded Then
            If MsgBox("New version available. Do you want to install?", MsgBoxStyle.OkCancel, "New version found") = MsgBoxResult.Ok Then
                MdiHost.RunUpdater(MdiHost.GetUpdater())
                Exit Sub
            End If
        Else

            ' Close runs before anything else. IsDisposed is True only if the close actually
            ' finished, because a non-modal form is disposed when Close succeeds. If a FormClosing
            ' handler cancels the close, none of the print steps run.
            Me.Close()
            If Me.IsDisposed Then
                ' Other MDI child forms are closed here, before the printer check. They stay
                ' closed even if the printer check below exits early.
                MdiHost.CloseForms()

                ' Check that a printer has been selected with which to print
                If LanraNix.TaxSoftware.ViewModel.PrintTaxForms.GetPrinterName().ToString() = "" Then
                    ' GetPrinterName must give a non-empty string. An empty name stops the handler
                    ' before any print window is built, so the user must set one up first.
                    MsgBox("Please select a printer to use under Utilities | Printer Setup.", vbExclamation, "Printer Setup")
                    Exit Sub
                End If

                Dim vm = New TutorialOnScreenVM()
                ' When CheckTutorial returns True, a tutorial window opens alongside the print
                ' window. Both of its tab controls are set to index 4, the page for this step.
                Dim skiptut = vm.CheckTutorial()

                If skiptut Then
                    Dim r = New TutorialOnScreen
                    r.Show()
                    r.tabTutorial.SelectedIndex = 4
                    r.TabACAguide.SelectedIndex = 4

                End If

                ' This default TaxPrint, with no filer and no form name, is what gets shown for
                ' any IrsFormType not listed below. For the listed types, a second TaxPrint is
                ' built and replaces it, so the constructor runs twice.
                Dim printFrm = New TaxPrint(CurrentMdiHostVm, Nothing, Nothing)

                ' Each case maps the enum value to the form-name string TaxPrint receives. For
                ' example, IrsFormType.Form1094 becomes "1094-C" and W2c becomes "W-2C". Only
                ' Form1096 takes its name from its user control instead of a fixed string.
                Select Case SelectedIrsForm
                    Case IrsFormType.Form1099Misc
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1099-MISC")
                    Case IrsFormType.W2
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "W-2")
                    Case IrsFormType.Form1098
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1098")
                    Case IrsFormType.Form3921
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "3921")
                    Case IrsFormType.Form3922
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "3922")
                    Case IrsFormType.Form1098T
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1098-T")
                    Case IrsFormType.Form1099Int
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1099-INT")
                    Case IrsFormType.W2g
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "W-2G")
                    Case IrsFormType.W2c
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "W-2C")
                    Case IrsFormType.Form1099Oid
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1099-OID")
                    Case IrsFormType.Form1099Ltc
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1099-LTC")
                    Case IrsFormType.Form1099Sa
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1099-SA")
                    Case IrsFormType.Form5498Esa
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "5498-ESA")
                    Case IrsFormType.Form5498Sa
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "5498-SA")
                    Case IrsFormType.Form5498
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "5498")
                    Case IrsFormType.Form1098E
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1098-E")
                    Case IrsFormType.Form1099C
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1099-C")
                    Case IrsFormType.Form1099Cap
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1099-CAP")
                    Case IrsFormType.Form1099A
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1099-A")
                    Case IrsFormType.Form1099Q
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1099-Q")
                    Case IrsFormType.Form1099Patr
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1099-PATR")
                    Case IrsFormType.Form1099B
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1099-B")
                    Case IrsFormType.Form1095B
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1095-B")
                    Case IrsFormType.Form1099Div
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1099-DIV")
                    Case IrsFormType.Form1099S
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1099-S")
                    Case IrsFormType.Form1099R
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1099-R")
                    Case IrsFormType.Form1099G
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1099-G")
                    Case IrsFormType.W3
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "W-3")
                        ' The W-3, 1094-C and 1096 cases also reveal the filing-method label and
                        ' combo on this form, because those summary forms depend on the chosen
                        ' method.
                        lbFilingMethod.Visible = True
                        cbGetEfile.Visible = True
                    Case IrsFormType.W3c
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "W-3C")
                    Case IrsFormType.Form1094B
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1094-B")
                    Case IrsFormType.Form1094
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1094-C")
                        lbFilingMethod.Visible = True
                        cbGetEfile.Visible = True

                    Case IrsFormType.Form1096
                        ' GetFormName on the 1096 control supplies the form name, so the print
                        ' window gets whatever that control currently reports.
                        Dim formName As String = IrsForm1096UC1.GetFormName
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, formName)
                        lbFilingMethod.Visible = True
                        cbGetEfile.Visible = True
                    Case IrsFormType.Form1095C
                        printFrm = New TaxPrint(CurrentMdiHostVm, SelectedFiler, "1095-C")

                End Select

                ' The print window opens as an MDI child of MdiHost, not of this form, which has
                ' already been closed.
                printFrm.MdiParent = MdiHost
                printFrm.Show()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicking the company combo hides the company list box and clears its text. The list
    ''' therefore never shows stale text while a company is picked.
    ''' </summary>
    Private Sub cboCompany_Click(sender As Object, e As EventArgs) Handles cboCompany.Click
        txtCompList.Visible = False
        txtCompList.Text = String.Empty
    End Sub

    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles CmdCancel.Click
        ' Reloads the view model of the form shown (the one visible user control) for the selected
        ' filer, which throws if no filer is selected, then swaps Cancel back to Delete.
        Dim openForm As Object = tabIrsForm1099misc.Controls.OfType(Of UserControl)().First(Function(uc) uc.Visible)
        openForm.SetNewViewModelByBtn(SelectedFiler.Id)
        cmdDelete.Enabled = True
        cmdDelete.Visible = True
        CmdCancel.Enabled = False
        CmdCancel.Visible = False
    End Sub

    ''' <summary>
    ''' The case for SelectedIrsForm picks which summary control to reload. Each reload uses the
    ''' code from GetFillingMethod, so the combo text must already hold the new value when this
    ''' event fires.
    ''' </summary>
    Private Sub cbGetEfile_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbGetEfile.SelectedValueChanged
        Select Case SelectedIrsForm
            Case IrsFormType.W3
                ' Nothing reloads when SelectedIndex is 0 or -1; only entries after the first one
                ' count as a chosen company. The control is reset before the grid is refilled, so
                ' old recipient data never stays behind.
                If cboCompany.SelectedIndex > 0 Then
                    ucIrsFormw3.ResetWithoutRecipient()
                    ' The view model fills the ready-for-filing grid for this filer and method.
                    ' The grid's RowCount afterwards decides whether the W-3 gets loaded and
                    ' printing is allowed.
                    _vm.PopulateFilledRecipients(SelectedFiler.Id, dgvRecipFormsReadyForFiling, GetFillingMethod)
                    dgvRecipFormsReadyForFiling.Refresh()
                    If dgvRecipFormsReadyForFiling.RowCount > 0 Then
                        ucIrsFormw3.SetViewModel(SelectedFiler.Id, GetFillingMethod)
                        cmdCompPrint.Enabled = True
                        btnSave.Enabled = True

                        ' Paper (1) unlocks the contact, EIN, establishment and control fields and
                        ' every employer-kind checkbox so they can be edited and saved. Any other
                        ' code locks them and disables Save.
                        If GetFillingMethod = 1 Then
                            ucIrsFormw3.txtContactPerson.ReadOnly = False
                            ucIrsFormw3.txtPhoneNum.ReadOnly = False
                            ucIrsFormw3.txtOfficeOnly.ReadOnly = False
                            ucIrsFormw3.txtFaxNum.ReadOnly = False
                            ucIrsFormw3.txtEmail.ReadOnly = False
                            ucIrsFormw3.txtOtherEIN.ReadOnly = False
                            ucIrsFormw3.txtEstablishmentNumber.ReadOnly = False
                            ucIrsFormw3.txtControlNumber.ReadOnly = False
                            ucIrsFormw3.cbIsNoneApply.Enabled = True
                            ucIrsFormw3.cbIs501c.Enabled = True
                            ucIrsFormw3.cbIsStateLocalNon501c.Enabled = True
                            ucIrsFormw3.cbIsStateLocal501c.Enabled = True
                            ucIrsFormw3.cbIsFederal.Enabled = True
                            ucIrsFormw3.cbIs941.Enabled = True
                            ucIrsFormw3.cbIsMilitary.Enabled = True
                            ucIrsFormw3.cbIs943.Enabled = True
                            ucIrsFormw3.cbIs944.Enabled = True
                            ucIrsFormw3.cbIsCT1.Enabled = True
                            ucIrsFormw3.cbIsHshld.Enabled = True
                            ucIrsFormw3.cbIsMedicare.Enabled = True
                            ucIrsFormw3.cbIsThirdPartySickPay.Enabled = True
                            btnSave.Enabled = True
                        Else
                            ucIrsFormw3.txtContactPerson.ReadOnly = True
                            ucIrsFormw3.txtPhoneNum.ReadOnly = True
                            ucIrsFormw3.txtOfficeOnly.ReadOnly = True
                            ucIrsFormw3.txtFaxNum.ReadOnly = True
                            ucIrsFormw3.txtEmail.ReadOnly = True
                            ucIrsFormw3.txtOtherEIN.ReadOnly = True
                            ucIrsFormw3.txtEstablishmentNumber.ReadOnly = True
                            ucIrsFormw3.txtControlNumber.ReadOnly = True
                            ' E-File (0) clears the third-party sick pay checkbox and the state
                            ' wages and sick pay text. Code 2 leaves their values as they are but
                            ' makes the two text boxes read-only.
                            If GetFillingMethod() = 0 Then
                                ucIrsFormw3.cbIsThirdPartySickPay.Checked = False
                                ucIrsFormw3.txtStateWages.Text = String.Empty
                                ucIrsFormw3.txtThirdPartySickPay.Text = String.Empty
                            Else
                                ucIrsFormw3.txtStateWages.ReadOnly = True
                                ucIrsFormw3.txtThirdPartySickPay.ReadOnly = True
                            End If

                            btnSave.Enabled = False
                        End If
                    Else
                        If GetFillingMethod() = 1 Then
                            btnSave.Enabled = True
                        Else
                            btnSave.Enabled = False
                        End If
                        ' With no ready rows, printing is turned off and both recipient grids are
                        ' unbound, so the user sees empty grids next to the message.
                        cmdCompPrint.Enabled = False
                        btnSave.Enabled = False
                        MsgBox("No W3 information for this Filing Method.", vbOKOnly + vbInformation, "Reminder")
                        dgvRecipFormsNotReadyForFiling.DataSource = Nothing
                        dgvRecipFormsReadyForFiling.DataSource = Nothing
                    End If
                End If
            Case IrsFormType.W3c
                If cboCompany.SelectedIndex > 0 Then
                    IrsFormW3cUC1.ResetWithoutRecipient()
                    ' W-3C uses the W-2C recipient query rather than PopulateFilledRecipients.
                    ' Otherwise it follows the same flow as W-3, without the per-field locking.
                    _vm.PopulateW2CFilledRecipients(SelectedFiler.Id, dgvRecipFormsReadyForFiling, GetFillingMethod)
                    dgvRecipFormsReadyForFiling.Refresh()
                    If dgvRecipFormsReadyForFiling.RowCount > 0 Then
                        IrsFormW3cUC1.SetViewModel(SelectedFiler.Id, GetFillingMethod)
                        cmdCompPrint.Enabled = True
                        btnSave.Enabled = True
                    Else
                        cmdCompPrint.Enabled = False
                        btnSave.Enabled = False
                        MsgBox("No W3C information for this Filing Method.", vbOKOnly + vbInformation, "Reminder")
                        dgvRecipFormsNotReadyForFiling.DataSource = Nothing
                        dgvRecipFormsReadyForFiling.DataSource = Nothing
                    End If
                End If

            Case IrsFormType.Form1094
                If cboCompany.SelectedIndex > 0 Then
                    IrsForm1094CUC1.ResetWithoutRecipient()
                    _vm.PopulateFilledRecipients(SelectedFiler.Id, dgvRecipFormsReadyForFiling, GetFillingMethod)
                    dgvRecipFormsReadyForFiling.Refresh()
                    If dgvRecipFormsReadyForFiling.RowCount > 0 Then
                        ' The 1094-C control is loaded by filer id alone. The filing method only
                        ' affects which recipients fill the grid.
                        IrsForm1094CUC1.SetViewModel(SelectedFiler.Id)
                        cmdCompPrint.Enabled = True
                        btnSave.Enabled = True
                    Else
                        cmdCompPrint.Enabled = False
                        btnSave.Enabled = False
                        MsgBox("No 1094-C information for this Filing Method.", vbOKOnly + vbInformation, "Reminder")
                        dgvRecipFormsNotReadyForFiling.DataSource = Nothing
                        dgvRecipFormsReadyForFiling.DataSource = Nothing
                    End If
                End If
            Case IrsFormType.Form1094B
                ' SetTaxForm returns a string, and "1" means no 1094-B data exists for this
                ' method; in that case both grids are cleared. The label and combo are shown
                ' either way.
                If IrsForm1094Bvb1.SetTaxForm(IrsForm1094Bvb1.GetFormType, SelectedFiler.Id, GetFillingMethod()) = "1" Then
                    MsgBox("No 1094-B information for this Filing Method.")
                    dgvRecipFormsNotReadyForFiling.DataSource = Nothing
                    dgvRecipFormsReadyForFiling.DataSource = Nothing
                End If
                lbFilingMethod.Visible = True
                cbGetEfile.Visible = True
            Case IrsFormType.Form1096
                ' Editability is set before SetTaxForm loads the 1096. Paper (1) makes the contact
                ' and total fields editable and enables Save; E-File (0) and code 2 lock them and
                ' disable Save.
                If GetFillingMethod() = 1 Then
                    IrsForm1096UC1.txtPersonName.ReadOnly = False
                    IrsForm1096UC1.txtPhone.ReadOnly = False
                    IrsForm1096UC1.txtEmailAddress.ReadOnly = False
                    IrsForm1096UC1.txtFoxNum.ReadOnly = False
                    IrsForm1096UC1.txtTotalAmout.ReadOnly = False
                    IrsForm1096UC1.txtFederal.ReadOnly = False
                    btnSave.Enabled = True
                Else
                    IrsForm1096UC1.txtPersonName.ReadOnly = True
                    IrsForm1096UC1.txtPhone.ReadOnly = True
                    IrsForm1096UC1.txtEmailAddress.ReadOnly = True
                    IrsForm1096UC1.txtFoxNum.ReadOnly = True
                    IrsForm1096UC1.txtTotalAmout.ReadOnly = True
                    IrsForm1096UC1.txtFederal.ReadOnly = True
                    btnSave.Enabled = False
                End If
                ' As with 1094-B, a "1" result from SetTaxForm means no 1096 data for the chosen
                ' method, and both recipient grids are unbound.
                If IrsForm1096UC1.SetTaxForm(IrsForm1096UC1.GetFormType, SelectedFiler.Id, GetFillingMethod()) = "1" Then
                    MsgBox("No 1096 information for this Filing Method.")
                    dgvRecipFormsNotReadyForFiling.DataSource = Nothing
                    dgvRecipFormsReadyForFiling.DataSource = Nothing
                End If
                lbFilingMethod.Visible = True
                cbGetEfile.Visible = True
            ' Changing the filing method has no effect for 1095-B or 1095-C.
            Case IrsFormType.Form1095B

            Case IrsFormType.Form1095C

        End Select


    End Sub


    ''' <summary>
    ''' Matches the combo text exactly and is case-sensitive: "E-File" gives 0, "Paper" gives 1, and
    ''' any other text gives 2. For example, an empty combo or "paper" in lower case returns 2,
    ''' which the handler above treats as neither paper nor e-file.
    ''' </summary>
    Private Function GetFillingMethod() As Integer
        Dim fillingMethod As Integer = 2

        If cbGetEfile.Text = "E-File" Then
            fillingMethod = 0
        End If
        If cbGetEfile.Text = "Paper" Then
            fillingMethod = 1
        End If
        Return fillingMethod
    End Function

    ''' <summary>
    ''' Left empty; the reload on a method change is done in the SelectedValueChanged handler.
    ''' </summary>
    Private Sub cbGetEfile_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbGetEfile.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Left empty, so a new company selection alone does not reload anything. The reload waits for
    ''' a filing-method change.
    ''' </summary>
    Private Sub cboCompany_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cboCompany.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Clicking a cell in the not-ready grid does nothing.
    ''' </summary>
    Private Sub dgvRecipFormsNotReadyForFiling_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvRecipFormsNotReadyForFiling.CellContentClick

    End Sub
End Class
