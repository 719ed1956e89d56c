' Handles a change of payer in cboCompany on the DataList form. It refreshes the host's filer
' list, lets an unsaved-changes prompt cancel the change, loads the chosen filer and its recipient
' grids, and resets whichever IRS form control matches SelectedIrsForm. The summary forms (W-3,
' W-3c, 1094-C, 1094-B, 1096) then go through a Set helper, which either loads that form's view
' model for the payer and enables printing or sends the combo back to "Select Payer" with a
' reminder. The 1094 helpers also run a delete stored procedure for the payer when there is
' nothing to file. State is shared through SelectedFiler, SelectedIrsForm, txtCompList and the
' ready-for-filing grid. The grids must be filled before the Set helpers run, because most of them
' test that grid's row count.
Partial Class DataList
    Inherits System.Windows.Forms.Form

#Region " Fields "

#End Region

    ''' <summary>
    ''' Wired to SelectedValueChanged despite its name. The host view model's filer list is
    ''' refreshed before anything else, so it runs even when the change is later cancelled.
    ''' </summary>
    Public Sub cboCompany_SelectedIndexChanged(eventSender As Object, eventArgs As EventArgs) Handles cboCompany.SelectedValueChanged
        TryCast(Me.ParentForm, MdiHost).CurrMdiHostVm.GetFilers()

        ' When UnsavedPopup returns 6 the change is abandoned. SelectedFiler and the grids are
        ' left exactly as they were, and the combo is pointed back at SelectedFiler.
        If UnsavedPopup() = 6 Then

            Dim pickedFiler As ViewModel.FilerVm = TryCast(cboCompany.SelectedItem, ViewModel.FilerVm)
            ' The combo is reverted only when the picked item differs from CurrentFilerId. The
            ' handler is detached around the revert so that setting SelectedIndex does not
            ' re-enter this method and prompt again.
            If pickedFiler Is Nothing OrElse pickedFiler.Id <> CurrentFilerId Then
                RemoveHandler cboCompany.SelectedValueChanged, AddressOf cboCompany_SelectedIndexChanged
                cboCompany.SelectedIndex = cboCompany.Items.IndexOf(SelectedFiler)
                AddHandler cboCompany.SelectedValueChanged, AddressOf cboCompany_SelectedIndexChanged
            End If
            Exit Sub
        End If
        ' Every step below reads SelectedFiler, so it is reassigned only after the prompt has let
        ' the change through. A Nothing item (nothing picked) skips the data load.
        SelectedFiler = TryCast(cboCompany.SelectedItem, ViewModel.FilerVm)
        If SelectedFiler IsNot Nothing Then SelectedFiler.GetData(SelectedFiler.Id)

        ' Recipient search needs a payer and is never offered for W-3, W-3c or 1094-B. For
        ' example, a payer with SelectedIrsForm = IrsW3 leaves the panel disabled.
        pnlRecipientSearch.Enabled = SelectedFiler IsNot Nothing AndAlso
                                     SelectedIrsForm <> Enums.IrsFormType.IrsW3 AndAlso
                                     SelectedIrsForm <> Enums.IrsFormType.IrsW3c AndAlso
                                     SelectedIrsForm <> Enums.IrsFormType.Form1094_B_VB

        ' The first test is simply SelectedFiler Is Nothing. Or evaluates every operand, so
        ' txtCompList and SelectedIrsForm are read even then. The grids are cleared for a missing
        ' payer, the placeholder text, 1096 or 1094-B; otherwise CollectingRecipients fills them,
        ' which the Set helpers below depend on.
        If Not SelectedFiler IsNot Nothing Or txtCompList.Text = "Select Payer" Or SelectedIrsForm = Enums.IrsFormType.Irs1096 Or SelectedIrsForm = Enums.IrsFormType.Form1094_B_VB Then
            Me.txtSearch.Text = String.Empty
            dgvRecipFormsNotReadyForFiling.DataSource = Nothing
            dgvRecipFormsReadyForFiling.DataSource = Nothing
        Else
            CollectingRecipients()
        End If

        ' Delete, print and save start disabled after every payer change; only the branches below
        ' turn print or save back on.
        Me.cmdDelete.Enabled = False ' Disable the delete button when a company change occurs.
        Me.cmdCompPrint.Enabled = False
        Me.btnSave.Enabled = False

        ' Each case clears the matching form control of any recipient. Summary forms also run
        ' their Set helper, and a few forms add a payer check.
        Select Case SelectedIrsForm
            Case Enums.IrsFormType.Irs1099Misc
                ucIrsForm1099misc.ResetWithoutRecipient()
            Case Enums.IrsFormType.IrsW2
                ucIrsFormw2.ResetWithoutRecipient()
                ' A separate FilerVm is built and loaded for the payer so CheckFedId can inspect
                ' its federal ID. When CheckFedId returns True, only a reminder is shown and the
                ' W-2 stays selectable.
                If SelectedFiler IsNot Nothing Then
                    Dim filerDetails As New ViewModel.FilerVm(CurrentMdiHostVm, SelectedFiler.Id)
                    filerDetails.GetData(SelectedFiler.Id)
                    If CheckFedId(filerDetails) Then
                        MsgBox("This Payer is setup with an SSN and Form W-2 cannot be filed with an SSN; a payer EIN is required to file Form W-2.", vbInformation, "Reminder")
                    End If
                End If
            Case Enums.IrsFormType.Irs1098
                IrsForm1098UC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs3921
                IrsForm3921UC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs3922
                IrsForm3922UC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs1098T
                IrsForm1098TUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs1099Int
                IrsForm1099intUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.IrsW2g
                IrsFormW2gUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.IrsFw2C
                IrsFormW2CUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs1099Oid
                IrsForm1099oidUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs1099Sa
                IrsForm1099SaUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs5498ESA
                IrsForm5498ESAUC1.ResetWithoutRecipient()
                ' Same payer ID check as the W-2 case, using a fresh FilerVm loaded for the
                ' selected payer.
                If SelectedFiler IsNot Nothing Then
                    Dim filerDetails As New ViewModel.FilerVm(CurrentMdiHostVm, SelectedFiler.Id)
                    filerDetails.GetData(SelectedFiler.Id)
                    If CheckFedId(filerDetails) Then
                        MsgBox("This Payer is setup with an SSN and Form 5498-ESA cannot be filed with an SSN; a payer EIN is required to file Form W-2.", vbInformation, "Reminder")
                    End If
                End If
            Case Enums.IrsFormType.Irs1099C
                IrsForm1099CUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs1098E
                IrsForm1098EUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs5498
                IrsForm5498UC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs5498SA
                IrsForm5498SaUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs1099Ltc
                IrsForm1099LtcUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs1099Cap
                IrsForm1099CAPUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs1099A
                IrsForm1099AUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs1099Q
                IrsForm1099QUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs1099PATR
                IrsForm1099PATRUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs1099B
                IrsForm1099BUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Form1095_B_UC
                IrsForm1095BUC1.ResetWithoutRecipient()
                ' Same payer ID check as the W-2 case, shown for 1095-B.
                If SelectedFiler IsNot Nothing Then
                    Dim filerDetails As New ViewModel.FilerVm(CurrentMdiHostVm, SelectedFiler.Id)
                    filerDetails.GetData(SelectedFiler.Id)
                    If CheckFedId(filerDetails) Then
                        MsgBox("This Payer is setup with an SSN and Form W1095-B cannot be filed with an SSN; a payer EIN is required to file Form 1095-B.", vbInformation, "Reminder")
                    End If
                End If
            Case Enums.IrsFormType.Irs1099Div
                IrsForm1099divUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs1099S
                IrsForm1099SUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs1099R
                IrsForm1099RUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.Irs1099G
                IrsForm1099GUC1.ResetWithoutRecipient()
            Case Enums.IrsFormType.IrsW3
                ucIrsFormw3.ResetWithoutRecipient()
                ' These two lines run after SetW3, so the filing-method label and combo end up
                ' visible even when SetW3 hid them in its else branch.
                SetW3()
                lbFilingMethod.Visible = True
                cbGetEfile.Visible = True
            Case Enums.IrsFormType.IrsW3c
                Me.IrsFormW3cUC1.ResetWithoutRecipient()
                SetW3C()
                ' Set after SetW3C, so Save ends enabled for W-3c even though SetW3C disabled it.
                btnSave.Enabled = True
            Case Enums.IrsFormType.Form1094_C_UC
                IrsForm1094CUC1.ResetWithoutRecipient()
                Set1094C()
                ' Overrides the btnSave.Enabled = False inside Set1094C, leaving Save enabled for
                ' 1094-C.
                btnSave.Enabled = True
            Case Enums.IrsFormType.Form1094_B_VB
                IrsForm1094Bvb1.ResetWithoutRecipient()
                Set1094B()
                ' Set1094B does not touch Save; it is enabled here for 1094-B whatever the helper
                ' decided.
                btnSave.Enabled = True
            Case Enums.IrsFormType.Irs1096
                IrsForm1096UC1.ResetWithoutRecipient()
                Set1096()
                ' Runs after Set1096, so the filing-method combo always returns to its first entry
                ' for 1096.
                cbGetEfile.SelectedIndex = 0
                lbFilingMethod.Visible = True
                cbGetEfile.Visible = True
            Case Enums.IrsFormType.Form1095_C_UC
                IrsForm1095CUC1.ResetWithoutRecipient()
                If SelectedFiler IsNot Nothing Then
                    Dim filerDetails As New ViewModel.FilerVm(CurrentMdiHostVm, SelectedFiler.Id)
                    filerDetails.GetData(SelectedFiler.Id)
                    If CheckFedId(filerDetails) Then
                        MsgBox("This Payer is setup with an SSN and Form 1095-C cannot be filed with an SSN; a payer EIN is required to file Form 1095-C.", vbInformation, "Reminder")
                    End If
                End If
        End Select
        ' Reached by every path except the cancelled change, which exits earlier.
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub SetW3()
        ' Needs a real payer, a non-placeholder txtCompList and at least one row in the
        ' ready-for-filing grid. With zero ready rows the else branch runs.
        If SelectedFiler IsNot Nothing AndAlso txtCompList.Text <> "Select Payer" AndAlso dgvRecipFormsReadyForFiling.RowCount > 0 Then
            Me.cbGetEfile.SelectedIndex = 3
            ucIrsFormw3.SetViewModel(SelectedFiler.Id, 2)
            Me.cmdCompPrint.Enabled = True
            btnSave.Enabled = False
            cbGetEfile.Visible = True
            lbFilingMethod.Visible = True
        Else
            ' The filing-method controls are hidden here, though the caller makes them visible
            ' again afterwards.
            Me.cmdCompPrint.Enabled = False ' Don't let them print because there are no corresponding forms
            btnSave.Enabled = False
            cbGetEfile.Visible = False
            lbFilingMethod.Visible = False
            ' Only a payer past the first combo entry triggers the reminder and reset. The handler
            ' is still attached, so setting SelectedIndex to 0 can run
            ' cboCompany_SelectedIndexChanged again for that first entry.
            If cboCompany.SelectedIndex > 0 Then
                MsgBox("No W3 information for this company.", vbInformation, "Reminder")
                cboCompany.SelectedIndex = 0
                dgvRecipFormsNotReadyForFiling.Focus()
                cboCompany.Text = "Select Payer"
                cbGetEfile.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub SetW3C()
        ' Same three conditions as SetW3, but the filing-method controls are left alone.
        If SelectedFiler IsNot Nothing AndAlso txtCompList.Text <> "Select Payer" AndAlso dgvRecipFormsReadyForFiling.RowCount > 0 Then
            Me.IrsFormW3cUC1.SetViewModel(SelectedFiler.Id, 2)
            Me.cmdCompPrint.Enabled = True
            btnSave.Enabled = False
        Else
            Me.cmdCompPrint.Enabled = False ' Don't let them print because there are no corresponding forms
            btnSave.Enabled = False
            ' Resets the combo to its first entry with the handler attached, just as SetW3 does.
            If cboCompany.SelectedIndex > 0 Then
                MsgBox("No W3C information for this company.", vbInformation, "Reminder")
                cboCompany.SelectedIndex = 0
                dgvRecipFormsNotReadyForFiling.Focus()
                cboCompany.Text = "Select Payer"
            End If
        End If

    End Sub

    Private Sub Set1094C()

        ' The 1094-C control is handed its form type, the payer ID and the filing method whenever
        ' a payer exists, before it is known whether any forms are ready.
        If SelectedFiler IsNot Nothing Then IrsForm1094CUC1.SetTaxForm(IrsForm1094CUC1.GetFormType, Me.SelectedFiler.Id, GetFillingMethod())

        ' A view model is loaded only when the ready grid has rows; with zero rows the else branch
        ' runs.
        If SelectedFiler IsNot Nothing AndAlso txtCompList.Text <> "Select Payer" AndAlso dgvRecipFormsReadyForFiling.RowCount > 0 Then
            Me.IrsForm1094CUC1.SetViewModel(SelectedFiler.Id)
            Me.cmdCompPrint.Enabled = True
            btnSave.Enabled = False
        Else
            Me.cmdCompPrint.Enabled = False ' Don't let them print because there are no corresponding forms
            btnSave.Enabled = False
            If cboCompany.SelectedIndex > 0 Then
                Try
                    ' The array has four slots but only index 1 is filled, and it carries the
                    ' payer ID as @FilerId. It is passed as is to delete1094c on the
                    ' TaxSoftwareConnection connection string.
                    Dim spparam(3) As SqlClient.SqlParameter
                    spparam(1) = New SqlClient.SqlParameter("@FilerId", Me.SelectedFiler.Id)
                    Call LanraNix.Utilities.DBUtils.ExecuteNonQuery(System.Configuration.ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString(), CommandType.StoredProcedure, "delete1094c", spparam)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                MsgBox("No 1094C information for this company.", vbInformation, "Reminder")
                cboCompany.SelectedIndex = 0
                dgvRecipFormsNotReadyForFiling.Focus()
                cboCompany.Text = "Select Payer"
            End If
        End If

    End Sub
    Private Sub Set1094B()

        ' Same pre-step as Set1094C, applied to the 1094-B control.
        If SelectedFiler IsNot Nothing Then IrsForm1094Bvb1.SetTaxForm(IrsForm1094Bvb1.GetFormType, Me.SelectedFiler.Id, GetFillingMethod())

        ' RowCount <> Nothing compares the Integer with 0. For example, RowCount = 0 goes to the
        ' else branch and RowCount = 3 loads the view model.
        If Me.SelectedFiler IsNot Nothing AndAlso txtCompList.Text <> "Select Payer" AndAlso dgvRecipFormsReadyForFiling.RowCount <> Nothing Then
            Me.IrsForm1094Bvb1.SetViewModel(SelectedFiler.Id)
            Me.cmdCompPrint.Enabled = True
        Else
            Me.cmdCompPrint.Enabled = False ' Don't let them print because there are no corresponding forms
            If cboCompany.SelectedIndex > 0 Then
                Try
                    ' Calls the stored procedure delete1094b, filling only index 1 with @FilerId
                    ' as in Set1094C. Errors are shown and then ignored.
                    Dim spparam(3) As SqlClient.SqlParameter
                    spparam(1) = New SqlClient.SqlParameter("@FilerId", Me.SelectedFiler.Id)
                    Call LanraNix.Utilities.DBUtils.ExecuteNonQuery(System.Configuration.ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString(), CommandType.StoredProcedure, "delete1094b", spparam)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                MsgBox("No 1094-B information for this company.", vbInformation, "Reminder")
                cboCompany.SelectedIndex = 0
                dgvRecipFormsNotReadyForFiling.Focus()
                cboCompany.Text = "Select Payer"
            End If
        End If

    End Sub
    Private Sub Set1096()
        ' The control's form type is cleared before anything is loaded, on both branches.
        IrsForm1096UC1.GetFormType = String.Empty

        ' Unlike the other helpers, this test ignores the grids and requires a non-zero payer ID.
        ' That matters because the caller cleared the grids for 1096.
        If SelectedFiler IsNot Nothing AndAlso txtCompList.Text <> "Select Payer" AndAlso SelectedFiler.Id <> 0 Then
            Me.IrsForm1096UC1.SetViewModel(SelectedFiler.Id)
            Me.cmdCompPrint.Enabled = True
        Else
            Me.cmdCompPrint.Enabled = False ' Don't let them print because there are no corresponding forms
            ' Resets to the first combo entry with a reminder, with the handler still attached, as
            ' in the other helpers.
            If cboCompany.SelectedIndex > 0 Then
                MsgBox("No 1096 information for this company.", vbInformation, "Reminder")
                cboCompany.SelectedIndex = 0
                dgvRecipFormsNotReadyForFiling.Focus()
                cboCompany.Text = "Select Payer"
            End If
        End If
    End Sub


End Class
