' Drives the window where the user picks a form type and then either one payer with its recipients
' or several filers, and sends the selection to e-filing or resets entries already e-filed. Form
' and payer choices go through the view model's query methods into two list boxes, one for entries
' still to e-file and one for entries already e-filed, and labChange keeps their counts, captions
' and buttons in step. The list boxes' selection handlers are attached with AddHandler and
' detached around each rebinding, so loading data neither clears selections nor opens reports.
' Starting an e-file fills the view model's table lists, disables the host and its MDI children,
' and opens a progress window that is given the same view model.
Imports System.ComponentModel
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports System.IO
Public Class EfileForms
    ''' <summary>
    ''' Host view model, set once in the constructor; its SoftwareVersion decides between ACA and
    ''' tax-form behavior in the load, guide and help handlers.
    ''' </summary>
    Private ReadOnly _currMdiHostVm As MdiHostVM
    Dim filerList As New BindingList(Of FilerVm)
    ''' <summary>
    ''' Public view model shared with each EfileProgress window, which receives it together with
    ''' this form when e-filing starts.
    ''' </summary>
    Public _VM As New ViewModel.EfileFormsVM
    ''' <summary>
    ''' Companion window opened as an MDI child on load and closed when this form closes.
    ''' </summary>
    Dim newEfile As New EfileNote
    ''' <summary>
    ''' On-screen instructions window, laid out for the edition on load and closed together with
    ''' this form.
    ''' </summary>
    Dim FileOn As EFIleOnScreen
    Dim _host As Form
    ''' <summary>
    ''' strFiler, strFilers, strPayee and strPayees hold the wording used in captions and messages;
    ''' the load handler fills them from the payer or company defaults declared next to them.
    ''' </summary>
    Dim strFiler As String
    Dim strPayer As String = "Payer"
    Dim strCompany As String = "Company"
    Dim strFilers As String
    Dim strPayers As String = "Payers"
    Dim strCompanies As String = "Companies"
    Dim strPayee As String
    Dim strRecipient As String = "Recipient"
    Dim strEmployee As String = "Employee"
    Dim strPayees As String
    Dim strRecipients As String = "Recipients"
    Dim strEmployees As String = "Employees"
    ''' <summary>
    ''' Guide pages opened by cmdTestPrint_Click; the ACA one is used for the ACA preparer edition.
    ''' </summary>
    Dim strUrl As String = "https://support.example/entries/83659555-How-to-E-file-through-the-Software"
    Dim strUrlACA As String = "https://support.example/hc/en-us/articles/210239846-How-to-E-file-Using-ACA-Software"

    ''' <summary>
    ''' Opens both helper windows as MDI children of the host, fills the form-type list for the
    ''' edition, and fixes the caption wording.
    ''' </summary>
    Private Sub EfileForms_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        newEfile = New EfileNote
        newEfile.MdiParent = _host
        newEfile.Show()
        FileOn = New EFIleOnScreen
        ' ACA edition: tabACA moves to the left edge and TabControl1 is pushed to 350, the window
        ' is made taller and only the 1095 forms are listed; other editions swap the two positions
        ' and list the tax forms.
        If _currMdiHostVm.SoftwareVersion = ApplicationPermissionEnum.AcaPreparer Then
            FileOn.tabACA.Left = 2
            FileOn.TabControl1.Left = 350
            FileOn.Height = 620
            FileOn.Text = _BaseVM.SoftwareTitle & " E-file On-Screen Instructions"
            AcaFormList()
        Else
            FileOn.tabACA.Left = 350
            FileOn.TabControl1.Left = 2
            TaxFormList()
        End If
        ' Manual start position is needed for Location to take effect; the x value right-aligns
        ' the window with a 10 pixel gap, e.g. a 1920 wide working area and a 400 wide window give
        ' x = 1510, at the top edge.
        FileOn.StartPosition = FormStartPosition.Manual
        FileOn.Location = New Point(SystemInformation.WorkingArea.Width - FileOn.Width - 10, 0)
        FileOn.MdiParent = _host
        FileOn.Show()

        ' The lists start unbound and are filled only once a form type, and in single mode a
        ' payer, is chosen.
        cboPayer.DataSource = Nothing ' fill with data in vm.
        RecipientsToEfile.DataSource = Nothing 'filled with emplyees
        RecipientsEfiled.DataSource = Nothing

        ' The Multiple option's caption picks the nouns: "Multiple Companies" gives
        ' Company/Companies and Employee/Employees, any other caption gives Payer/Payers and
        ' Recipient/Recipients.
        If MultiplePayer.Text = "Multiple Companies" Then
            strFiler = strCompany
            strFilers = strCompanies
            strPayee = strEmployee
            strPayees = strEmployees
        Else
            strFiler = strPayer
            strFilers = strPayers
            strPayee = strRecipient
            strPayees = strRecipients
        End If
    End Sub

    ''' <summary>
    ''' Keeps the host view model and the host form, which later becomes the MDI parent of the
    ''' helper windows and the target of SetOtherFormsEnable.
    ''' </summary>
    Public Sub New(ByVal currentMdiHostVm As MdiHostVM, ByVal host As Form)
        InitializeComponent()
        _currMdiHostVm = currentMdiHostVm
        _host = host

        ' CdSoftware is set only when the application settings string is not empty: TaxProPrepare
        ' maps to "LL", TaxFormsPrepare to "TFP" and every other edition to "ACA"; otherwise the
        ' view model keeps its own value.
        If (currentMdiHostVm.GetApplicationSettings <> String.Empty) Then
            If currentMdiHostVm.SoftwareVersion = ApplicationPermissionEnum.TaxProPrepare Then
                _VM.CdSoftware = "LL"
            ElseIf currentMdiHostVm.SoftwareVersion = ApplicationPermissionEnum.TaxFormsPrepare Then
                _VM.CdSoftware = "TFP"
            Else
                _VM.CdSoftware = "ACA"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this button opens the e-file guide page for the current edition through
    ''' the shell's default handler.
    ''' </summary>
    Private Sub cmdTestPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTestPrint.Click
        If _currMdiHostVm.SoftwareVersion = ApplicationPermissionEnum.AcaPreparer Then
            Process.Start(strUrlACA)
        Else
            Process.Start(strUrl)
        End If

    End Sub
