Imports System.Reflection
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

''' <summary>
''' A recipient form control in its plainest form: the payer and recipient, the Void and
''' Corrected boxes, and one box per field of the form's Model entity, taken from its view model.
''' The forms that have no drawn layout inherit it and give only their view model and validator.
''' </summary>
Public Class IrsFormFieldsUC
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents chkIsVoid As New CheckBox With {.Name = "chkIsVoid"}
    Friend WithEvents chkIsCorrected As New CheckBox With {.Name = "chkIsCorrected"}
    Friend WithEvents lblInstruction As New Label With {.Name = "lblInstruction", .Text = "Official IRS Instructions", .ForeColor = Color.Blue, .Cursor = Cursors.Hand}
    Friend lblFormYear As New Label With {.Name = "lblFormYear"}
    Friend txtFilerName As New TextBox With {.Name = "txtFilerName", .ReadOnly = True}
    Friend txtFilerTaxId As New TextBox With {.Name = "txtFilerTaxId", .ReadOnly = True}
    Friend txtFilerAddress As New TextBox With {.Name = "txtFilerAddress", .ReadOnly = True}
    Friend txtRecipientName As New TextBox With {.Name = "txtRecipientName", .ReadOnly = True}
    Friend txtRecipientTaxId As New TextBox With {.Name = "txtRecipientTaxId", .ReadOnly = True}
    Friend txtRecipientAddress As New TextBox With {.Name = "txtRecipientAddress", .ReadOnly = True}
    ''' <summary>
    ''' Keyed by field name. InitializeComponent fills it from _VM.Fields, FillTaxData looks boxes
    ''' up by the same names, and CopyViewToVm writes each entry back into _VM.Values. The keys must
    ''' therefore match the view model's field names, and a repeated name would make Add throw.
    ''' </summary>
    Friend ReadOnly Boxes As New Dictionary(Of String, Control)

    Private _CurrMdiHostVM As MdiHostVM
    Public _VM As IrsFormFieldsVM
    Private ReadOnly _validator As IrsFormFieldsValidator
    Public bChange As Boolean = False

    Public Property CurrentMdiHostVM As MdiHostVM
        Get
            Return _CurrMdiHostVM
        End Get
        Set(ByVal value As MdiHostVM)
            _CurrMdiHostVM = value
        End Set
    End Property

    ''' <summary>
    ''' _VM and _validator are assigned before InitializeComponent because InitializeComponent reads
    ''' _VM.Fields to build one box per field.
    ''' </summary>
    Protected Sub New(ByVal vm As IrsFormFieldsVM, ByVal validator As IrsFormFieldsValidator)
        _VM = vm
        _validator = validator
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Dim items As New List(Of Object) From {lblInstruction, "Instructions", lblFormYear, "Form Year", chkIsVoid, "Void", chkIsCorrected, "Corrected",
            txtFilerName, "Payer's name", txtFilerTaxId, "Payer's TIN", txtFilerAddress, "Payer's address", txtRecipientName, "Recipient's name",
            txtRecipientTaxId, "Recipient's TIN", txtRecipientAddress, "Recipient's address"}
        For Each field In _VM.Fields
            Dim box As Control
            If field.PropertyType Is GetType(Boolean) Then
                box = New CheckBox
                AddHandler CType(box, CheckBox).CheckedChanged, AddressOf Box_Changed
            Else
                box = New TextBox
                AddHandler box.TextChanged, AddressOf Box_Changed
                If Nullable.GetUnderlyingType(field.PropertyType) Is GetType(Decimal) Then AddHandler box.Leave, AddressOf AmtBox_Leave
            End If
            box.Name = field.Name
            Boxes.Add(field.Name, box)
            items.Add(box)
            items.Add(IrsFormFieldsVM.Caption(field.Name))
        Next
        PlainLayout.Arrange(Me, items.ToArray())
    End Sub

    Private Sub IrsFormFieldsUC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblFormYear.Text = _BaseVM.SoftwareTaxYear
        bChange = False
    End Sub

    ''' <summary>
    ''' Loads the payer and the recipient but no stored form, so every field box ends up blank.
    ''' </summary>
    Public Sub SetNewViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer)
        _VM.RetrievePayerData(filer)
        _VM.RetrieveRecipientData(currentRecipient, filer)
        ResetTaxData()
        FillData()
        bChange = False
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' No recipient is loaded. ResetWithoutRecipient disables the control and clears DtTax, so
    ''' FillData fills only the payer boxes before the control is enabled again.
    ''' </summary>
    Public Sub SetNewViewModelByBtn(ByRef filer As Integer)
        _VM.RetrievePayerData(filer)
        ResetWithoutRecipient()
        FillData()
        bChange = False
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' ResetTaxData clears TransId before FillTaxData sets it again from the stored row's ClientId.
    ''' </summary>
    Public Sub SetViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer, ByRef trans As String)
        _VM.RetrievePayerData(filer)
        _VM.RetrieveTaxData(currentRecipient, filer, trans)
        ResetTaxData()
        FillData()
        FillTaxData()
        bChange = False
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Leaves the control disabled; one of the SetNewViewModel or SetViewModel methods enables it
    ''' again.
    ''' </summary>
    Public Sub ResetWithoutRecipient()
        Me.Enabled = False
        For Each box In {txtFilerName, txtFilerTaxId, txtFilerAddress, txtRecipientName, txtRecipientTaxId, txtRecipientAddress}
            box.Text = String.Empty
        Next
        ' With DtTax emptied, Cell finds no rows, so a later FillData leaves the recipient boxes
        ' empty.
        If _BaseIrsFormVM.DtTax IsNot Nothing Then _BaseIrsFormVM.DtTax.Clear()
        ResetTaxData()
        bChange = False
    End Sub

    ''' <summary>
    ''' Changing Checked or Text raises Box_Changed and sets bChange, which is why every caller
    ''' clears bChange after resetting.
    ''' </summary>
    Private Sub ResetTaxData()
        chkIsVoid.Checked = False
        chkIsCorrected.Checked = False
        For Each box In Boxes.Values
            If TypeOf box Is CheckBox Then CType(box, CheckBox).Checked = False Else box.Text = String.Empty
        Next
        _VM.TransId = String.Empty
    End Sub

    ''' <summary>
    ''' Returns an empty string when the table is Nothing, has no rows or lacks the column.
    ''' Otherwise it reads row 0 only, trimmed, and a DBNull cell gives an empty string.
    ''' </summary>
    Private Shared Function Cell(ByVal table As DataTable, ByVal column As String) As String
        If table Is Nothing OrElse table.Rows.Count = 0 OrElse Not table.Columns.Contains(column) Then Return String.Empty
        Return table.Rows(0)(column).ToString().Trim()
    End Function

    ''' <summary>
    ''' Blank parts are dropped before joining. For example, street "1 Main", no second line, city
    ''' "Springfield", no state and zip "12345" gives "1 Main, Springfield, 12345".
    ''' </summary>
    Private Shared Function AddressOf_(ByVal table As DataTable) As String
        Return String.Join(", ", {Cell(table, "AddressStreetLine1"), Cell(table, "AddressStreetLine2"), Cell(table, "AddressCity"), Cell(table, "AddressStateOrProvince"), Cell(table, "AddressPostalCode")}.Where(Function(s) s <> String.Empty))
    End Function

    ''' <summary>
    ''' The payer comes from DtFiler and the recipient from DtTax (either the recipient alone or
    ''' the stored form with its recipient).
    ''' </summary>
    Private Sub FillData()
        Dim filer As DataTable = _BaseIrsFormVM.DtFiler
        Dim tax As DataTable = _BaseIrsFormVM.DtTax
        ' Trim removes the joining space when either name is blank.
        txtFilerName.Text = (Cell(filer, "EntityName1") & " " & Cell(filer, "EntityName2")).Trim()
        ' Decrypt is only called on a TaxId that is present.
        txtFilerTaxId.Text = If(Cell(filer, "TaxId") = String.Empty, String.Empty, DataEncryption.Decrypt(Cell(filer, "TaxId")))
        txtFilerAddress.Text = AddressOf_(filer)
        ' Blank name parts are skipped, so the parts are separated by single spaces.
        txtRecipientName.Text = String.Join(" ", {Cell(tax, "PersNameFirst"), Cell(tax, "PersNameMiddle"), Cell(tax, "PersNameLast"), Cell(tax, "PersNameSuffix"), Cell(tax, "EntityName2")}.Where(Function(s) s <> String.Empty))
        txtRecipientTaxId.Text = If(Cell(tax, "TaxId") = String.Empty, String.Empty, DataEncryption.Decrypt(Cell(tax, "TaxId")))
        txtRecipientAddress.Text = AddressOf_(tax)
        ' RecipientId keeps its earlier value when the column is missing or blank.
        If Cell(tax, "RecipientId") <> String.Empty Then _VM.RecipientId = CInt(Cell(tax, "RecipientId"))
    End Sub

    Private Sub FillTaxData()
        Dim tax As DataTable = _BaseIrsFormVM.DtTax
        ' Only "True" or "1" checks the box; any other text, including blank, leaves it unchecked.
        chkIsVoid.Checked = Cell(tax, "IsVoid") = "True" OrElse Cell(tax, "IsVoid") = "1"
        chkIsCorrected.Checked = Cell(tax, "IsCorrected") = "True" OrElse Cell(tax, "IsCorrected") = "1"
        _VM.TransId = Cell(tax, "ClientId")
        ' Nullable.GetUnderlyingType returns Nothing for a type that is not nullable, so only
        ' Date? and Decimal? fields get the formatting below.
        For Each field In _VM.Fields
            Dim text As String = Cell(tax, field.Name)
            Dim box As Control = Boxes(field.Name)
            If TypeOf box Is CheckBox Then
                CType(box, CheckBox).Checked = text = "True" OrElse text = "1"
            ElseIf text <> String.Empty AndAlso Nullable.GetUnderlyingType(field.PropertyType) Is GetType(Date) Then
                box.Text = CDate(text).ToString("MM/dd/yyyy")
            ElseIf text <> String.Empty AndAlso Nullable.GetUnderlyingType(field.PropertyType) Is GetType(Decimal) Then
                ' Example: a stored "1234.5" is shown as "1,234.50".
                box.Text = CDec(text).ToString("#,##0.00")
            Else
                box.Text = text
            End If
        Next
    End Sub

    Private Sub CopyViewToVm()
        _VM.IsVoid = chkIsVoid.Checked
        _VM.IsCorrected = chkIsCorrected.Checked
        For Each pair In Boxes
            ' Check boxes write a boxed Boolean and text boxes write the raw text; converting that
            ' text is left to the view model and the validator.
            _VM.Values(pair.Key) = If(TypeOf pair.Value Is CheckBox, CObj(CType(pair.Value, CheckBox).Checked), pair.Value.Text)
        Next
    End Sub

    ''' <summary>
    ''' Nothing when no recipient is chosen; otherwise the validator's errors, or UpdateTaxData's.
    ''' </summary>
    Public Function Save() As Dictionary(Of String, String)
        ' The recipient check runs before CopyViewToVm, so a refused save leaves the view model
        ' unchanged. Callers get Nothing here rather than a dictionary.
        If String.IsNullOrEmpty(txtRecipientName.Text) Then
            MsgBox("Please select a recipient first.")
            Return Nothing
        End If
        CopyViewToVm()
        Dim errors As Dictionary(Of String, String) = _validator.Valid(_VM)
        ' Only when validation finds no errors is the result of UpdateTaxData returned instead,
        ' and only then is bChange cleared.
        If errors.Count = 0 Then
            errors = _VM.UpdateTaxData()
            bChange = False
        End If
        Return errors
    End Function

    Public Sub Delete()
        _VM.Delete()
        ' The control stays disabled after a delete until a view model is set again.
        ResetWithoutRecipient()
    End Sub

    Public Function Changes() As Boolean
        Return bChange
    End Function

    ''' <summary>
    ''' Also attached to every generated field box in InitializeComponent, so any edit there marks
    ''' the form as changed.
    ''' </summary>
    Private Sub Box_Changed(sender As Object, e As EventArgs) Handles chkIsVoid.CheckedChanged, chkIsCorrected.CheckedChanged
        bChange = True
    End Sub

    Private Sub AmtBox_Leave(sender As Object, e As EventArgs)
        Dim box As TextBox = CType(sender, TextBox)
        Dim amount As Decimal
        ' Commas are stripped before parsing. Example: "1234.5" becomes "1,234.50", while text
        ' that does not parse is left as typed. Reformatting raises TextChanged, which sets
        ' bChange.
        If Decimal.TryParse(box.Text.Replace(",", String.Empty), amount) Then box.Text = amount.ToString("#,##0.00")
    End Sub

    Private Sub lblInstruction_Click(sender As Object, e As EventArgs) Handles lblInstruction.Click
        ' The path joins the application folder, StrFolder and InstructionFile, and Process.Start
        ' opens that file with whatever program is associated with it.
        Process.Start(My.Application.Info.DirectoryPath + "\" + _VM.StrFolder + "\" + _VM.InstructionFile)
    End Sub

End Class
