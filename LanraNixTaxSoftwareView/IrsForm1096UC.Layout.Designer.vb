Imports System.Reflection

Partial Public Class IrsForm1096UC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Plain layout: every declared control is created under its field name; the boxes and the
    ''' return-type check boxes (named as their tables) are placed with captions.
    ''' </summary>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PrintDialog1 = New PrintDialog()
        For Each field In Me.GetType().GetProperties(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            If field.CanWrite AndAlso GetType(Control).IsAssignableFrom(field.PropertyType) Then
                field.SetValue(Me, Activator.CreateInstance(field.PropertyType))
                CType(field.GetValue(Me), Control).Name = field.Name
            End If
        Next
        lblInstruction.Text = "Official 1096 IRS Instructions"
        lblInstruction.ForeColor = Color.Blue
        Dim items As New List(Of Object) From {lblInstruction, "Instructions", lblFormYear, "Form Year",
            txtFilerEntityName1, "Filer's name", txtFilerAddressLine1, "Street address", txtFilerAddressLine2, "Address line 2",
            txtFilerAddressCityStateZip, "City, state, country and ZIP", txtFilerPhone, "Filer's telephone", txtPersonName, "Name of person to contact",
            txtPhone, "Telephone number", txtEmailAddress, "Email address", txtFoxNum, "Fax number", txtTaxpayerNo, "1 Employer identification number",
            txtSSN, "2 Social security number", txtTotalForm, "3 Total number of forms", txtFederal, "4 Federal income tax withheld",
            txtTotalAmout, "5 Total amount reported", chkIsFatcaFilingRequirement, "NEC (1099-MISC)"}
        For Each box In Me.GetType().GetProperties(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly).Where(Function(p) p.Name.StartsWith("IrsFormData"))
            items.Add(box.GetValue(Me))
            items.Add(box.Name.Substring(11))
        Next
        PlainLayout.Arrange(Me, items.ToArray())
        Me.Name = "IrsForm1096UC"
        Me.Size = New Size(900, 560)
    End Sub

End Class