#Region "List Forms Type"

    ''' <summary>
    ''' Tax-form choices for non-ACA editions; the selected text is passed unchanged to the view
    ''' model queries, and since "1095-C" is not in this list, the 1094-C branch of btnEfile_Click
    ''' is reached only from AcaFormList.
    ''' </summary>
    Private Sub TaxFormList()
        cboForm.Items.Add("1099-MISC")
        cboForm.Items.Add("W-2")
        cboForm.Items.Add("1099-DIV")
        cboForm.Items.Add("1099-INT")
        cboForm.Items.Add("1099-B")
        cboForm.Items.Add("1099-C")
        cboForm.Items.Add("1099-R")
        cboForm.Items.Add("1099-S")
        cboForm.Items.Add("1098")
        cboForm.Items.Add("1098-T")
    End Sub
    ''' <summary>
    ''' ACA edition choices; picking 1095-C makes btnEfile_Click gather 1094-C data as well.
    ''' </summary>
    Private Sub AcaFormList()
        cboForm.Items.Add("1095-B")
        cboForm.Items.Add("1095-C")
    End Sub

#End Region
    ''' <summary>
    ''' Unbinds the payer combo and both list boxes and empties filerList; setting DataSource to
    ''' Nothing first lets the callers clear cboPayer.Items afterwards, since Items cannot be
    ''' changed while a data source is bound.
    ''' </summary>
    Private Sub Rest()
        filerList.Clear()
        cboPayer.DataSource = Nothing ' fill with data in vm.
        RecipientsToEfile.DataSource = Nothing 'filled with emplyees
        RecipientsEfiled.DataSource = Nothing
    End Sub
    ''' <summary>
    ''' Runs on every change of the check state, in either direction; it re-enables the payer and
    ''' sort combos, unbinds the lists and captions them with the payee wording.
    ''' </summary>
    Private Sub SinglePayer_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SinglePayer.CheckedChanged
        cboPayer.Enabled = True
        Rest()
        cboForm.Enabled = True
        cboSort.Enabled = True
        cboPayer.Items.Clear()
        labSelectToEfile.Text = "Select " & strPayees & " to E-file"
        labSelectEfiled.Text = strPayees & " E-filed"

        labRecipentOrPayers.Text = strPayees
        labRecipentsOrPayers.Text = strPayees
    End Sub

    ''' <summary>
    ''' Multiple mode works on whole filers: the payer and sort combos are disabled, the lists are
    ''' unbound, and the form choice is cleared so a form must be picked again to load the filer
    ''' lists.
    ''' </summary>
    Private Sub MultiplePayer_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MultiplePayer.CheckedChanged
        If MultiplePayer.Checked Then
            ' Warns that every available payee of each chosen filer will be e-filed; shown only
            ' when the option becomes checked.
            MsgBox("You have selected the Multiple " & strFilers & " option to e-file. This will automatically e-file all available " & strPayees & " for the " & strFilers & " selected." & vbNewLine &
                   vbNewLine & "If you do not want to e-file available " & strPayees & ", please use the Single " & strFiler & " option.",
                   , "E-filing Multiple " & strFilers & " Notice")
        End If
        cboForm.Enabled = True
        cboPayer.Enabled = False
        Rest()
        cboSort.Enabled = False
        labSelectToEfile.Text = "Select " & strFilers & " to E-file"
        labSelectEfiled.Text = strFilers & " E-filed"

        cboPayer.Items.Clear()

        ' If a form was selected, clearing it raises cboForm_SelectedValueChanged with no item,
        ' which skips both loading branches and only refreshes the labels.
        cboForm.SelectedIndex = -1
        cboSort.SelectedIndex = -1
        ' Argument 2 changes neither list's selection and only refreshes counts and captions.
        labChange(2)

    End Sub
    ''' <summary>
    ''' Loads data for the chosen form. Multiple mode binds both list boxes to filers through
    ''' GetFilterByFormType, 0 for the to-e-file list and 1 for the e-filed list. Single mode binds
    ''' the payer combo with 2, and that binding raises cboPayer_SelectedValueChanged, which loads
    ''' the payer's recipients.
    ''' </summary>
    Private Sub cboForm_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboForm.SelectedValueChanged
        If (MultiplePayer.Checked AndAlso Not cboForm.SelectedItem Is Nothing) Then
            ' Handlers are detached while binding so the selection changes raised by setting
            ' DataSource neither run labChange nor open the e-file report; they are reattached
            ' once both lists are unselected.
            RemoveHandler RecipientsToEfile.SelectedIndexChanged, AddressOf RecipientsToEfile_SelectedIndexChanged
            RemoveHandler RecipientsEfiled.SelectedIndexChanged, AddressOf RecipientsEfiled_SelectedIndexChanged
            RecipientsEfiled.DisplayMember = "EntityName1"
            RecipientsEfiled.ValueMember = "id"
            RecipientsToEfile.DisplayMember = "EntityName1"
            RecipientsToEfile.ValueMember = "id"
            RecipientsToEfile.DataSource = _VM.GetFilterByFormType(cboForm.SelectedItem.ToString, 0)

            RecipientsEfiled.DataSource = _VM.GetFilterByFormType(cboForm.SelectedItem.ToString, 1)
            ' Leaves both lists with nothing selected after binding, so the counts show totals.
            RecipientsToEfile.SelectedIndex = -1
            RecipientsEfiled.SelectedIndex = -1
            AddHandler RecipientsToEfile.SelectedIndexChanged, AddressOf RecipientsToEfile_SelectedIndexChanged
            AddHandler RecipientsEfiled.SelectedIndexChanged, AddressOf RecipientsEfiled_SelectedIndexChanged

        End If

        If (SinglePayer.Checked AndAlso Not cboForm.SelectedItem Is Nothing) Then

            Dim tempData As DataTable = _VM.GetFilterByFormType(cboForm.SelectedItem.ToString, 2)
            ' Display and value members are set before DataSource so the combo shows EntityName1
            ' and yields Id as soon as it is bound.
            cboPayer.DisplayMember = "EntityName1"
            cboPayer.ValueMember = "Id"
            cboPayer.DataSource = tempData

            ' No payer has this form: both lists are unbound and the combo text is blanked so no
            ' earlier payer stays visible.
            If (tempData.Rows.Count = 0) Then
                RecipientsToEfile.DataSource = Nothing 'filled with emplyees
                RecipientsEfiled.DataSource = Nothing
                cboPayer.Text = ""
            End If
        End If
        labChange(2)
    End Sub


    ''' <summary>
    ''' In single mode, loads the selected payer's recipients sorted by "TIN": 0 fills the to-e-file
    ''' list and 1 the e-filed list, both keyed by fid and shown as TaxIdAndEntityName.
    ''' </summary>
    Private Sub cboPayer_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboPayer.SelectedValueChanged
        Dim tempId As Integer
        If (SinglePayer.Checked AndAlso Not cboForm.SelectedItem Is Nothing) Then
            If (cboPayer.Items.Count > 0) Then
                ' Proceeds only when the selected value parses as an integer, so any value that is
                ' not an integer Id loads nothing.
                Dim bl As Boolean = Int32.TryParse(cboPayer.SelectedValue.ToString, tempId)
                If (bl = True) Then
                    RemoveHandler RecipientsToEfile.SelectedIndexChanged, AddressOf RecipientsToEfile_SelectedIndexChanged
                    RemoveHandler RecipientsEfiled.SelectedIndexChanged, AddressOf RecipientsEfiled_SelectedIndexChanged
                    RecipientsToEfile.DisplayMember = "TaxIdAndEntityName"
                    RecipientsToEfile.ValueMember = "fid"
                    RecipientsToEfile.DataSource = _VM.GetEmployeeByFormType(cboForm.SelectedItem.ToString, 0, cboPayer.SelectedValue.ToString, "TIN")

                    RecipientsEfiled.DisplayMember = "TaxIdAndEntityName"
                    RecipientsEfiled.ValueMember = "fid"
                    RecipientsEfiled.DataSource = _VM.GetEmployeeByFormType(cboForm.SelectedItem.ToString, 1, cboPayer.SelectedValue.ToString, "TIN")

                    RecipientsToEfile.SelectedIndex = -1
                    RecipientsEfiled.SelectedIndex = -1
                    AddHandler RecipientsToEfile.SelectedIndexChanged, AddressOf RecipientsToEfile_SelectedIndexChanged
                    AddHandler RecipientsEfiled.SelectedIndexChanged, AddressOf RecipientsEfiled_SelectedIndexChanged

                End If ' bl
            Else
                ' An empty combo gets its leftover text blanked.
                cboPayer.Text = ""
            End If 'recipentsToEfile.count
        End If
        labChange(2)

    End Sub

    ''' <summary>
    ''' ResetEfiled and ResetToEfile clear one list's selection with its handler detached, so the
    ''' clearing does not run labChange again and bounce back into the other list.
    ''' </summary>
    Sub ResetEfiled()
        RemoveHandler RecipientsEfiled.SelectedIndexChanged, AddressOf RecipientsEfiled_SelectedIndexChanged
        RecipientsEfiled.SelectedIndex = -1
        AddHandler RecipientsEfiled.SelectedIndexChanged, AddressOf RecipientsEfiled_SelectedIndexChanged
    End Sub
    Sub ResetToEfile()
        RemoveHandler RecipientsToEfile.SelectedIndexChanged, AddressOf RecipientsToEfile_SelectedIndexChanged
        RecipientsToEfile.SelectedIndex = -1
        AddHandler RecipientsToEfile.SelectedIndexChanged, AddressOf RecipientsToEfile_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Starts e-filing for the current selection. The button is disabled first so a second click
    ''' cannot start another run; the closing labChange enables it again only while rows stay
    ''' selected. The view model's table lists are replaced on each run, so every run starts from
    ''' empty lists.
    ''' </summary>
    Private Sub btnEfile_Click(sender As Object, e As EventArgs) Handles btnEfile.Click
        btnEfile.Enabled = False
        Dim EfileProgres As EfileProgress
        If SinglePayer.Checked Then
            _VM.TableList = New List(Of DataTable)
            _VM.TableListFor94C = New List(Of DataTable)
            Dim getPayer As String = String.Empty
            ' Single mode reads the payer from the combo, so a payer must be selected here; its
            ' value is stored as oldPayer on the view model.
            getPayer = cboPayer.SelectedValue.ToString
            _VM.oldPayer = getPayer
            ' For 1095-C the payer's 1094-C data is fetched first, then GetTaxDataByRecipient is
            ' called once per selected recipient using the row's fid column.
            If cboForm.SelectedItem.ToString = "1095-C" Then
                _VM.GetTaxDataByFilterFor94C("1094-C", cboPayer.SelectedValue.ToString)  'for 1094-C
                For index As Integer = 0 To RecipientsToEfile.SelectedItems.Count - 1
                    _VM.GetTaxDataByRecipient(cboForm.SelectedItem.ToString, DirectCast(RecipientsToEfile.SelectedItems(index), DataRowView).Row("fid").ToString())
                Next
                ' Is94CMissing becomes True when any table in TableListFor94C has no rows; one
                ' empty table among three is enough, and the notice then says a 1094-C will be
                ' created and must be completed.
                Dim Is94CMissing As Boolean = False
                For Each getRow In _VM.TableListFor94C
                    If getRow.Rows.Count <= 0 Then
                        Is94CMissing = True
                    End If
                Next
                If Is94CMissing Then
                    MsgBox("A 1094-C will be automatically created and associated to the 1095-Cs for " & vbNewLine &
                           "each payer e-filed. You will be prompted to complete the 1094-C on the " & vbNewLine &
                           "next screen and it must be submitted to finish the e-file process. ", , "Important Filing Notice")
                End If
                _VM.SelectedItem = cboForm.SelectedItem.ToString
                _VM.SelectedValue = cboPayer.SelectedValue.ToString
                ' Disables the host and all of its MDI children, this form included, before the
                ' progress window opens; EfileProgress receives this form, whose
                ' SetOtherFormsEnable is public.
                SetOtherFormsEnable(False)
                If EfileProgres Is Nothing Then
                    EfileProgres = New EfileProgress(_VM, Me)
                Else
                    EfileProgres.Close()
                    EfileProgres = New EfileProgress(_VM, Me)
                End If

                EfileProgres.Show()
            Else
                ' Other forms gather one tax-data table per selected recipient by fid and then run
                ' the same progress flow without the 1094-C check.
                For index As Integer = 0 To RecipientsToEfile.SelectedItems.Count - 1
                    _VM.GetTaxDataByRecipient(cboForm.SelectedItem.ToString, DirectCast(RecipientsToEfile.SelectedItems(index), DataRowView).Row("fid").ToString())
                Next
                _VM.SelectedItem = cboForm.SelectedItem.ToString
                _VM.SelectedValue = cboPayer.SelectedValue.ToString
                SetOtherFormsEnable(False)
                If EfileProgres Is Nothing Then
                    EfileProgres = New EfileProgress(_VM, Me)
                Else
                    EfileProgres.Close()
                    EfileProgres = New EfileProgress(_VM, Me)
                End If

                EfileProgres.Show()
            End If
        End If
        ' Multiple mode works per filer: each selected row's Id is used, and the filer's data is
        ' gathered by GetTaxDataByFilter with 0.
        If MultiplePayer.Checked Then
            _VM.TableList = New List(Of DataTable)
            _VM.TableListFor94C = New List(Of DataTable)
            If cboForm.SelectedItem.ToString = "1095-C" Then
                ' The 1094-C data of every selected filer is gathered first, then the 1095-C data,
                ' so the missing check below covers each filer's 1094-C table.
                For index As Integer = 0 To RecipientsToEfile.SelectedItems.Count - 1
                    _VM.GetTaxDataByFilterFor94C("1094-C", DirectCast(RecipientsToEfile.SelectedItems(index), DataRowView).Row("Id").ToString())
                Next
                For index As Integer = 0 To RecipientsToEfile.SelectedItems.Count - 1
                    _VM.GetTaxDataByFilter(cboForm.SelectedItem.ToString, DirectCast(RecipientsToEfile.SelectedItems(index), DataRowView).Row("id").ToString(), 0)
                Next
                Dim Is94CMissing As Boolean = False
                For Each getRow In _VM.TableListFor94C
                    If getRow.Rows.Count <= 0 Then
                        Is94CMissing = True
                    End If
                Next
                If Is94CMissing Then
                    MsgBox("A 1094-C will be automatically created and associated to the 1095-Cs for " & vbNewLine &
                           "each payer e-filed. You will be prompted to complete the 1094-C on the " & vbNewLine &
                           "next screen and it must be submitted to finish the e-file process. ", , "Important Filing Notice")
                End If
                _VM.SelectedItem = cboForm.SelectedItem.ToString
                ' The payer combo is unbound in multiple mode, so its value is normally Nothing
                ' and an empty string is passed instead.
                If cboPayer.SelectedValue IsNot Nothing Then
                    _VM.SelectedValue = cboPayer.SelectedValue.ToString()
                Else
                    _VM.SelectedValue = String.Empty
                End If
                SetOtherFormsEnable(False)
                If EfileProgres Is Nothing Then
                    EfileProgres = New EfileProgress(_VM, Me)
                Else
                    EfileProgres.Close()
                    EfileProgres = New EfileProgress(_VM, Me)
                End If
                EfileProgres.Show()
            Else
                For index As Integer = 0 To RecipientsToEfile.SelectedItems.Count - 1
                    _VM.GetTaxDataByFilter(cboForm.SelectedItem.ToString, DirectCast(RecipientsToEfile.SelectedItems(index), DataRowView).Row("Id").ToString(), 0)
                Next
                _VM.SelectedItem = cboForm.SelectedItem.ToString
                If cboPayer.SelectedValue IsNot Nothing Then
                    _VM.SelectedValue = cboPayer.SelectedValue.ToString()
                Else
                    _VM.SelectedValue = String.Empty
                End If
                SetOtherFormsEnable(False)
                If EfileProgres Is Nothing Then
                    EfileProgres = New EfileProgress(_VM, Me)
                Else
                    EfileProgres.Close()
                    EfileProgres = New EfileProgress(_VM, Me)
                End If
                EfileProgres.Show()
            End If

        End If
        labChange(2)
    End Sub
    ''' <summary>
    ''' Writes the type and message of an exception and then of each inner exception in turn,
    ''' recursing until InnerException is Nothing; flushing after each level keeps the lines already
    ''' written if a later write fails.
    ''' </summary>
    Private Sub GetInnerExcetionMessage(ByVal innerEx As Exception, sw As StreamWriter)
        sw.WriteLine(innerEx.GetType())
        sw.WriteLine(innerEx.Message)
        sw.Flush()
        If (Not innerEx.InnerException Is Nothing) Then
            GetInnerExcetionMessage(innerEx.InnerException, sw)

        End If
    End Sub
    ''' <summary>
    ''' Selecting in the to-e-file list clears the e-filed list's selection through labChange(0).
    ''' </summary>
    Private Sub RecipientsToEfile_SelectedIndexChanged(sender As Object, e As EventArgs)
        labChange(0)
    End Sub
    ''' <summary>
    ''' Keeps the two lists' selections exclusive and the captions current: 1 clears the to-e-file
    ''' selection, 0 clears the e-filed selection, any other value such as 2 clears neither.
    ''' btnEfile and btnReset are enabled only while their own list has a selection.
    ''' </summary>
    Private Sub labChange(ByRef IsEfiled As Integer)
        If (IsEfiled = 1) Then
            ResetToEfile()
        ElseIf (IsEfiled = 0) Then
            ResetEfiled()
        End If

        If RecipientsToEfile.SelectedItems.Count > 0 Then

            btnSelectNoEfile.Text = "Deselect All"
            labRecipentOrPayers.Text = IIf(MultiplePayer.Checked, strFilers & " selected.", strPayees & " selected.").ToString
            ' Shows the selected count, e.g. 3 when 3 of 10 rows are selected; with none selected
            ' the total, 10, is shown instead and the button offers Select All.
            labEfile.Text = RecipientsToEfile.SelectedItems.Count.ToString
            btnEfile.Enabled = True
        Else
            btnSelectNoEfile.Text = "Select All"
            labRecipentOrPayers.Text = IIf(MultiplePayer.Checked, strFilers, strPayees).ToString
            labEfile.Text = RecipientsToEfile.Items.Count.ToString
            btnEfile.Enabled = False
        End If

        If RecipientsEfiled.SelectedItems.Count > 0 Then

            labEfiled.Text = RecipientsEfiled.SelectedItems.Count.ToString
            btnSelectEfiled.Text = "Deselect All"
            labRecipentsOrPayers.Text = IIf(MultiplePayer.Checked, strFiler & "(s) selected.", strPayee & "(s) selected.").ToString
            btnReset.Enabled = True
        Else
            labEfiled.Text = RecipientsEfiled.Items.Count.ToString
            btnSelectEfiled.Text = "Select All"
            labRecipentsOrPayers.Text = IIf(MultiplePayer.Checked, strFilers, strPayees).ToString
            btnReset.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Selecting in the e-filed list clears the other list's selection; in multiple mode it also
    ''' opens the e-file report for the current form as a modal dialog, disposed once closed.
    ''' </summary>
    Private Sub RecipientsEfiled_SelectedIndexChanged(sender As Object, e As EventArgs)
        labChange(1)
        If (MultiplePayer.Checked = True And RecipientsEfiled.SelectedItems.Count > 0) Then
            Using eReport As New EfileReport(cboForm.SelectedItem.ToString)
                eReport.ShowDialog()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Deselects every row of the to-e-file list from the last index down to 0; the handler stays
    ''' attached, so each change also runs labChange(0).
    ''' </summary>
    Private Sub resetNoEfile()
        Dim loopLength As Integer = RecipientsToEfile.Items.Count - 1

        For index As Integer = 0 To loopLength
            RecipientsToEfile.SetSelected(loopLength - index, False)
        Next

    End Sub
    ''' <summary>
    ''' Same loop as resetNoEfile, over the to-e-file list.
    ''' </summary>
    Private Sub resetEfile()
        Dim loopLength As Integer = RecipientsToEfile.Items.Count - 1

        For index As Integer = 0 To loopLength
            RecipientsToEfile.SetSelected(loopLength - index, False)
        Next

    End Sub
    'Select or deselect non-Efiled recipients
    Private Sub btnSelectNoEfile_Click(sender As Object, e As EventArgs) Handles btnSelectNoEfile.Click
        ' Any selection means deselect all; otherwise every row is selected from the last index
        ' down, and each SetSelected raises the list's handler, which clears the e-filed
        ' selection.
        If RecipientsToEfile.SelectedItems.Count > 0 Then
            resetNoEfile()
        Else
            Dim loopLength As Integer = RecipientsToEfile.Items.Count - 1
            For index As Integer = 0 To loopLength
                RecipientsToEfile.SetSelected(loopLength - index, True)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Toggles the e-filed list like btnSelectNoEfile_Click, but with the handler detached for all
    ''' but the last SetSelected, so labChange and, in multiple mode, the e-file report run once
    ''' instead of once per row.
    ''' </summary>
    Private Sub btnSelectEfiled_Click(sender As Object, e As EventArgs) Handles btnSelectEfiled.Click
        RemoveHandler RecipientsEfiled.SelectedIndexChanged, AddressOf RecipientsEfiled_SelectedIndexChanged
        Dim loopLength As Integer

        If RecipientsEfiled.SelectedItems.Count > 0 Then
            loopLength = RecipientsEfiled.Items.Count - 1
            For index As Integer = 0 To RecipientsEfiled.Items.Count - 1
                ' With 4 rows the loop sets indexes 3, 2, 1 and 0, and the handler is attached
                ' just before index 0 is set.
                If (index = loopLength) Then
                    AddHandler RecipientsEfiled.SelectedIndexChanged, AddressOf RecipientsEfiled_SelectedIndexChanged
                End If
                RecipientsEfiled.SetSelected(loopLength - index, False)
            Next

        Else
            loopLength = RecipientsEfiled.Items.Count - 1

            For index As Integer = 0 To RecipientsEfiled.Items.Count - 1
                If (index = loopLength) Then
                    AddHandler RecipientsEfiled.SelectedIndexChanged, AddressOf RecipientsEfiled_SelectedIndexChanged
                End If
                RecipientsEfiled.SetSelected(loopLength - index, True)
            Next

        End If
    End Sub

    ''' <summary>
    ''' After confirmation, resets the selected entries through _VM.Reset and rebinds both lists
    ''' with fresh data.
    ''' </summary>
    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        If MsgBox("Are you sure you want to reset the SELECTED " & strFiler & "(s)?" & vbNewLine & vbNewLine &
                   "Note: Do not reset " & strFilers & " already e-filed or duplicate filings may occur.", vbYesNo, "E-file My Forms") = MsgBoxResult.Yes Then
            If SinglePayer.Checked Then
                _VM.TableList = New List(Of DataTable)

                ' Single mode gathers tables for the selected rows of both lists by fid; labChange
                ' keeps the two selections exclusive, so normally only one list contributes.
                For index As Integer = 0 To RecipientsToEfile.SelectedItems.Count - 1
                    _VM.GetTaxDataByRecipient(cboForm.SelectedItem.ToString, DirectCast(RecipientsToEfile.SelectedItems(index), DataRowView).Row("fid").ToString())
                Next
                For index As Integer = 0 To RecipientsEfiled.SelectedItems.Count - 1
                    _VM.GetTaxDataByRecipient(cboForm.SelectedItem.ToString, DirectCast(RecipientsEfiled.SelectedItems(index), DataRowView).Row("fid").ToString())
                Next

                _VM.Reset(_VM.TableList, cboForm.SelectedItem.ToString, cboPayer.SelectedValue.ToString)
                RecipientsToEfile.DisplayMember = "TaxIdAndEntityName"
                RecipientsToEfile.ValueMember = "fid"
                ' Rebinding uses the default "TIN" sort, not cboSort's choice.
                RecipientsToEfile.DataSource = _VM.GetEmployeeByFormType(cboForm.SelectedItem.ToString, 0, cboPayer.SelectedValue.ToString, "TIN")
                RecipientsEfiled.DisplayMember = "TaxIdAndEntityName"
                RecipientsEfiled.ValueMember = "fid"
                RecipientsEfiled.DataSource = _VM.GetEmployeeByFormType(cboForm.SelectedItem.ToString, 1, cboPayer.SelectedValue.ToString, "TIN")

                RecipientsToEfile.SelectedIndex = -1
                RecipientsEfiled.SelectedIndex = -1

            End If

            If MultiplePayer.Checked Then
                _VM.TableList = New List(Of DataTable)
                ' Multiple mode resets only the selected e-filed filers, gathered by Id with 1,
                ' and passes an empty payer.
                For index As Integer = 0 To RecipientsEfiled.SelectedItems.Count - 1
                    _VM.GetTaxDataByFilter(cboForm.SelectedItem.ToString(), DirectCast(RecipientsEfiled.SelectedItems(index), DataRowView).Row("Id").ToString(), 1)
                Next
                _VM.Reset(_VM.TableList, cboForm.SelectedItem.ToString(), String.Empty)

                ' Same rebinding as in cboForm_SelectedValueChanged, with handlers detached.
                If Not cboForm.SelectedItem Is Nothing Then
                    RemoveHandler RecipientsToEfile.SelectedIndexChanged, AddressOf RecipientsToEfile_SelectedIndexChanged
                    RemoveHandler RecipientsEfiled.SelectedIndexChanged, AddressOf RecipientsEfiled_SelectedIndexChanged
                    RecipientsEfiled.DisplayMember = "EntityName1"
                    RecipientsEfiled.ValueMember = "id"
                    RecipientsToEfile.DisplayMember = "EntityName1"
                    RecipientsToEfile.ValueMember = "id"
                    RecipientsToEfile.DataSource = _VM.GetFilterByFormType(cboForm.SelectedItem.ToString, 0)

                    RecipientsEfiled.DataSource = _VM.GetFilterByFormType(cboForm.SelectedItem.ToString, 1)
                    RecipientsToEfile.SelectedIndex = -1
                    RecipientsEfiled.SelectedIndex = -1
                    AddHandler RecipientsToEfile.SelectedIndexChanged, AddressOf RecipientsToEfile_SelectedIndexChanged
                    AddHandler RecipientsEfiled.SelectedIndexChanged, AddressOf RecipientsEfiled_SelectedIndexChanged
                End If

            End If
            ' Both lists were left unselected, so the counts show totals and both action buttons
            ' turn off.
            labChange(2)

        End If
    End Sub

    ''' <summary>
    ''' Re-queries both recipient lists with the chosen sort key in place of "TIN"; runs only in
    ''' single mode and only once the payer combo shows text.
    ''' </summary>
    Private Sub cboSort_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSort.SelectedIndexChanged
        If (SinglePayer.Checked AndAlso Not String.IsNullOrEmpty(cboPayer.Text.ToString)) Then
            RecipientsToEfile.DisplayMember = "TaxIdAndEntityName"
            RecipientsToEfile.ValueMember = "fid"
            RemoveHandler RecipientsToEfile.SelectedIndexChanged, AddressOf RecipientsToEfile_SelectedIndexChanged
            RemoveHandler RecipientsEfiled.SelectedIndexChanged, AddressOf RecipientsEfiled_SelectedIndexChanged
            RecipientsToEfile.DataSource = _VM.GetEmployeeByFormType(cboForm.SelectedItem.ToString, 0, cboPayer.SelectedValue.ToString, cboSort.SelectedItem.ToString)
            RecipientsEfiled.DisplayMember = "TaxIdAndEntityName"
            RecipientsEfiled.ValueMember = "fid"
            RecipientsEfiled.DataSource = _VM.GetEmployeeByFormType(cboForm.SelectedItem.ToString, 1, cboPayer.SelectedValue.ToString, cboSort.SelectedItem.ToString)
            RecipientsToEfile.SelectedIndex = -1
            RecipientsEfiled.SelectedIndex = -1
            AddHandler RecipientsToEfile.SelectedIndexChanged, AddressOf RecipientsToEfile_SelectedIndexChanged
            AddHandler RecipientsEfiled.SelectedIndexChanged, AddressOf RecipientsEfiled_SelectedIndexChanged
            labChange(2)
        End If

    End Sub

    ''' <summary>
    ''' Closes the two helper windows opened on load.
    ''' </summary>
    Private Sub EfileForms_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        newEfile.Close()
        FileOn.Close()
    End Sub

    ''' <summary>
    ''' Opens the edition's help file from the application folder at the e-file topic given by the
    ''' host view model.
    ''' </summary>
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        Dim strHelp As String
        If _currMdiHostVm.SoftwareVersion = ApplicationPermissionEnum.AcaPreparer Then
            strHelp = _currMdiHostVm.HelpFileACA
        Else
            strHelp = _currMdiHostVm.Helpfile
        End If
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "\" & strHelp, HelpNavigator.Topic, _currMdiHostVm.EfileHelpTopic)
    End Sub

    ''' <summary>
    ''' Enables or disables the host and every MDI child it holds, this form included; False blocks
    ''' input elsewhere while e-filing runs, and True restores it.
    ''' </summary>
    Public Sub SetOtherFormsEnable(status As Boolean)
        For Each ChildForm As Form In _host.MdiChildren
            ChildForm.Enabled = status
        Next
        _host.Enabled = status
    End Sub

End Class
