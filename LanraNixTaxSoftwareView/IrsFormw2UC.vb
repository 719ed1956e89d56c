' Edits one W-2 record in a WinForms user control whose text boxes hold withholding, tips, and
' state and local wage and tax amounts, backed by an IrsFormW2VM instance. A caller first loads a
' record with SetNewViewModel or SetViewModel, which pull payer, recipient or tax data into the
' view model, refill the fields, mark the form unchanged and enable it. Save copies the fields
' back, validates them, and stores them only when validation passes. Delete clears the record and
' disables the control until the next load. BChange is the shared flag behind Changes.
Imports System.Drawing
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.ViewModel.Validation.FormValidation
Imports LanraNix.Utilities.Formatting

Partial Public Class IrsFormw2UC
    Inherits System.Windows.Forms.UserControl

    Public WithEvents txtRecipientNameFirst As System.Windows.Forms.TextBox

    Public WithEvents Label85 As System.Windows.Forms.Label

    Public WithEvents Label86 As System.Windows.Forms.Label

    Public WithEvents Label87 As System.Windows.Forms.Label

    Public WithEvents Label90 As System.Windows.Forms.Label

    Public WithEvents Label88 As System.Windows.Forms.Label

    Public WithEvents Label89 As System.Windows.Forms.Label

    Public WithEvents Label91 As System.Windows.Forms.Label

    Public WithEvents Label92 As System.Windows.Forms.Label

    Public WithEvents Label59 As System.Windows.Forms.Label

    Friend WithEvents Panel24 As System.Windows.Forms.Panel

    Public WithEvents Label93 As System.Windows.Forms.Label

    Public WithEvents Label94 As System.Windows.Forms.Label

    Public WithEvents txtOtherLine3 As System.Windows.Forms.TextBox

    Public WithEvents txtOtherLine4 As System.Windows.Forms.TextBox

    Public WithEvents txtOtherLine2 As System.Windows.Forms.TextBox

    Public WithEvents txtOtherLine1 As System.Windows.Forms.TextBox

    Public WithEvents Label5 As System.Windows.Forms.Label

    Public WithEvents Label1 As System.Windows.Forms.Label

    Friend WithEvents Panel7 As System.Windows.Forms.Panel

    Public WithEvents Label4 As System.Windows.Forms.Label

    Public WithEvents lblInstruction As Label
    Public WithEvents lblFormYear As Label

    Public WithEvents Label44 As System.Windows.Forms.Label

    Public WithEvents Label45 As System.Windows.Forms.Label

    Public WithEvents Label68 As System.Windows.Forms.Label

    Friend WithEvents Panel8 As System.Windows.Forms.Panel

    Public WithEvents Label67 As System.Windows.Forms.Label

    Public WithEvents txtFedIncomeTWH As System.Windows.Forms.TextBox

    Public WithEvents Label19 As System.Windows.Forms.Label

    Friend WithEvents Panel14 As System.Windows.Forms.Panel

    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel

    Public WithEvents txtSSTWH As System.Windows.Forms.TextBox

    Public WithEvents Label16 As System.Windows.Forms.Label

    Public WithEvents Label31 As System.Windows.Forms.Label

    Public WithEvents Label69 As System.Windows.Forms.Label

    Public WithEvents txtMedicareTWH As System.Windows.Forms.TextBox

    Public WithEvents txtAllocatedTips As System.Windows.Forms.TextBox

    Public WithEvents txtSSTips As System.Windows.Forms.TextBox

    Public WithEvents txtVerificationCode As System.Windows.Forms.TextBox

    Public WithEvents txtStateCode1 As System.Windows.Forms.TextBox

    Public WithEvents txtStateId1 As System.Windows.Forms.TextBox

    Public WithEvents txtStateId2 As System.Windows.Forms.TextBox

    Public WithEvents txtStateCode2 As System.Windows.Forms.TextBox

    Public WithEvents txtStateWages2 As System.Windows.Forms.TextBox

    Public WithEvents txtStateWages1 As System.Windows.Forms.TextBox

    Public WithEvents txtStateIncomeTax2 As System.Windows.Forms.TextBox

    Public WithEvents txtStateIncomeTax1 As System.Windows.Forms.TextBox

    Public WithEvents txtLocalWages2 As System.Windows.Forms.TextBox

    Public WithEvents txtLocalWages1 As System.Windows.Forms.TextBox

    Public WithEvents txtLocalIncomeTax2 As System.Windows.Forms.TextBox

    Public WithEvents txtLocalIncomeTax1 As System.Windows.Forms.TextBox

    Public WithEvents txtLocalityName2 As System.Windows.Forms.TextBox

    Public WithEvents txtLocalityName1 As System.Windows.Forms.TextBox

