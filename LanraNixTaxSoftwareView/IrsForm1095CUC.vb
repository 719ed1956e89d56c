Imports LanraNix.TaxSoftware.ViewModel

Partial Class IrsForm1095CUC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Maps the IsCoverage value to chkIsCOVERAGE for CoverageStatement's fill and copy calls.
    ''' </summary>
    Private ReadOnly Aliases As New Dictionary(Of String, String) From {{"IsCoverage", "chkIsCOVERAGE"}}
    Private _CurrMdiHostVM As MdiHostVM
    Public _VM As New IrsForm1095CVM(Nothing)
    Public bChange As Boolean = False

    Public Property CurrentMdiHostVM As MdiHostVM
        Get
            Return _CurrMdiHostVM
        End Get
        Set(ByVal value As MdiHostVM)
            _CurrMdiHostVM = value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent, which creates the controls it joins.
        CoverageStatement.JoinCoveredIndividuals(Me, "1095-C", 17)
    End Sub

    Private Sub IrsForm1095CUC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblFormYear.Text = _BaseVM.SoftwareTaxYear
        bChange = False
    End Sub

    Public Sub SetNewViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer)
        _VM.RetrievePayerData(filer)
        _VM.RetrieveRecipientData(currentRecipient, filer)
        ResetWithoutRecipient()
        CoverageStatement.FillData(Me, _VM)
        bChange = False
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads only the payer; no recipient data is retrieved on this path.
    ''' </summary>
    Public Sub SetNewViewModelByBtn(ByRef filer As Integer)
        _VM.RetrievePayerData(filer)
        ResetWithoutRecipient()
        CoverageStatement.FillData(Me, _VM)
        bChange = False
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' The reset after retrieval and before filling clears the previous recipient's entries. The
    ''' control is disabled by the reset and re-enabled last.
    ''' </summary>
    Public Sub SetViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer, ByRef trans As String)
        _VM.RetrievePayerData(filer)
        _VM.RetrieveTaxData(currentRecipient, filer, trans)
        ResetWithoutRecipient()
        CoverageStatement.FillData(Me, _VM)
        ' The tax boxes are filled only when _BaseIrsFormVM.DtTax has rows. Unlike the 1095-B
        ' screen, no void box is gated here.
        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then CoverageStatement.FillTaxData(Me, _VM, Aliases)
        bChange = False
        Me.Enabled = True
    End Sub

    Public Sub ResetWithoutRecipient()
        Me.Enabled = False
        CoverageStatement.Reset(Me)
        CoverageStatement.ShowCoveredNames(Me)
        lblFormYear.Text = _BaseVM.SoftwareTaxYear
        _VM.TransId = String.Empty
        bChange = False
    End Sub

    ''' <summary>
    ''' Nothing when no recipient is chosen; otherwise the validator's errors, or UpdateTaxData's.
    ''' </summary>
    Public Function Save() As Dictionary(Of String, String)
        ' A recipient counts as chosen when either the first-name box or the last-name box has
        ' text.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtRecipientNameLast.Text) Then
            MsgBox("Please select a recipient first.")
            Return Nothing
        End If
        CoverageStatement.CopyViewToVm(Me, _VM, Aliases)
        ' UpdateTaxData runs only on an empty error set, and its result is returned in place of
        ' it. bChange is cleared once the update has run.
        Dim errors As Dictionary(Of String, String) = New _1095CValidator().Valid(_VM)
        If errors.Count = 0 Then
            errors = _VM.UpdateTaxData()
            bChange = False
        End If
        Return errors
    End Function

    Public Sub Delete()
        _VM.Delete()
        ResetWithoutRecipient()
    End Sub

    Public Function Changes() As Boolean
        Return bChange
    End Function

    Private Sub lblInstruction_Click(sender As Object, e As EventArgs) Handles lblInstruction.Click
        ' The instructions path is the application folder, then _VM.StrFolder, then
        ' _VM.InstructionFile. The file opens with the program associated with its file type.
        Process.Start(My.Application.Info.DirectoryPath + "\" + _VM.StrFolder + "\" + _VM.InstructionFile)
    End Sub

End Class
