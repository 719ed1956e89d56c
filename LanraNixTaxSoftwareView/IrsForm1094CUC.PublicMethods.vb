' These public methods fill the parent DataList's grid of finished, non-void recipient forms for a
' filer, clear the payer and tax fields, and report unsaved edits through bChange. SetTaxForm
' drives the flow: it fills the grid through PopulateFilledRecipientsChange, checks the filer's
' tax data through _VM, then clears the tax fields. Delete and ResetWithoutRecipient both clear
' fields, disable the control and reset bChange.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports System.Data.Common
Imports System.Data.SqlClient
Imports LanraNix.TaxSoftware.EfileService
Imports System.ServiceModel
Partial Public Class IrsForm1094CUC
    Inherits System.Windows.Forms.UserControl

#Region "Tab Recipient Data Controls"
#End Region


#Region "Class Variables"
    ''' <summary>
    ''' Unsaved-edit flag read by Changes; the code here only ever sets it back to False.
    ''' </summary>
    Public bChange As Boolean = False
    ''' <summary>
    ''' The view model is built from _CurrentRecipientVM when the field initializes, before the
    ''' constructor body and InitializeComponent run.
    ''' </summary>
    Public _VM As New IrsForm1094CVM(_CurrentRecipientVM)
#End Region

#Region "Properties"
    ''' <summary>
    ''' Must be set before SetTaxForm or PopulateFilledRecipientsChange, which run their query
    ''' through it.
    ''' </summary>
    Public Property CurrentMdiHostVM() As MdiHostVM
        Get
            Return _CurrMdiHostVM
        End Get
        Set(ByVal value As MdiHostVM)
            _CurrMdiHostVM = value
        End Set
    End Property
#End Region


#Region "Constructors"
    ''' <summary>
    ''' Default Constructor
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        bChange = False

    End Sub

#End Region

#Region "Private Methods"


    Private Sub SetEventHandlers()
    End Sub

#End Region


#Region "Public Methods"
    ''' <summary>
    ''' Save Tax details
    ''' </summary>
    Public Function SetTaxForm(ByVal FormType As String, ByVal FilerId As String, Optional ByVal FindAll As Integer = 2) As String

        Try
            ' If the parent form is not a DataList, doc is Nothing and the next line throws, so
            ' the Catch clears the tax fields and rethrows.
            Dim doc As DataList = TryCast(Me.ParentForm, DataList)
            PopulateFilledRecipientsChange(FilerId, doc.dgvRecipFormsReadyForFiling)

            doc.dgvRecipFormsReadyForFiling.Refresh()
            doc.dgvRecipFormsReadyForFiling.ClearSelection()

            ' Returns "1" only when the filer has no tax data rows; otherwise the result is
            ' Nothing. If any step throws, the tax fields are cleared and the error is passed on.
            If _VM.RetrieveTaxData(FilerId).Rows.Count = 0 Then
                SetTaxForm = "1"
            End If
            ResetTaxData()

        Catch ex As Exception
            ResetTaxData()
            Throw
        End Try
    End Function

    Public Sub PopulateFilledRecipientsChange(ByVal Id As Integer, dgv As DataGridView)
        Try
            ' DISTINCT gives one row per recipient even when it has several finished forms; the
            ' LIKE '%%' matches any text, so it drops only rows whose concatenated name is NULL.
            Dim sQuery As String = "Select distinct recip.RecipientEntityId As Id, bus.TaxId as RecipientTIN, bus.PersNameFirst as RecipientFirstName, bus.PersNameLast as RecipientLastName, bus.EntityName2 as RecipientCompanyName, recip.Id as RecipId, irs.ClientId as ClientId from BusinessEntity bus, Recipient recip, IrsFormData1095C irs where recip.RecipientEntityId = bus.Id And irs.RecipientId = recip.Id And irs.IsVoid=0 And irs.IsFinished = 'True' and recip.FilerId = " & Id & " And bus.TaxId + ' - ' + bus.PersNameLast + ' ' + bus.PersNameFirst + ' ' + bus.PersNameMiddle like '%%'"

            Dim tempDt As DataTable = _CurrMdiHostVM.GetDetails(sQuery)
            Dim i As Integer = 0
            ' TINs come back encrypted and are decrypted in place so the grid shows readable
            ' values.
            For i = 0 To tempDt.Rows.Count - 1
                tempDt.Rows(i)("RecipientTIN") = DataEncryption.Decrypt((tempDt.Rows(i)("RecipientTIN")))
            Next
            dgv.DataSource = tempDt
            dgv.ClearSelection()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The view model deletes the record first, then the fields are cleared and the control
    ''' disabled.
    ''' </summary>
    Public Sub Delete()
        _VM.Delete()
        ResetTaxData()
        Me.Enabled = False
        bChange = False
    End Sub

    Public Sub ResetWithoutRecipient()
        Me.Enabled = False
        ResetPayerAndRecipientData()
        ResetTaxData()
        bChange = False
    End Sub

    Public Sub ResetPayerAndRecipientData()

        FName.Text = String.Empty
        FEIN.Text = String.Empty
        FState.Text = String.Empty
        FStreet1.Text = String.Empty
        FStreet2.Text = String.Empty
        FPostal.Text = String.Empty
        FCity.Text = String.Empty
        FContactName.Text = String.Empty
        FPhone.Text = String.Empty

    End Sub

    ''' <summary>
    ''' Returns bChange.
    ''' </summary>
    Public Function Changes() As Boolean
        If bChange = True Then
            Changes = True
        Else
            Changes = False
        End If
    End Function

#End Region
End Class
