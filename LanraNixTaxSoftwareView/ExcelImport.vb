' Imports Excel spreadsheets of tax-form data or recipient data for one payer in a WinForms
' dialog. Picking a payer and a form in the two combo boxes builds a form-specific import view
' model into _vm, with extra payer checks for the ACA and W-2 forms. The Import button checks the
' inputs and asks whether to overwrite or add. It then lets the user pick a workbook and drives
' _vm through reading, validating, removing error rows, saving and updating the tax forms, with
' progress shown in lbPanel. Other buttons write a blank template, delete all of a payer's forms,
' open help, or close the dialog and reload the host's data.
Imports System.ComponentModel
Imports System.Configuration
Imports System.Data.OleDb
Imports System.Threading
Imports System.Windows.Forms.ComboBox
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports LanraNix.Utilities.MyMsg
Imports LanraNix.Utilities.View.WinForms

''' <summary>
''' The dialog holds one payer and one form-specific importer at a time; both are rebuilt whenever
''' either combo box changes.
''' </summary>
Friend Class ExcelImport
    Inherits Form

    ''' <summary>
    ''' Host view model that supplies the payer list, the software version, the help file names and
    ''' the GetData refresh called on close.
    ''' </summary>
    Private ReadOnly _currMdiHostVm As MdiHostVM
    ''' <summary>
    ''' Payer being imported into; it is replaced from cboFiler whenever the payer selection
    ''' changes, and every importer built by GetNewVM receives it.
    ''' </summary>
    Private _currFilerVm As FilerVm
    ''' <summary>
    ''' Form-specific importer chosen by GetNewVM. Nothing means no usable form is selected, and
    ''' cmdImport_Click then stops with the "upcoming release" message.
    ''' </summary>
    Private _vm As _BaseExcelImport

    ''' <summary>
    ''' Set once per successful import and used only to build the summary in lbPanel and to decide
    ''' whether the error notice is shown.
    ''' </summary>
    Private _countOfOriginalRecords, _countOfError As Integer

    ''' <summary>
    ''' True means add to existing records and False means overwrite. It is set from the
    ''' Overwrite/Add prompt and is readable by the caller after the dialog closes.
    ''' </summary>
    Public Property IsExcelAdded As Boolean = False

    ''' <summary>
    ''' currentFiler is optional. When it is Nothing, the payer combo keeps whatever selection data
    ''' binding gives it until the user picks one.
    ''' </summary>
    Public Sub New(ByVal currentMdiHostVm As MdiHostVM, Optional ByVal currentFiler As FilerVm = Nothing)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Both fields must be set before DataSource is assigned, because binding can raise
        ' cboFiler's SelectedValueChanged, and that handler reads the host and rebuilds the
        ' importer.
        _currMdiHostVm = currentMdiHostVm
        _currFilerVm = currentFiler

        ' The payer combo shows each payer's LocationAndName text and uses its Id as the value, so
        ' SelectedItem is the FilerVm itself.
        Dim filerList = _currMdiHostVm.Filers

        cboFiler.DisplayMember = "LocationAndName"
        cboFiler.ValueMember = "Id"
        cboFiler.DataSource = filerList
        ' Selecting the passed payer raises SelectedValueChanged, which copies it into
        ' _currFilerVm again and rebuilds _vm for it.
        cboFiler.SelectedItem = currentFiler
    End Sub

    ''' <summary>
    ''' Changing the form discards the previous importer and clears the record count, so a count
    ''' typed for one form is never reused for another.
    ''' </summary>
    Private Sub cboTaxForm_SelectedIndexChanged(eventSender As Object, eventArgs As EventArgs) Handles cboTaxForm.SelectedIndexChanged
        GetNewVM()
        ' The user must type a new count; cmdImport_Click refuses a non-numeric value.
        txtExcelRecordCount.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Maps the form name shown in cboTaxForm to a new importer for the current payer. Only W-2C
    ''' shows txtYear, because only W-2C needs a corrected year. Each name added by TaxFormList
    ''' needs a matching Case here; any name without one falls to Case Else and leaves _vm Nothing.
    ''' </summary>
    Private Sub GetNewVM()
        Dim frm As String = cboTaxForm.Text

        ' Matching is on the exact display text, so "1098", "1098-E" and "1098-T" are three
        ' distinct cases.
        Select Case frm
            Case "1099-MISC"
                _vm = New ExcelImport1099miscVM(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "1095-C"
                ' With no payer selected, the 1095-C case does nothing and _vm keeps its previous
                ' value. The W-2 and W-2C cases instead go on to build an importer with Nothing.
                If Not _currFilerVm Is Nothing Then
                    ' ACA and W-2 forms need a payer EIN. A payer whose tax id is an SSN is
                    ' refused, the form selection is cleared and the importer is dropped.
                    If _currFilerVm.IsTaxIdSsn Then
                        MsgBox("This Payer is setup with an SSN and Form 1095-C cannot be filed with an SSN; a payer EIN is required to file Form 1095-C.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Reminder")

                        ' Clearing the selection here can raise SelectedIndexChanged again. That
                        ' re-enters GetNewVM with empty text, which lands in Case Else and leaves
                        ' _vm Nothing.
                        cboTaxForm.SelectedValue = 0
                        cboTaxForm.Text = String.Empty
                        cboTaxForm.SelectedIndex = -1
                        _vm = Nothing
                        Exit Sub
                    Else
                        ' The GetACACountryName stored procedure is looked up with the payer's
                        ' country code. Any row in its first table means ACA forms may be filed
                        ' for that country.
                        Dim dsCountryName As DataSet
                        Dim commandTypeDataset As CommandType
                        Dim prmArray(1) As SqlClient.SqlParameter
                        ' The parameter goes into slot 1 of a two-slot array.
                        prmArray(1) = New SqlClient.SqlParameter("@CountryCode", _currFilerVm.CountryCode.CountryCode.ToString)
                        dsCountryName = Utilities.DBUtils.ExecuteDataset(ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString(), commandTypeDataset.StoredProcedure, "GetACACountryName", prmArray)

                        ' An empty first table means the country is not allowed: the form
                        ' selection is cleared and no 1095-C importer is built.
                        If (Not dsCountryName.Tables(0) Is Nothing) AndAlso dsCountryName.Tables(0).Rows.Count > 0 Then
                            ' The notice is shown before the importer is built. Covered
                            ' individuals beyond the sixth have to be entered by hand after the
                            ' import.
                            MsgBox("When importing 1095-C data, a maximum of 6 covered individuals can be imported in Part III." + vbCrLf + " " + vbCrLf + "If there are more 6 covered individuals all others will need to be manually entered on the form on tab Part III (Continued) after importing the intial data.", MsgBoxStyle.Information, "1095-C Import Notice")
                            _vm = New ExcelImport1095CVM(_currFilerVm)
                            txtYear.Visible = False
                            txtYear.Enabled = False
                        Else
                            MsgBox("ACA Forms can not be filed with this payer's country.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "1095-C Import Notice")
                            cboTaxForm.SelectedValue = 0
                            cboTaxForm.Text = String.Empty
                            cboTaxForm.SelectedIndex = -1
                        End If
                    End If
                End If
            ' Same payer checks as 1095-C: the SSN payer is refused, then the country must be
            ' returned by GetACACountryName; the notice concerns Part IV instead of Part III.
            Case "1095-B"
                If Not _currFilerVm Is Nothing Then
                    If _currFilerVm.IsTaxIdSsn Then
                        MsgBox("This Payer is setup with an SSN and Form 1095-B cannot be filed with an SSN; a payer EIN is required to file Form 1095-B.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Reminder")

                        cboTaxForm.SelectedValue = 0
                        cboTaxForm.Text = String.Empty
                        cboTaxForm.SelectedIndex = -1
                        _vm = Nothing
                        Exit Sub
                    Else
                        Dim arParm(1) As SqlClient.SqlParameter
                        arParm(1) = New SqlClient.SqlParameter("@CountryCode", _currFilerVm.CountryCode.CountryCode.ToString)
                        Dim dsCountryName = Utilities.DBUtils.ExecuteDataset(ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString(), CommandType.StoredProcedure, "GetACACountryName", arParm)

                        If (Not dsCountryName.Tables(0) Is Nothing) AndAlso dsCountryName.Tables(0).Rows.Count > 0 Then
                            MsgBox("When importing 1095-B data, a maximum of 6 covered individuals can be imported in Part IV." + vbCrLf + " " + vbCrLf + "If there are more 6 covered individuals all others will need to be manually entered on the form on tab Part IV (Continued) after importing the intial data.", MsgBoxStyle.Information, "1095-B Import Notice")
                            _vm = New ExcelImport1095BVM(_currFilerVm)
                            txtYear.Visible = False
                            txtYear.Enabled = False
                        Else
                            MsgBox("ACA Forms can not be filed with this payer's country.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "1095-B Import Notice")
                            cboTaxForm.SelectedValue = 0
                            cboTaxForm.Text = String.Empty
                            cboTaxForm.SelectedIndex = -1
                        End If
                    End If
                End If

            ' The remaining cases need no payer checks and differ only in the importer type they
            ' build.
            Case "1099-INT"
                _vm = New ExcelImport1099IntVm(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            ' "Recipients List" builds a recipient importer rather than a tax-form importer;
            ' cmdImport_Click also words its prompt and final status differently for it.
            Case "Recipients List"
                _vm = New ExcelImportRecipient(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            ' W-2 repeats only the SSN check; there is no country check.
            Case "W-2"
                ' When no payer is selected, the check is skipped and the W-2 importer is built
                ' with Nothing.
                If Not _currFilerVm Is Nothing Then
                    If _currFilerVm.IsTaxIdSsn Then
                        MsgBox("This Payer is setup with an SSN and Form W-2 cannot be filed with an SSN; a payer EIN is required to file Form W-2.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Reminder")

                        cboTaxForm.SelectedValue = 0
                        cboTaxForm.Text = String.Empty
                        cboTaxForm.SelectedIndex = -1
                        _vm = Nothing
                        Exit Sub
                    End If
                End If
                _vm = New ExcelImportW2Vm(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "1098-T"
                _vm = New ExcelImport1098Tvm(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "1098"
                _vm = New ExcelImport1098Vm(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "1099-C"
                _vm = New ExcelImport1099cVm(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "3921"
                _vm = New ExcelImport3921vm(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "3922"
                _vm = New ExcelImport3922vm(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "1099-B"
                _vm = New ExcelImport1099bVm(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "1099-S"
                _vm = New ExcelImport1099SVM(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "1099-DIV"
                _vm = New ExcelImport1099DivVm(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "1099-R"
                _vm = New ExcelImport1099RVM(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "1099-G"
                _vm = New ExcelImport1099Gvm(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "1099-A"
                _vm = New ExcelImport1099Avm(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "1099-Q"
                _vm = New ExcelImport1099Qvm(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "5498-ESA"
                _vm = New ExcelImport5498EsaVM(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "5498-SA"
                _vm = New ExcelImport5498SaVM(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "5498"
                _vm = New ExcelImport5498VM(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "1098-E"
                _vm = New ExcelImport1098EVM(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "1099-CAP"
                _vm = New ExcelImport1099CAPvm(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "1099-PATR"
                _vm = New ExcelImport1099PATRvm(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "W-2G"
                _vm = New ExcelImportW2Gvm(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "1099-LTC"
                _vm = New ExcelImport1099LtcVM(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "1099-OID"
                _vm = New ExcelImport1099OidVM(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            Case "1099-SA"
                _vm = New ExcelImport1099SaVM(_currFilerVm)
                txtYear.Visible = False
                txtYear.Enabled = False
            ' W-2C repeats the W-2 SSN check and is the only form that shows txtYear.
            Case "W-2C"
                If Not _currFilerVm Is Nothing Then
                    If _currFilerVm.IsTaxIdSsn Then
                        MsgBox("This Payer is setup with an SSN and Form W-2C cannot be filed with an SSN; a payer EIN is required to file Form W-2C.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Reminder")
                        cboTaxForm.SelectedValue = 0
                        cboTaxForm.Text = String.Empty
                        cboTaxForm.SelectedIndex = -1
                        _vm = Nothing
                        Exit Sub
                    End If
                End If
                ' txtYear is shown and enabled so cmdImport_Click can read and range-check the
                ' corrected year.
                _vm = New ExcelImportw2cvm(_currFilerVm)
                txtYear.Visible = True
                txtYear.Enabled = True

            ' Any other text, including the empty text after a selection is cleared, leaves no
            ' importer.
            Case Else
                _vm = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' Runs the whole import on the UI thread. It first checks the payer, the form, the record
    ''' count and, for W-2C, the year. It then asks overwrite/add/cancel, gets a workbook path and
    ''' hands everything to _vm. The importer is called in a fixed order: read, delete old data if
    ''' overwriting, validate, fetch errors, remove error rows, save errors, save records, prepare,
    ''' update forms.
    ''' </summary>
    Private Sub cmdImport_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdImport.Click
        Dim msg As String = String.Empty
        Dim frm As String
        Dim prepData As Object

        ' The status label is made visible before the checks, so it stays visible even when a
        ' check exits early.
        lbPanel.Visible = True

        ' Strips hyphens and then "s " to get a compact form key, so "W-2C" becomes "W2C" and
        ' "Recipients List" becomes "RecipientList". Only the "W2C" comparison below reads it.
        frm = cboTaxForm.Text.Replace("-", String.Empty)
        frm = frm.Replace("s ", String.Empty)
        String.Format("Template{0}", frm)

        ' "Select Payer" counts as no payer, the same as empty text.
        If cboFiler.Text = String.Empty Or cboFiler.Text = "Select Payer" Then
            MsgBox("Please select a payer first.", MsgBoxStyle.Information, "Import Data")
            Exit Sub
        End If

        If cboTaxForm.Text = String.Empty Then
            MsgBox("Please select type of tax form.", MsgBoxStyle.Information, "Import Data")
            Exit Sub
        End If

        ' IsNumeric accepts the count text before CInt converts it further down.
        If Not IsNumeric(txtExcelRecordCount.Text) Then
            MsgBox("Please enter number of records to import.", MsgBoxStyle.Information, "Import Data")
            txtExcelRecordCount.Focus()
            Exit Sub
        End If

        ' prepData is the upper bound for the corrected year: with 2017 here, a year of 2018 is
        ' rejected and 2016 passes.
        prepData = 2017

        ' The corrected year is checked only for W-2C, the only form whose importer receives
        ' CorrectedYear.
        If frm = "W2C" Then
            _vm.CorrectedYear = txtYear.Text
            ' And binds tighter than Or, so this fails on blank text or on the "Year" placeholder
            ' left unedited.
            If Trim(txtYear.Text) = String.Empty Or Trim(txtYear.Text) <> String.Empty And txtYear.Text = "Year" Then
                MsgBox("Please enter the year correction for W-2C.", MsgBoxStyle.Critical, "Import Data")
                Exit Sub
            End If

            ' Val reads the leading number, so "2016.5" counts as 2016.5 and "20a" as 20, which
            ' the 1900 check below then rejects.
            If Val(txtYear.Text) > prepData Then
                MsgBox("Corrected Year cannot be greater than current year.", MsgBoxStyle.Critical, "Import Data")
                Exit Sub
            End If
            If Val(txtYear.Text) < 1900 Then
                MsgBox("Corrected Year must be after 1900.", MsgBoxStyle.Critical, "Import Data")
                Exit Sub
            End If
        End If

        ' The prompt wording depends on the form. Both prompts offer Overwrite, Add and Cancel.
        If cboTaxForm.Text = "Recipients List" Then
            msg = "You are about to import a list of recipients for this payer/company?     " & vbCrLf & vbCrLf
            msg &= "Please select whether you would like to overwrite existing recipient records or add to existing recipient records." & vbCrLf
        End If

        ' Every form other than the recipient list gets a prompt naming the selected form.
        If cboTaxForm.Text <> "Recipients List" AndAlso cboTaxForm.Text <> String.Empty Then
            msg = "You are about To import a list Of tax data Of " & cboTaxForm.Text & " For this payer/company?  " & vbCrLf & vbCrLf
            msg &= "Please Select whether you would Like To overwrite existing " & cboTaxForm.Text & " records "
            msg &= "Or add To existing " & cboTaxForm.Text & " records."
        End If

        ' The result is stored in the shared StringUtil.RetVar. Cancel clears the count and status
        ' and exits before any controls are disabled.
        StringUtil.RetVar = xMsgBox(msg, "Import Data", 32, 512, 0, 0, "Overwrite", "Add", "Cancel", Nothing, 0)
        Select Case StringUtil.RetVar
            Case MsgBoxResult.Cancel
                txtExcelRecordCount.Text = String.Empty
                lbPanel.Text = String.Empty
                Exit Sub
            ' Overwrite: IsExcelAdded stays False, so DeleteData runs before loading and Modify
            ' saves the rows.
            Case MsgBoxResult.Yes
                IsExcelAdded = False
            ' Add: IsExcelAdded becomes True, so nothing is deleted and Update saves the rows. Any
            ' other result keeps the value from the previous import.
            Case MsgBoxResult.No
                IsExcelAdded = True
        End Select

        'Update Form Data
        Dim msgError As String

        ' The controls are locked from here on. Every exit below calls FormAccess(True) to unlock
        ' them again.
        FormAccess(False)

        Dim dt As DataTable
        lbPanel.Text = "Opening " & cboTaxForm.Text & " data"

        ' An empty path means the file dialog was cancelled: the controls are unlocked and nothing
        ' is read.
        Dim storedFile As String = OpenFileDialogUtil.OpenFileDialogExcel("", "")
        If storedFile = String.Empty Then
            FormAccess(True)
            Exit Sub
        End If


        ' A form without an importer is reported as not yet available, after the file is chosen
        ' but before it is read.
        If Not _vm Is Nothing Then
            ' txtExcelRecordCount was checked as a number above. Its MaxLength of 5 caps
            ' the value at 99999. dt must be assigned by GetExcelData, because it is read below.
            msgError = _vm.GetExcelData(storedFile, CInt(txtExcelRecordCount.Text), dt)
        Else
            MsgBox("This tax form will be available in an upcoming release.", MsgBoxStyle.Information, "Import Data")

            lbPanel.Text = String.Empty
            lbPanel.Refresh()
            Me.Cursor = Cursors.Default
            FormAccess(True)
            Exit Sub
        End If

        ' An empty message from GetExcelData means the workbook was read; any text is shown as an
        ' error and the import stops with nothing deleted.
        If msgError = String.Empty Then
            ' Existing data is deleted only after the workbook has been read without error, so a
            ' failed read never wipes the current records.
            If IsExcelAdded = False Then _vm.DeleteData()
            ' Each stage's label is refreshed and then followed by a pause. The handler blocks the
            ' message loop, so without Refresh the label would not repaint until the end.
            Thread.Sleep(1000)

            lbPanel.Text = "Opening " & cboTaxForm.Text & " data"
            lbPanel.Refresh()
            gridExcel.DataSource = dt
            gridExcel.Refresh()

            Thread.Sleep(1000)

            lbPanel.Text = "Validating " & cboTaxForm.Text & " data"
            lbPanel.Refresh()
            ' The rows are validated in place, and the grid is rebound to the same table
            ' afterwards.
            _vm.ValidateExcelData(dt)
            gridExcel.DataSource = dt
            Thread.Sleep(1000)

            lbPanel.Text = "Checking " & cboTaxForm.Text & " data"
            lbPanel.Refresh()
            Dim dtError As DataTable

            ' dtError is filled by the importer; it must be assigned there, because its row count
            ' is read below.
            _vm.GetImportErrorData(dtError)

            Thread.Sleep(100)

            ' After the error rows are removed, the grid is rebound, so its row count reflects
            ' what remains to be saved.
            _vm.DeleteExcelErrorData(dt)
            gridExcel.DataSource = dt

            ' Example: with 10 records entered, 2 error rows and 8 rows left in the grid, the
            ' summary below reads "Original: 10 // Errors: 2 // Imported: 8".
            _countOfError = dtError.Rows.Count
            _countOfOriginalRecords = gridExcel.RowCount

            lbPanel.Text = "Recording " & cboTaxForm.Text & " error "
            lbPanel.Refresh()

            ' Errors are recorded before the good rows are saved, so they are stored even if a
            ' later save step throws.
            _vm.SaveToErrorExcel(dt)

            lbPanel.Text = "Saving " & cboTaxForm.Text & " data"
            lbPanel.Refresh()

            lbPanel.Text = "Saving recipient data"
            lbPanel.Refresh()


            ' Modify is used for overwrite and Update for add, matching the choice made at the
            ' prompt.
            If IsExcelAdded = False Then
                _vm.Modify(dt)
            Else
                _vm.Update(dt)
            End If

            lbPanel.Text = "Saving tax data"
            lbPanel.Refresh()
            ' PrepareData runs before UpdateTaxForm writes the tax-form data from the saved rows.
            _vm.PrepareData()
            _vm.UpdateTaxForm(dt)

            ' The message is read from a shared member of the 1099-MISC importer, whichever form
            ' was imported.
            TextBox1.Text = ExcelImport1099miscVM.message


        Else
            ' The reader's message is shown in a dialog with only a Close button; the status is
            ' cleared and the controls unlocked.
            StringUtil.RetVar = xMsgBox(msgError, "Errors Found", 48, 512, 0, 0, Nothing, Nothing, "Close", Nothing, 0)

            lbPanel.Text = String.Empty
            lbPanel.Refresh()
            Me.Cursor = Cursors.Default
            FormAccess(True)
            Exit Sub
        End If

        ' "Original" is the count the user typed, not the number of rows read from the workbook.
        msg = " Original: " & txtExcelRecordCount.Text & "   //   Errors: " & _countOfError & "   //   Imported: " & _countOfOriginalRecords
        lbPanel.Text = msg
        lbPanel.Refresh()

        ' Details are not listed here: the notice points the user to the import error list screen.
        If _countOfError > 0 Then
            msg = "There were errors found during the import process.  "
            msg &= "To view the specific errors, go to Payers & Recipients in the navigation bar, "
            msg &= "select View Import Error List then select the Error List from the drop down menu."

            StringUtil.RetVar = xMsgBox(msg, "Errors Found", 48, 512, 0, 0, Nothing, Nothing, "Close", Nothing, 0)
        End If

        ' A zero row count after error removal leaves the status blank instead of claiming an
        ' import.
        If _countOfOriginalRecords <> 0 Then
            If cboTaxForm.Text = "Recipients List" Then
                lbPanel.Text = " " & cboTaxForm.Text & " is imported."
            Else
                lbPanel.Text = " " & cboTaxForm.Text & " tax file is imported."
            End If
        Else
            lbPanel.Text = " "
        End If

        lbPanel.Refresh()
        Me.Cursor = Cursors.Default

        FormAccess(True)
    End Sub


    ''' <summary>
    ''' Deletes every recipient and form of the selected payer through the DeleteAllFormsByFiler
    ''' stored procedure, after a Yes/No confirmation. The selected tax form plays no part in this.
    ''' </summary>
    Private Sub cmdDBReset_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdDBReset.Click
        Dim msg As String = String.Empty
        Dim frm As String

        If cboFiler.Text = String.Empty Or cboFiler.Text = "Select Payer" Then
            MsgBox("Please select a payer first.", MsgBoxStyle.Information, "Import Data")
            Exit Sub
        End If

        frm = cboTaxForm.Text.Replace("-", String.Empty)

        msg = "Are you sure you want to delete all recipients and all forms for those recipients for this payer?" & vbCrLf &
            "This action cannot be undone."

        Dim ConnectionStringfiling As String = ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString()
        ' Any answer other than No goes ahead with the deletion.
        If MsgBox(msg, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Delete Data") <> MsgBoxResult.No Then
            Try
                Dim arParms(2) As SqlClient.SqlParameter
                ' The payer is identified by the Id of _currFilerVm, and "0" is passed as
                ' @IsDelete. The third slot of the array is left empty.
                arParms(0) = New SqlClient.SqlParameter("@FilerId", _currFilerVm.Id)
                arParms(1) = New SqlClient.SqlParameter("@IsDelete", "0")
                ' Any exception from the call is caught and dropped, so the user sees no message
                ' whether the delete succeeded or failed.
                Utilities.DBUtils.ExecuteNonQuery(ConnectionStringfiling, CommandType.StoredProcedure, "DeleteAllFormsByFiler", arParms)
            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' The form name is passed to the save dialog helper, which receives the name of the template
    ''' to write.
    ''' </summary>
    Private Sub cmdTemplate_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdTemplate.Click
        '=============================================================================================
        ' Purp: Generate Excel template
        '=============================================================================================
        Dim frm As String = cboTaxForm.Text
        Dim retFileName As String

        If String.IsNullOrWhiteSpace(frm) Then
            MsgBox("Please select a tax form template.", MsgBoxStyle.Information, "Recipient Data Template")
            Exit Sub
        End If

        ' An empty return means the save was cancelled, and no message is shown.
        retFileName = OpenFileDialogUtil.SaveFileDialogExcel(frm, "", "")
        If retFileName <> String.Empty Then
            MsgBox("The Excel template is created." & vbNewLine &
                   "Please use this Excel file to enter recipients" & "'" & " tax data for import.", MsgBoxStyle.Information, "Recipient Data Template")
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' The tax form list is filled at load rather than in the constructor. The payer combo is
    ''' already bound by then.
    ''' </summary>
    Private Sub frmDataImportPrep_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        TaxFormList()
        Me.BringToFront()
    End Sub

    Public Sub PayerList()

    End Sub

    ''' <summary>
    ''' Fills cboTaxForm with the forms allowed for the host's software version: Business gets every
    ''' form, Standard a subset, and ACA only the recipient list and the 1095 forms. Any other
    ''' version leaves the list empty. Every name must match a Case in GetNewVM.
    ''' </summary>
    Private Sub TaxFormList()
        cboTaxForm.Items.Clear()

        ' Items are cleared first, so calling this again never duplicates entries.
        If _currMdiHostVm.SoftwareVersion = Enums.ApplicationPermissionEnum.Business Then
            cboTaxForm.Items.Add("Recipients List")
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
            cboTaxForm.Items.Add("1095-C")
            cboTaxForm.Items.Add("W-2")
            cboTaxForm.Items.Add("W-2C")
        ElseIf _currMdiHostVm.SoftwareVersion = Enums.ApplicationPermissionEnum.Standard Then
            cboTaxForm.Items.Add("Recipients List")
            cboTaxForm.Items.Add("1098")
            cboTaxForm.Items.Add("1098-T")
            cboTaxForm.Items.Add("1099-B")
            cboTaxForm.Items.Add("1099-C")
            cboTaxForm.Items.Add("1099-DIV")
            cboTaxForm.Items.Add("1099-INT")
            cboTaxForm.Items.Add("1099-MISC")
            cboTaxForm.Items.Add("1099-R")
            cboTaxForm.Items.Add("1099-S")
            cboTaxForm.Items.Add("W-2")

        ElseIf _currMdiHostVm.SoftwareVersion = Enums.ApplicationPermissionEnum.ACA Then
            cboTaxForm.Items.Add("Recipients List")
            cboTaxForm.Items.Add("1095-B")
            cboTaxForm.Items.Add("1095-C")
        End If
    End Sub

    ''' <summary>
    ''' Toggles only the three action buttons and the label's visibility. FormAccess covers more
    ''' controls but leaves lbPanel visibility alone.
    ''' </summary>
    Private Sub DisableImportButtons()
        cmdDBReset.Enabled = False
        cmdTemplate.Enabled = False
        cmdImport.Enabled = False
        lbPanel.Visible = False
    End Sub

    Private Sub EnableImportButtons()
        cmdDBReset.Enabled = True
        cmdImport.Enabled = True
        cmdTemplate.Enabled = True
        lbPanel.Visible = True
    End Sub

    ''' <summary>
    ''' One switch for every input and button during an import, including Close and the payer and
    ''' form combos, so the selection cannot change while _vm is in use.
    ''' </summary>
    Private Sub FormAccess(ByRef bEnable As Boolean)
        'Description - Logic to Enable and disable the form Access with the passed parameter 
        'Created Date  -11/26/2014
        cmdImportHelp.Enabled = bEnable
        cmdTemplate.Enabled = bEnable
        cmdImport.Enabled = bEnable
        cmdDBReset.Enabled = bEnable
        cmdClose.Enabled = bEnable
        cboTaxForm.Enabled = bEnable
        txtExcelRecordCount.Enabled = bEnable
        ' Re-enabling sets txtYear.Enabled to True even for forms where GetNewVM disabled it; its
        ' Visible flag still hides it for those forms.
        txtYear.Enabled = bEnable
        cboFiler.Enabled = bEnable
    End Sub

    ''' <summary>
    ''' Closing also refreshes the host's data, so imported records appear on the main form.
    ''' </summary>
    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        ' Closed before it is disposed: under Mono only closing a modal dialog enables its owner again.
        Me.Close()
        Me.Dispose()
        ' _currMdiHostVm is a field on this object, so it can still be read after Dispose.
        _currMdiHostVm.GetData() 'refresh form data on main form
    End Sub

    Private Sub cboPayer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFiler.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' A new payer replaces _currFilerVm, and the importer is rebuilt for the form still selected.
    ''' For 1095 and W-2 forms this reruns the SSN and country checks against the new payer. The
    ''' form selection is then cleared, so the user must choose a form again.
    ''' </summary>
    Private Sub cboPayer_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboFiler.SelectedValueChanged
        Dim p As ComboBox
        p = TryCast(sender, ComboBox)

        If p IsNot Nothing Then
            ' CType throws if the selected item is not a FilerVm; the combo is bound only to the
            ' host's Filers list.
            _currFilerVm = CType(p.SelectedItem, FilerVm)
            ' GetNewVM runs before the form text is cleared, so it still sees the previously
            ' selected form.
            GetNewVM()
            cboTaxForm.Text = String.Empty
            cboTaxForm.SelectedValue = 0
        End If
    End Sub

    Private Sub txtYear_TextChanged(sender As Object, e As EventArgs) Handles txtYear.TextChanged

    End Sub

    Private Sub txtExcelRecord_TextChanged(sender As Object, e As EventArgs) Handles txtExcelRecordCount.TextChanged

    End Sub

    Private Sub cboTaxForm_AutoSizeChanged(sender As Object, e As EventArgs) Handles cboTaxForm.AutoSizeChanged

    End Sub

    ''' <summary>
    ''' ACA editions open their own help file, and all others open the general one. The topic comes
    ''' from the host in both cases.
    ''' </summary>
    Private Sub cmdImportHelp_Click(sender As Object, e As EventArgs) Handles cmdImportHelp.Click

        Dim strHelpFile As String

        If _currMdiHostVm.SoftwareVersion = Enums.ApplicationPermissionEnum.ACA Then
            strHelpFile = _currMdiHostVm.HelpFileACA
        Else
            strHelpFile = _currMdiHostVm.Helpfile
        End If

        ' The help file path is built from the application directory and the file name supplied by
        ' the host view model.
        Help.ShowHelp(Me,
                      My.Application.Info.DirectoryPath & "\" & strHelpFile,
                      HelpNavigator.Topic,
                      _currMdiHostVm.ExcelImportHelpTopic)

    End Sub

    ''' <summary>
    ''' Only digits, Backspace and "." reach the box; every other key is dropped. Pasted text
    ''' doesn't raise KeyPress, so the range checks in cmdImport_Click still see whatever the box
    ''' holds.
    ''' </summary>
    Private Sub txtYear_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtYear.KeyPress
        'Accept only numbers 
        If Not Char.IsNumber(e.KeyChar) AndAlso e.KeyChar <> Chr(Keys.Back) AndAlso e.KeyChar <> "." Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Clicking clears the "Year" placeholder. If it is left in place, the W-2C check in
    ''' cmdImport_Click treats it as blank.
    ''' </summary>
    Private Sub txtYear_Click(sender As Object, e As EventArgs) Handles txtYear.Click
        If txtYear.Text = "Year" Then
            txtYear.Text = ""
        End If
    End Sub
End Class