#Region "Private Fields and accessors"

    Private _currMdiHostVm As MdiHostVM

    Private _currentRecipientVm As RecipientVM

    Public Property CurrentMdiHostVm() As MdiHostVM
        Get
            Return _currMdiHostVm
        End Get

        Set(ByVal value As MdiHostVM)
            _currMdiHostVm = value
        End Set
    End Property

#End Region ' fields and accessors

    Public BChange As Boolean = False ' haven't touched the form


    ''' <summary>
    ''' Holds the filer id from the latest SetNewViewModel or SetViewModel call.
    ''' </summary>
    Private payerId As Integer

    ''' <summary>
    ''' Built when the control is constructed, before any record is loaded; every load, save and
    ''' delete goes through this one instance.
    ''' </summary>
    Public _VM As IrsFormW2VM = New IrsFormW2VM(_currentRecipientVm)


    Public Sub New()
        ' Tnhis call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' initially "no changes" have been detected
        BChange = False
        ' Runs after InitializeComponent so the designer-created controls exist before data is
        ' loaded into them.
        Me.LoadCbbData()
    End Sub

    Public Function Delete() As String

        _VM.Delete()
        ' Tax fields are cleared before payer and recipient fields, so nothing from the deleted
        ' record stays on screen.
        Me.ResetTaxData()
        Me.ResetPayerAndRecipientData()
        'can not update data
        Me.Enabled = False
        BChange = False
    End Function
    ''' <summary>
    '''   returns True if there are changes on the View
    ''' </summary>
    Public Function Changes() As Boolean
        If (BChange) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns Nothing when no recipient is shown, the validator's messages when any rule fails,
    ''' and otherwise the result of UpdateTaxData.
    ''' </summary>
    Public Function Save() As Dictionary(Of String, String)
        ' Copying happens before the recipient check and validation, so the view model holds the
        ' current text even when the save is refused.
        CopyViewToVm()
        ' Save is refused only when both the first name and the city/state/zip box are empty;
        ' either one alone is enough to continue.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtRecipientAddressCityStateZip.Text) Then
            MsgBox("Please select a recipient first.")
            Return Nothing
        End If

        Dim validations = (New W2Validator()).Valid(_VM)
        ' With one or more messages nothing is stored and BChange keeps its value, so Changes
        ' still reports unsaved edits.
        If validations.Count > 0 Then
            Return validations
        ElseIf validations.Count = 0 Then
            validations = _VM.UpdateTaxData()
            ' Cleared only after UpdateTaxData runs, so a refused save still counts as pending
            ' changes.
            BChange = False
            Return validations
        End If

    End Function

    ''' <summary>
    ''' Used for a recipient with no tax data yet: it retrieves recipient data instead of tax data
    ''' and never calls FillTaxData, so the tax fields stay cleared.
    ''' </summary>
    Public Sub SetNewViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer)
        _VM.RetrievePayerData(filer)
        _VM.RetrieveRecipientData(currentRecipient, filer)
        ' Clears tax fields from the previous record before the new values are filled in.
        ResetTaxData()
        FillData()
        payerId = filer
        BChange = False
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads an existing record: tax data is fetched by recipient, filer and trans, then
    ''' FillTaxData runs after FillData.
    ''' </summary>
    Public Sub SetViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer, ByRef trans As String)
        _VM.RetrievePayerData(filer)
        _VM.RetrieveTaxData(currentRecipient, filer, trans)
        ResetTaxData()
        FillData()
        FillTaxData()
        payerId = filer
        ' Reset after filling, so the record just loaded starts out unchanged.
        BChange = False
        Me.Enabled = True
    End Sub

End Class
