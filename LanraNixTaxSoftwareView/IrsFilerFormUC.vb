Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

''' <summary>
''' A form kept once per payer (1094-B, W-3C) in its plainest form: the payer, and one box per
''' field of the form's Model entity, taken from its view model.
''' </summary>
Public Class IrsFilerFormUC
    Inherits System.Windows.Forms.UserControl

    Friend txtFilerName As New TextBox With {.Name = "txtFilerName", .ReadOnly = True}
    Friend txtFilerTaxId As New TextBox With {.Name = "txtFilerTaxId", .ReadOnly = True}
    Friend txtFilerContact As New TextBox With {.Name = "txtFilerContact", .ReadOnly = True}
    Friend lblFormYear As New Label With {.Name = "lblFormYear"}
    ''' <summary>
    ''' Keyed by field name. The same key selects the column read from the stored form and the entry
    ''' written to _VM.Values, so each field name must also be a column name. Duplicate field names
    ''' make Dictionary.Add throw.
    ''' </summary>
    Friend ReadOnly Boxes As New Dictionary(Of String, Control)
    Private _CurrMdiHostVM As MdiHostVM
    Public _VM As IrsFilerFormVM
    ''' <summary>
    ''' Set by any box's TextChanged. It is cleared after a load, a reset or a save that passed
    ''' validation, and Changes reports it.
    ''' </summary>
    Public bChange As Boolean = False

    Public Property CurrentMdiHostVm As MdiHostVM
        Get
            Return _CurrMdiHostVM
        End Get
        Set(ByVal value As MdiHostVM)
            _CurrMdiHostVM = value
        End Set
    End Property

    ''' <summary>
    ''' Builds control and caption pairs: the four fixed payer rows first, then one pair per view
    ''' model field in field order. Boolean fields get a CheckBox and all other fields a TextBox.
    ''' </summary>
    Protected Sub New(ByVal vm As IrsFilerFormVM)
        _VM = vm
        Dim items As New List(Of Object) From {lblFormYear, "Form Year", txtFilerName, "Name of filer", txtFilerTaxId, "Employer identification number", txtFilerContact, "Contact"}
        For Each field In _VM.Fields
            Dim box As Control = If(field.PropertyType Is GetType(Boolean), CType(New CheckBox, Control), New TextBox)
            box.Name = field.Name
            AddHandler box.TextChanged, Sub() bChange = True
            Boxes.Add(field.Name, box)
            items.AddRange({box, IrsFormFieldsVM.Caption(field.Name)})
        Next
        PlainLayout.Arrange(Me, items.ToArray())
        lblFormYear.Text = _BaseVM.SoftwareTaxYear
    End Sub

    ''' <summary>
    ''' Loads the payer and the payer's stored form into the boxes.
    ''' </summary>
    Public Sub SetViewModel(ByRef filer As Integer)
        ' RetrievePayerData must run first, because the DtFiler table read on the next line is the
        ' one it fills.
        _VM.RetrievePayerData(filer)
        Dim payer As DataTable = _BaseIrsFormVM.DtFiler
        If payer.Rows.Count > 0 Then
            txtFilerName.Text = (payer.Rows(0)("EntityName1").ToString() & " " & payer.Rows(0)("EntityName2").ToString()).Trim()
            ' The tax id is stored encrypted and is decrypted only for display.
            txtFilerTaxId.Text = DataEncryption.Decrypt(payer.Rows(0)("TaxId").ToString())
            txtFilerContact.Text = payer.Rows(0)("CompContactName").ToString() & " " & payer.Rows(0)("Phone").ToString()
        End If
        Dim form As DataTable = _VM.RetrieveTaxData(filer)
        For Each pair In Boxes
            ' With no stored form row, every box is cleared. Otherwise each box takes the first
            ' row's column with its own name.
            Dim text As String = If(form.Rows.Count = 0, String.Empty, form.Rows(0)(pair.Key).ToString())
            ' A bit column turns into the text "True", and a stored "1" also checks the box. Any
            ' other text, including an empty one, unchecks it.
            If TypeOf pair.Value Is CheckBox Then CType(pair.Value, CheckBox).Checked = text = "True" OrElse text = "1" Else pair.Value.Text = text
        Next
        ' Filling the boxes raises TextChanged, so the flag is cleared after the loop and loading
        ' does not count as an edit.
        bChange = False
        Me.Enabled = True
    End Sub

    Public Sub ResetWithoutRecipient()
        Me.Enabled = False
        txtFilerName.Text = String.Empty
        txtFilerTaxId.Text = String.Empty
        txtFilerContact.Text = String.Empty
        For Each box In Boxes.Values
            If TypeOf box Is CheckBox Then CType(box, CheckBox).Checked = False Else box.Text = String.Empty
        Next
        bChange = False
    End Sub

    Public Function Save() As Dictionary(Of String, String)
        ' An empty filer name means no payer was loaded. The caller gets Nothing here, not an
        ' empty dictionary.
        If String.IsNullOrEmpty(txtFilerName.Text) Then
            MsgBox("Please select a Payer first.")
            Return Nothing
        End If
        For Each pair In Boxes
            _VM.Values(pair.Key) = If(TypeOf pair.Value Is CheckBox, CObj(CType(pair.Value, CheckBox).Checked), pair.Value.Text)
        Next
        ' Nothing is written unless validation returns no errors. The flag is cleared even when
        ' UpdateTaxData then returns errors.
        Dim errors As Dictionary(Of String, String) = New IrsFilerFormValidator().Valid(_VM)
        If errors.Count = 0 Then
            errors = _VM.UpdateTaxData()
            bChange = False
        End If
        Return errors
    End Function

    Public Function Changes() As Boolean
        Return bChange
    End Function

End Class
