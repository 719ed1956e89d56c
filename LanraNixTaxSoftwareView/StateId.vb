' A Windows Forms dialog that records a state ID against each US state code for one filer. The
' constructor stores the filer ID in both the form and the view model, then fills the grid with
' the filer's saved state codes. Picking a state looks up any existing record and sets the save
' button's caption to "Save" or "Update"; BtSave_Click reads that caption as its insert-or-update
' flag. The combo's state list is loaded from the GetUsStateCodeList stored procedure on the first
' click on the combo or the grid. Every save or delete reloads the grid through StateList.
Imports System.Data
Imports System.Data.SqlClient
Imports LanraNix.TaxSoftware.EfileService
Imports LanraNix.TaxSoftware.ViewModel
Public Class StateId
    ''' <summary>
    ''' The view model's StateID, StateCode, Filerld and SId are set just before each save, update
    ''' or delete call that uses them.
    ''' </summary>
    Dim _VM As New StateCodeVM
    Private Fid As Integer           'Filer ID of the filer currently being processed

    Public Sub New(ByVal FilerId As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Fid = FilerId   'Set the Filer ID of the current filer
        _VM.Filerld = FilerId
        StateList()
    End Sub
    Private Sub State_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        GrideList.AllowUserToAddRows = False
        ' A matching record for the combo's current text means the filer already has this state,
        ' so the button opens in update mode.
        If _VM.GetStateByStateCode(cboState.Text.Trim(), Fid).Rows.Count > 0 Then
            BtSave.Text = "Update"
        Else
            BtSave.Text = "Save"
        End If
    End Sub
    Private Sub StateList()
        GrideList.ReadOnly = True 'Changed from FALSE to TRUE per EFILE-344
        GrideList.DataSource = _VM.GetStateCode()
        ' Column 0 stays in the data after it is hidden, because btDelete_Click reads the record
        ' key from it; GrideList_Click reads the state code from column 1 and the state ID from
        ' column 2.
        GrideList.Columns(0).Visible = False
        GrideList.Columns(3).Visible = False
        If GrideList.Rows.Count < 1 Then
            btDelete.Enabled = False
        Else
            btDelete.Enabled = True
        End If
    End Sub

    Private Sub btClose_Click(sender As Object, e As EventArgs) Handles btClose.Click
        ' Closed before it is disposed: under Mono only closing a modal dialog enables its owner again.
        MyBase.Close()
        MyBase.Dispose()
    End Sub

    Private Sub BtSave_Click(sender As Object, e As EventArgs) Handles BtSave.Click
        If (cboState.Text.Trim() = String.Empty) Then
            MsgBox("Please select a State Code.")
        Else
            _VM.StateID = txtStateId.Text.Trim()
            _VM.StateCode = cboState.Text.Trim()
            _VM.Filerld = Fid
            ' The button caption alone chooses insert or update, and both paths then call
            ' UpdateStateIdTaxForms.
            If BtSave.Text = "Save" Then
                _VM.SaveStateCode()   'Save the state code for this filer
                _VM.UpdateStateIdTaxForms()
            End If
            If BtSave.Text = "Update" Then
                _VM.UpdateStateCode()   'Save any updated state code changes
                _VM.UpdateStateIdTaxForms()
            End If
            ' The state is looked up again after the write, so the caption matches what is now
            ' stored; after a first save of a state it becomes "Update".
            If _VM.GetStateByStateCode(cboState.Text.Trim(), Fid).Rows.Count > 0 Then
                BtSave.Text = "Update"
            Else
                BtSave.Text = "Save"
            End If
        End If

        ' The grid is reloaded even when the empty-state message was shown.
        StateList()
    End Sub

    Private Sub btDelete_Click(sender As Object, e As EventArgs) Handles btDelete.Click
        Dim dt As DataTable = _VM.GetStateCode()
        Dim FormName As DataGridViewCell = GrideList.CurrentRow.Cells(0)

        ' The row count comes from a fresh query rather than from the grid.
        If dt.Rows.Count > 0 Then
            ' The key comes from hidden column 0 of the selected row; Integer.Parse throws if that
            ' cell is not numeric.
            _VM.SId = Integer.Parse(GrideList.CurrentRow.Cells(0).Value.ToString())
            _VM.Delete()

            txtStateId.Clear()
            ' Calling the handler directly resets the caption and the ID box for the combo's
            ' current state now that its record is gone.
            cboState_SelectedIndexChanged(cboState, EventArgs.Empty)

        End If

        StateList()

    End Sub

    Private Sub txtStateId_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtStateId.KeyPress
    End Sub

    Private Sub cboState_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboState.KeyPress
    End Sub

    Private Sub cboState_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboState.SelectedIndexChanged
        Dim dt As DataTable = _VM.GetStateByStateCode(cboState.Text.Trim(), Fid)
        If (dt.Rows.Count > 0) Then
            BtSave.Text = "Update"
            txtStateId.Text = dt.Rows(0)("StateID").ToString().Trim
        Else
            BtSave.Text = "Save"
            txtStateId.Text = ""
        End If
    End Sub

    Private Sub cboState_Click(sender As Object, e As EventArgs) Handles cboState.Click
        Dim ds As DataSet
        Dim ConnectionType As String = System.Configuration.ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString()
        Dim commandType As CommandType = CommandType.StoredProcedure
        Dim commandText As String = "GetUsStateCodeList"
        ds = LanraNix.Utilities.DBUtils.ExecuteDataset(ConnectionType, commandType, commandText)
        ' The list is bound only if the combo has none yet and the query returned rows.
        If cboState.DataSource Is Nothing AndAlso Not ds.Tables(0) Is Nothing AndAlso ds.Tables(0).Rows.Count > 0 Then
            cboState.DisplayMember = "StateOrProvinceCode"
            cboState.ValueMember = "StateOrProvinceCode"
            cboState.DataSource = ds.Tables(0)
        End If
        ' The handler is detached even when no rows came back, so later clicks do not run the
        ' query again.
        RemoveHandler cboState.Click, AddressOf cboState_Click
    End Sub

    Private Sub GrideList_Click(sender As Object, e As EventArgs) Handles GrideList.Click
        ' Unlike cboState_Click, this path binds the first table without checking its rows, and
        ' only while the combo is still unbound.
        If cboState.DataSource Is Nothing Then
            Dim ds As DataSet
            Dim ConnectionType As String = System.Configuration.ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString()
            Dim commandType As CommandType = CommandType.StoredProcedure
            Dim commandText As String = "GetUsStateCodeList"
            ds = LanraNix.Utilities.DBUtils.ExecuteDataset(ConnectionType, commandType, commandText)
            cboState.DisplayMember = "StateOrProvinceCode"
            cboState.ValueMember = "StateOrProvinceCode"
            cboState.DataSource = ds.Tables(0)
        End If
        ' The selected row's state code and ID are copied into the editors.
        If (GrideList.Rows.Count > 0) Then
            cboState.Text = GrideList.CurrentRow.Cells(1).Value.ToString().Trim
            txtStateId.Text = GrideList.CurrentRow.Cells(2).Value.ToString().Trim
        End If
    End Sub
End Class
