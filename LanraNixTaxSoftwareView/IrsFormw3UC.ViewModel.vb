' Windows Forms user control for the W-3 form, holding its designer controls, a change flag and an
' IrsFormW3VM that loads the data. SetViewModel is the entry point: it stores the filer and filing
' ids, clears earlier tax data, has Vm retrieve payer, tax and state data, fills the controls, and
' then enables the control.
Imports LanraNix.TaxSoftware.ViewModel

Partial Public Class IrsFormw3UC
    Inherits UserControl

    Public WithEvents txtDeferredCompensation As System.Windows.Forms.TextBox
    Public WithEvents Label109 As System.Windows.Forms.Label
    Public WithEvents Label110 As System.Windows.Forms.Label
    Public WithEvents Label39 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label40 As System.Windows.Forms.Label
    Public WithEvents Label44 As System.Windows.Forms.Label
    Public WithEvents Label48 As System.Windows.Forms.Label
    Public WithEvents Label52 As System.Windows.Forms.Label
    Public WithEvents Label49 As System.Windows.Forms.Label
    Public WithEvents Label53 As System.Windows.Forms.Label
    Public WithEvents Label51 As System.Windows.Forms.Label
    Public WithEvents Label50 As System.Windows.Forms.Label
    Public WithEvents Label54 As System.Windows.Forms.Label
    Public WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents Label55 As System.Windows.Forms.Label
    Public WithEvents Label59 As System.Windows.Forms.Label
    Public WithEvents Label79 As System.Windows.Forms.Label
    Public WithEvents Label78 As System.Windows.Forms.Label
    Public WithEvents Label65 As System.Windows.Forms.Label
    Public WithEvents Label64 As System.Windows.Forms.Label
    Public WithEvents Label63 As System.Windows.Forms.Label
    Public WithEvents Label62 As System.Windows.Forms.Label
    Public WithEvents Label84 As System.Windows.Forms.Label
    Public WithEvents Label83 As System.Windows.Forms.Label
    Public WithEvents Label81 As System.Windows.Forms.Label
    Public WithEvents Label82 As System.Windows.Forms.Label
    Public WithEvents Label77 As System.Windows.Forms.Label
    Public WithEvents Label80 As System.Windows.Forms.Label
    Public WithEvents Label74 As System.Windows.Forms.Label
    Public WithEvents Label66 As System.Windows.Forms.Label

    Public Property CurrentMdiHostVm() As MdiHostVM
        Get
            Return _currMdiHostVm
        End Get
        Set(ByVal value As MdiHostVM)
            _currMdiHostVm = value
        End Set
    End Property

    ''' <summary>
    ''' Dirty flag that Changes reports, public so outside code can set or clear it.
    ''' </summary>
    Public BChange As Boolean = False

    Private ReadOnly _kindOfPayers As New List(Of CheckBox)()
    Private ReadOnly _kindOfEmployers As New List(Of CheckBox)()
    ''' <summary>
    ''' Built during field initialization with whatever _currentRecipientVm holds at that moment,
    ''' before the constructor body runs.
    ''' </summary>
    Public Vm As IrsFormW3VM = New IrsFormW3VM(_currentRecipientVm)

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent, so a new control always starts with no pending changes.
        BChange = False
    End Sub

    ''' <summary>
    ''' Returns BChange unchanged.
    ''' </summary>
    Public Function Changes() As Boolean
        If BChange Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' The ByRef parameters are only read here, and their values are kept in _filer and
    ''' _NotEfileFiling.
    ''' </summary>
    Public Sub SetViewModel(ByRef filer As Integer, ByRef NotEfileFiling As Integer)
        _filer = filer
        _NotEfileFiling = NotEfileFiling

        ' Clears tax data left from an earlier filer before Vm reloads.
        ResetTaxData()
        ' get data for data and taxes
        Vm.RetrievePayerData(filer)
        ' The two empty strings are passed as the last two arguments of the tax data lookup.
        Vm.RetrieveTaxData(filer, NotEfileFiling, "", "")
        Vm.RetrieveTaxStates(filer, NotEfileFiling)
        FillData(CStr(filer))
        FillTaxData()
        LoadStates()
        ' Enabled only at the end, after all data is loaded and filled in.
        Me.Enabled = True
    End Sub
End Class
