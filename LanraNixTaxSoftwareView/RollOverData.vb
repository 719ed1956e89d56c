' Imports a prior-year Access database into the current one, either every payer with its
' recipients or one chosen payer at a time. On load the form asks RolloverDataVM for the
' prior-year file's location, or the user browses to it. cmdOpen_Click then binds the old payers,
' recipients and e-file accounts into grids and a list box, and decides which of the two list
' boxes and options are offered. The RolloverDataVM kept in _vm by cmdOpen_Click is reused by the
' import, selection and click handlers, so a file must be opened before they act. Wording fields
' set at load from the all-companies option's caption feed every message.
Imports LanraNix.Utilities

Friend Class RollOverData
	Inherits System.Windows.Forms.Form

	Private _strSingleMsg As String
	''' <summary>
	''' Set by CheckCurrentDb from the current database; when True, cmdOpen_Click disables the
	''' all-companies option and forces single-payer import.
	''' </summary>
	Private _bPayerExists As Boolean
	Private _vm As ViewModel.BaseFormPopup
	''' <summary>
	''' File name only, without folder, of the opened prior-year database; used in the completion
	''' message after an all-payer import.
	''' </summary>
	Private _lastYearDb As String
	''' <summary>
	''' Singular noun ("payer" or "company") chosen in frmImport_Load and spliced into prompts;
	''' strFilers and strPayees hold the matching "Total ...:" label prefixes.
	''' </summary>
	Private strFiler As String
	Private strFilers As String
	Private strPayer As String = "payer"
	Private strCompany As String = "company"
    Private strSingleFiler As String
    Private strAllFilers As String
    Private strpayee As String
    Private strPayees As String
	Public Sub GetData()
		
	End Sub
	Private Sub cmdBrowse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowse.Click
        MainCommonDialogOpen.Title = String.Format("Open {0} Database (w2016.mdb)", ViewModel._BaseVM.SoftwareTitle)
        MainCommonDialogOpen.DefaultExt = ".mdb"
        MainCommonDialogOpen.InitialDirectory = "C:\"
        MainCommonDialogOpen.Filter = "Access Database (*.mdb) |*.mdb"
        MainCommonDialogOpen.FilterIndex = 1
        MainCommonDialogOpen.FileName = ""
        ' Set after the dialog is configured, so any error from showing the dialog or from the
        ' open that follows goes to L0.
        On Error GoTo L0
        MainCommonDialogOpen.ShowDialog()

        If MainCommonDialogOpen.FileName <> String.Empty Then
            txtPath.Text = MainCommonDialogOpen.FileName
        End If

        ' Runs even when the dialog is cancelled; FileName is then empty, txtPath keeps its
        ' earlier value, and that earlier file is reopened.
        cmdOpen_Click(eventSender, eventArgs)
        Exit Sub

