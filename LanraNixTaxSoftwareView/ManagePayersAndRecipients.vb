Imports LanraNix.TaxSoftware.ViewModel

''' <summary>
''' Payers & Recipients: the payers, the recipients of the chosen payer, and New / Edit / Delete
''' for each; new and edit go through the Filer dialog.
''' </summary>
Public Class ManagePayersAndRecipients
    ''' <summary>
    ''' Shared with every Filer dialog this form opens, and used for all loading. The parameterless
    ''' constructor leaves it unset and loads nothing.
    ''' </summary>
    Private ReadOnly _currMdiHostVm As MdiHostVM

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(currentMdiHostVm As MdiHostVM)
        InitializeComponent()
        _currMdiHostVm = currentMdiHostVm
        ' Display members are set before LoadPayers binds the lists, so items appear with these
        ' texts from the first load.
        lstPayers.DisplayMember = "LocationAndName"
        lstRecipients.DisplayMember = "Description"
        LoadPayers()
    End Sub

    Private ReadOnly Property SelectedPayer As FilerVm
        Get
            ' TryCast gives Nothing when no row is chosen, and the button-enabling code relies on
            ' that.
            Return TryCast(lstPayers.SelectedItem, FilerVm)
        End Get
    End Property

    Private ReadOnly Property SelectedRecipient As RecipientVM
        Get
            Return TryCast(lstRecipients.SelectedItem, RecipientVM)
        End Get
    End Property

    ''' <summary>
    ''' Reloads the payers, keeping the chosen one chosen (the first at the start).
    ''' </summary>
    Private Sub LoadPayers()
        ' The chosen Id is read before the DataSource is replaced, because rebinding changes the
        ' selection. Zero means nothing was chosen. For example, with payer 7 chosen, the reload
        ' looks up Id 7 in the new list. If that payer is gone, FirstOrDefault gives Nothing.
        Dim id = If(SelectedPayer Is Nothing, 0, SelectedPayer.Id)
        ' Runs before FilerVm.GetFilers, so the list is built after the host has reloaded its
        ' filers.
        _currMdiHostVm.GetFilers()
        Dim payers = FilerVm.GetFilers(_currMdiHostVm)
        lstPayers.DataSource = payers
        If id <> 0 Then lstPayers.SelectedItem = payers.FirstOrDefault(Function(f) f.Id = id)
        ' Recipients are reloaded here so they match the payer chosen after the rebinding.
        LoadRecipients()
    End Sub

    Private Sub LoadRecipients()
        ' With no payer, an empty list stays bound so the previous payer's recipients are cleared.
        lstRecipients.DataSource = If(SelectedPayer Is Nothing, New List(Of RecipientVM), RecipientVM.GetRecipients(_currMdiHostVm, SelectedPayer))
        btnEditPayer.Enabled = SelectedPayer IsNot Nothing
        btnDeletePayer.Enabled = SelectedPayer IsNot Nothing
        btnNewRecipient.Enabled = SelectedPayer IsNot Nothing
        btnEditRecipient.Enabled = SelectedRecipient IsNot Nothing
        btnDeleteRecipient.Enabled = SelectedRecipient IsNot Nothing
    End Sub

    Private Sub ShowFiler(filerVm As FilerVm, recipientVm As RecipientVM, entityType As Filer.EntityTypeEnum)
        ' The ACA edition's variants give the dialog its Company/Employee wording and country list.
        If _currMdiHostVm.SoftwareVersion = LanraNix.TaxSoftware.Enums.ApplicationPermissionEnum.ACA Then
            ' Filer maps to FACAFiler. Any other type, in practice Recipient, maps to
            ' FACARecipient.
            entityType = If(entityType = Filer.EntityTypeEnum.Filer, Filer.EntityTypeEnum.FACAFiler, Filer.EntityTypeEnum.FACARecipient)
        End If
        Dim dialog As New Filer(_currMdiHostVm, filerVm, recipientVm, entityType) With {.StartPosition = FormStartPosition.CenterParent}
        dialog.ShowDialog(Me)
        ' ShowDialog blocks until the dialog closes. The reload runs whether the user saved or
        ' cancelled, and it keeps the current payer chosen.
        LoadPayers()
    End Sub

    Private Sub lstPayers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstPayers.SelectedIndexChanged
        LoadRecipients()
    End Sub

    Private Sub lstRecipients_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstRecipients.SelectedIndexChanged
        btnEditRecipient.Enabled = SelectedRecipient IsNot Nothing
        btnDeleteRecipient.Enabled = SelectedRecipient IsNot Nothing
    End Sub

    Private Sub btnNewPayer_Click(sender As Object, e As EventArgs) Handles btnNewPayer.Click
        ShowFiler(Nothing, Nothing, Filer.EntityTypeEnum.Filer)
    End Sub

    Private Sub btnEditPayer_Click(sender As Object, e As EventArgs) Handles btnEditPayer.Click, lstPayers.DoubleClick
        ' A new FilerVm is loaded by Id, so the dialog edits its own copy and not the item bound
        ' to the list.
        If SelectedPayer IsNot Nothing Then ShowFiler(New FilerVm(_currMdiHostVm, SelectedPayer.Id), Nothing, Filer.EntityTypeEnum.Filer)
    End Sub

    Private Sub btnDeletePayer_Click(sender As Object, e As EventArgs) Handles btnDeletePayer.Click
        If MsgBox("Do you want to Delete this payer?" & vbNewLine & "This action will delete ALL its payees' information as well as ALL tax forms.",
                  MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Delete?") = MsgBoxResult.Yes Then
            ' The Delete button is enabled only while a payer is chosen. After the delete,
            ' LoadPayers cannot find the old Id.
            SelectedPayer.Delete()
            LoadPayers()
        End If
    End Sub

    Private Sub btnNewRecipient_Click(sender As Object, e As EventArgs) Handles btnNewRecipient.Click
        ' Passes the chosen payer as owner and no recipient, so the dialog creates a new recipient
        ' under that payer.
        ShowFiler(SelectedPayer, Nothing, Filer.EntityTypeEnum.Recipient)
    End Sub

    Private Sub btnEditRecipient_Click(sender As Object, e As EventArgs) Handles btnEditRecipient.Click, lstRecipients.DoubleClick
        If SelectedRecipient IsNot Nothing Then
            ShowFiler(SelectedPayer, New RecipientVM(_currMdiHostVm, SelectedPayer, SelectedRecipient.Id), Filer.EntityTypeEnum.Recipient)
        End If
    End Sub

    Private Sub btnDeleteRecipient_Click(sender As Object, e As EventArgs) Handles btnDeleteRecipient.Click
        If MsgBox("Do you want to Delete this Recipient?" & vbNewLine & "This action will also delete ALL tax forms for this recipient.",
                  MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Delete?") = MsgBoxResult.Yes Then
            SelectedRecipient.Delete()
            ' Only the recipients are reloaded. The payer list and the chosen payer stay as they
            ' are.
            LoadRecipients()
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