' Shows the error, clears the status line and restores the path box and Browse button to their
' normal layout.
L0:
        Dim lErr As Integer
        lErr = Err.Number
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Import Prior Year Data")
        lblMessage.Text = ""
        lblMessage.Refresh()
        txtPath.Width = 330
        cmdBrowse.Visible = True
    End Sub
    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Dim roll As New ViewModel.RolloverDataVM
        roll.UpdatePriorYearImportWhenExit(txtPath.Text)
        ' Closed before it is disposed: under Mono only closing a modal dialog enables its owner again.
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cmdDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDone.Click
        _vm.CheckIsRegistration()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads the selected prior-year file, binds its tables and sets up the options and lists;
    ''' other handlers call it again to rebind after an option change.
    ''' </summary>
    Private Sub cmdOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOpen.Click
        Dim errorMsg As String
        Dim count As Integer
        Dim dtPayers As DataTable
        Dim dtRecipients As DataTable
        Dim dtEfile As DataTable

        ' Refreshes _bPayerExists before the options are enabled below.
        Call CheckCurrentDb()

        If txtPath.Text <> "" Then
            ' Unbinds old data first so a second open does not leave the previous file's rows
            ' showing.
            ClearCompanyList()
            lblMessage.Text = "Connect 2016 Data..."
            lblMessage.Refresh()
            ' A new view model is made on each open; the import, selection and click handlers all
            ' use this instance.
            _vm = New ViewModel.RolloverDataVM()
            errorMsg = _vm.LinkPreviousPayers(txtPath.Text, dtPayers)
            ' A non-empty return from LinkPreviousPayers is taken as a successful link and shown
            ' as the status text; an empty return rejects the file.
            If Not errorMsg = String.Empty Then
                _lastYearDb = IO.Path.GetFileName(txtPath.Text)
                dgvPayers.DataSource = dtPayers
                dgvPayers.Refresh()

                lblMessage.Text = errorMsg
                lblMessage.Refresh()
                _vm.LinkPreviousRecipients(txtPath.Text, dtRecipients)
                dgvRecipients.DataSource = dtRecipients
                dgvRecipients.Refresh()

                _vm.LinkPreviousEfile(txtPath.Text, dtEfile)
                dgvEfile.DataSource = dtEfile
                dgvEfile.Refresh()

                ' If the current database already has a payer table, only the one-at-a-time import
                ' stays available.
                If _bPayerExists Then
                    optAllCompanies.Enabled = False
                    optSingleCompany.Enabled = True
                    optSingleCompany.Checked = True
                    lblMessage.Text = ""
                    lblMessage.Refresh()
                Else
                    optAllCompanies.Enabled = True
                    optSingleCompany.Enabled = True
                    lblMessage.Text = "Select " & strAllFilers & " or " & strSingleFiler & " to import"
                    lblMessage.Refresh()
                End If

                _vm.ArrangeColumns()
                ' The payer table is bound to whichever list matches the checked option;
                ' lstCompany starts with nothing selected so no payer is assumed.
                If optAllCompanies.Checked() Then
                    lstCompanies.DataSource = dtPayers
                    lstCompanies.DisplayMember = "TaxIdAndName"
                    lstCompanies.ValueMember = "CompanyId"
                ElseIf optSingleCompany.Checked Then
                    lstCompany.DataSource = dtPayers
                    lstCompany.DisplayMember = "TaxIdAndName"
                    lstCompany.ValueMember = "CompanyId"
                    lstCompany.ClearSelected()
                    lstCompany.SelectedIndex = -1
                End If
            ElseIf errorMsg = String.Empty Then
                MsgBox("Please select other tax database.", MsgBoxStyle.OkOnly, "Import Prior Year Data")
                lblMessage.Text = ""
                lblMessage.Refresh()
                txtPath.Width = 330
                cmdBrowse.Visible = True
                Return
            End If
        End If

        txtPath.Width = 330
        cmdBrowse.Visible = True

        ' Whenever the single-payer list has rows, its view wins and the total count is shown,
        ' e.g. 4 payers gives "Total Payers:  4".
        If lstCompany.Items.Count > 0 Then
            lstCompanies.Visible = False
            lstCompany.Visible = True
            optSingleCompany.Checked = True
            lblDatabase.Text = "Please select a " & strFiler & " from the list below to roll over."
            lblDatabase.Refresh()
            count = lstCompany.Items.Count()
            lblMessage.Text = strFilers & count
            lblMessage.Refresh()
        End If
    End Sub
    Private Sub cmdImport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdImport.Click
        Dim payerID As String

        ' The two branches test separate options, and after either one the state or province
        ' update at the end runs; only a single import with no selection returns before it.
        If optAllCompanies.Checked Then
            lblMessage.Text = "Import 2016 Data..."
            lblMessage.Refresh()

            ' The description reset runs before the copy steps in both branches.
            _vm.ResetBusinessEntityDescription()

            lblMessage.Text = "Copy payer data..."
            lblMessage.Refresh()
            _vm.CreateBusinessEntityAllPayers()

            lblMessage.Text = "Copy recipient data..."
            lblMessage.Refresh()

            _vm.CreateBusinessEntityAllRecipients()
            ' Payers are copied before recipients, and the e-file account step follows both.
            _vm.CreateEfileAccountforPreparer()
            lblMessage.Text = _lastYearDb & " data has been imported."
            lblMessage.Refresh()
            picImport_0.Visible = False
            picImport_1.Visible = True
            ' Shrinks the form to show the finished state after the import picture is swapped.
            Me.Height = 260
        End If

        If optSingleCompany.Checked Then
            ' Nothing is copied until a payer is chosen.
            If lstCompany.SelectedIndex = -1 Then
                StringUtil.RetVar = MyMsg.xMsgBox("Please select a " & strFiler & " from the list to import.", "Import Prior Year Data", MyMsg.FlagType.vbQuestion, MyMsg.DefaultButton.vbDefaultButton3, 0, 0, "", "", "OK", Nothing, 0)
                Exit Sub
            End If

            _vm.ResetBusinessEntityDescription()
            lblMessage.Text = "Copy " & strFiler & " data..."
            lblMessage.Refresh()
            payerID = lstCompany.SelectedValue.ToString
            _vm.CreateBusinessEntitySinglePayer(payerID)
            lblMessage.Text = "Copy recipient data..."
            lblMessage.Refresh()
            _vm.CreateBusinessEntityRecipientsOfOnePayer(payerID)
            _vm.CreateEfileAccountforPreparer()
            lblMessage.Text = "One " & strFiler & " rolled over."
            lblMessage.Refresh()
            dgvPayers.Refresh()
            dgvRecipients.Refresh()

            ' This removes the entry from SelectedItems, which deselects it; the item stays in
            ' Items, so the count shown next is the full list size.
            lstCompany.SelectedItems.Remove(lstCompany.SelectedItem)
            lstCompany.Refresh()
            lstCompany.SelectedIndex = -1
            lblMessage.Text = strFilers & lstCompany.Items.Count
            lblMessage.Refresh()

            MsgBox("One " & strFiler & " is rolled over.", MsgBoxStyle.Information, "Roll Over Data")

        End If
        _vm.UpdateStateOrProvince()

    End Sub
	Private Sub frmImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The wording (payers or companies) follows the all-companies option's caption; any
        ' caption other than "All Payers" selects the company and employee wording.
        If optAllCompanies.Text = "All Payers" Then
            strFiler = strPayer
            strFilers = "Total Payers:  "
            strPayees = "Total Payees:  "
        Else
            strFiler = strCompany
            strFilers = "Total Companies:  "
            strPayees = "Total Employees:  "
        End If

        strAllFilers = optAllCompanies.Text
        strSingleFiler = optSingleCompany.Text
		lstCompany.Visible = True
		
		lstCompanies.Visible = False
        lblHeader.Text = "All previous year data has been imported successfully."
        lblHeader.Refresh()
        Me.Text = "Prior Year Data Import"
        lblDatabase.Text = "There is more than one software data file on your computer." & vbNewLine
        lblDatabase.Text = lblDatabase.Text & "Click Browse to locate the data file (w2016.mdb) you want to import."
        _strSingleMsg = "Select a " & strFiler & " from the list then click IMPORT to roll over."
        ' Searches for a prior-year file only when no path is already set; the "Not Found" result
        ' leaves the user to browse.
        If txtPath.Text = "" Then
            Dim importData As New ViewModel.RolloverDataVM()
            Dim priorYearPath As String
            priorYearPath = importData.DisplayPriorYearLocation()
            If priorYearPath <> "Not Found" Then
                txtPath.Text = priorYearPath
            Else
                Dim errormsg As String
                errormsg = "No prior year tax software found." & vbNewLine
                MsgBox(errormsg, MsgBoxStyle.Information, "Import Prior Year Data")

                errormsg = errormsg & "Click Browse to locate the data file (w2016.mdb) you want to import."
                lblDatabase.Text = errormsg
                Exit Sub
            End If
        End If

        ' With a path known, Browse is hidden and the file is opened at once, so the lists are
        ' filled when the form appears.
        If txtPath.Text <> "" Then
            lblDatabase.Text = _strSingleMsg
            lblDatabase.Refresh()
            cmdBrowse.Visible = False
            cmdOpen_Click(sender, e)
        End If
    End Sub
	Private Sub lstCompanies_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstCompanies.SelectedIndexChanged

	End Sub
	Private Sub lstCompanies_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstCompanies.DoubleClick

	End Sub
	Private Sub lstCompany_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstCompany.SelectedIndexChanged
        Dim count As Integer
        Dim payerID As String
        Dim dtRecipients As DataTable

        If Me.lstCompany.SelectedIndex <> -1 Then
            payerID = Me.lstCompany.SelectedValue.ToString

            ' Only numeric payer IDs load recipients; other values leave the recipient grid as it
            ' was.
            If IsNumeric(payerID) Then
                _vm.ListOfRecipientsPerPayer(payerID, dtRecipients)
                dgvRecipients.DataSource = dtRecipients
                dgvRecipients.Refresh()
                ' The count is one less than the grid's RowCount; a grid reporting 6 rows shows 5
                ' payees.
                count = dgvRecipients.RowCount() - 1
                lblMessage.Text = strPayees & count
                lblMessage.Refresh()
            End If
        End If
    End Sub
	''' <summary>
	''' CheckedChanged fires both when the option is checked and when it is unchecked, so the file
	''' is reopened and rebound in either case.
	''' </summary>
	Private Sub optAllCompanies_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optAllCompanies.CheckedChanged
        Dim i As Integer
		
		If txtPath.Text <> "" Then
			lstCompany.DataSource = Nothing
			lblDatabase.Text = _strSingleMsg
			lblDatabase.Refresh()
			cmdOpen_Click(eventSender, eventArgs)
		End If
		
		If lstCompanies.Items.Count > 0 Then
			lstCompanies.Visible = True
			lstCompany.Visible = False
			' Every payer is selected so the list shows that all of them will be imported.
			For i = 0 To lstCompanies.Items.Count - 1
				lstCompanies.SetSelected(i, True)
			Next 
			optAllCompanies.Checked = True
			cmdImport.Enabled = True
			lblDatabase.Text = "Click Import to roll over all prior year data."
			lblDatabase.Refresh()

			DisplayTotalRecords()
		End If
	End Sub
	Private Sub optSingleCompany_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSingleCompany.CheckedChanged

		If txtPath.Text <> "" Then
			' Rebinding happens only when the all-companies option is available, that is, when the
			' current database had no payer table; import stays off until a payer is clicked.
			If optAllCompanies.Enabled Then
                If txtPath.Text <> "" Then
                    lstCompanies.DataSource = Nothing
                    lblDatabase.Text = _strSingleMsg
                    lblDatabase.Refresh()
                    cmdOpen_Click(eventSender, eventArgs)
                    cmdImport.Enabled = False
                End If
			End If
		End If
	End Sub
	''' <summary>
	''' DataSource must be cleared before Items.Clear, because a bound ListBox does not allow its
	''' Items to be changed directly.
	''' </summary>
	Private Sub ClearCompanyList()
		lstCompanies.DataSource = Nothing
		lstCompany.DataSource = Nothing
        dgvPayers.DataSource = Nothing
        dgvRecipients.DataSource = Nothing
        dgvEfile.DataSource = Nothing

        If lstCompany.Items.Count > 0 Then
			lstCompany.Items.Clear()
		End If

		If lstCompanies.Items.Count > 0 Then
			lstCompanies.Items.Clear()
		End If
	End Sub
	''' <summary>
	''' Uses its own view model instance, separate from _vm, to query the current database.
	''' </summary>
	Private Sub CheckCurrentDb()
        _bPayerExists = False
		Dim cv As New ViewModel.RolloverDataVM
        _bPayerExists = cv.PayerTableExist()
	End Sub
	''' <summary>
	''' Payees come from the recipient grid's row count less one; 3 payers with a 11-row grid show
	''' "Total Payers:  3" and "Total Payees:  10".
	''' </summary>
	Private Sub DisplayTotalRecords()
		Dim totalPayers As Integer
		Dim totalPayees As Integer
		
		totalPayers = lstCompanies.Items.Count
		totalPayees = dgvRecipients.RowCount() - 1
		lblMessage.Text = strFilers & totalPayers & vbNewLine
        lblMessage.Text = lblMessage.Text & strPayees & totalPayees
		lblMessage.Refresh()

		lblTotalPayers.Text = totalPayers
		lblTotalPayers.Refresh()

		lblTotalPayees.Text = totalPayees
		lblTotalPayees.Refresh()
	End Sub
	''' <summary>
	''' Unbinds the lists and grids on close; an error while unbinding is shown in a message box and
	''' the form is still disposed.
	''' </summary>
	Private Sub RollOverData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
		Try
			ClearCompanyList()
			e.Cancel = False

		Catch ex As Exception
			MsgBox(ex.Message)
		End Try
        Me.Dispose()
	End Sub
	''' <summary>
	''' Import is enabled or disabled by each click, depending on whether the clicked payer already
	''' exists in the current database.
	''' </summary>
	Private Sub lstCompany_Click(sender As System.Object, e As System.EventArgs) Handles lstCompany.Click
		Dim bPayerExist As Boolean
        Dim message As String
        Dim payerId As String
		
		' Guards against a click on an empty or unbound list, where there is no selected value to
		' read.
		If lstCompany.Items.Count = 0 OrElse lstCompany.SelectedValue Is Nothing Then
			Return
		End If
		
        payerId = lstCompany.SelectedValue.ToString()

        bPayerExist = _vm.PayerExist(payerId)
        message = "This " & strFiler & " is already in the current database."

        If bPayerExist Then
            cmdImport.Enabled = False
            MsgBox(message, MsgBoxStyle.Information, "Import Prior Year Data")
        Else
            cmdImport.Enabled = True
        End If
	End Sub
	Private Sub RollOverData_Leave(sender As Object, e As EventArgs) Handles MyBase.Leave
		
	End Sub

	Private Sub lstCompany_BindingContextChanged(sender As System.Object, e As System.EventArgs) Handles lstCompany.BindingContextChanged

	End Sub
End Class
