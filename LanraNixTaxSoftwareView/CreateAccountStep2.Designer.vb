<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateAccountStep2
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.lblName1 = New System.Windows.Forms.Label()
        Me.txtName1 = New System.Windows.Forms.TextBox()
        Me.lblName2 = New System.Windows.Forms.Label()
        Me.txtName2 = New System.Windows.Forms.TextBox()
        Me.lblCompany = New System.Windows.Forms.Label()
        Me.txtCompany = New System.Windows.Forms.TextBox()
        Me.lblAddress1 = New System.Windows.Forms.Label()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.lblAddress2 = New System.Windows.Forms.Label()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.lblState = New System.Windows.Forms.Label()
        Me.cbbState = New System.Windows.Forms.ComboBox()
        Me.lblZip = New System.Windows.Forms.Label()
        Me.txtZip = New System.Windows.Forms.TextBox()
        Me.lblPhone = New System.Windows.Forms.Label()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.lblPhoneExt = New System.Windows.Forms.Label()
        Me.txtPhoneExt = New System.Windows.Forms.TextBox()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(12, 11)
        Me.lblEmail.Size = New System.Drawing.Size(120, 20)
        Me.lblEmail.Text = "Email:"
        Me.lblEmail.Name = "lblEmail"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(140, 8)
        Me.txtEmail.Size = New System.Drawing.Size(220, 20)
        Me.txtEmail.Name = "txtEmail"
        '
        'lblName1
        '
        Me.lblName1.Location = New System.Drawing.Point(12, 37)
        Me.lblName1.Size = New System.Drawing.Size(120, 20)
        Me.lblName1.Text = "First Name:"
        Me.lblName1.Name = "lblName1"
        '
        'txtName1
        '
        Me.txtName1.Location = New System.Drawing.Point(140, 34)
        Me.txtName1.Size = New System.Drawing.Size(220, 20)
        Me.txtName1.Name = "txtName1"
        '
        'lblName2
        '
        Me.lblName2.Location = New System.Drawing.Point(12, 63)
        Me.lblName2.Size = New System.Drawing.Size(120, 20)
        Me.lblName2.Text = "Last Name:"
        Me.lblName2.Name = "lblName2"
        '
        'txtName2
        '
        Me.txtName2.Location = New System.Drawing.Point(140, 60)
        Me.txtName2.Size = New System.Drawing.Size(220, 20)
        Me.txtName2.Name = "txtName2"
        '
        'lblCompany
        '
        Me.lblCompany.Location = New System.Drawing.Point(12, 89)
        Me.lblCompany.Size = New System.Drawing.Size(120, 20)
        Me.lblCompany.Text = "Company:"
        Me.lblCompany.Name = "lblCompany"
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(140, 86)
        Me.txtCompany.Size = New System.Drawing.Size(220, 20)
        Me.txtCompany.Name = "txtCompany"
        '
        'lblAddress1
        '
        Me.lblAddress1.Location = New System.Drawing.Point(12, 115)
        Me.lblAddress1.Size = New System.Drawing.Size(120, 20)
        Me.lblAddress1.Text = "Address Line 1:"
        Me.lblAddress1.Name = "lblAddress1"
        '
        'txtAddress1
        '
        Me.txtAddress1.Location = New System.Drawing.Point(140, 112)
        Me.txtAddress1.Size = New System.Drawing.Size(220, 20)
        Me.txtAddress1.Name = "txtAddress1"
        '
        'lblAddress2
        '
        Me.lblAddress2.Location = New System.Drawing.Point(12, 141)
        Me.lblAddress2.Size = New System.Drawing.Size(120, 20)
        Me.lblAddress2.Text = "Address Line 2:"
        Me.lblAddress2.Name = "lblAddress2"
        '
        'txtAddress2
        '
        Me.txtAddress2.Location = New System.Drawing.Point(140, 138)
        Me.txtAddress2.Size = New System.Drawing.Size(220, 20)
        Me.txtAddress2.Name = "txtAddress2"
        '
        'lblCity
        '
        Me.lblCity.Location = New System.Drawing.Point(12, 167)
        Me.lblCity.Size = New System.Drawing.Size(120, 20)
        Me.lblCity.Text = "City:"
        Me.lblCity.Name = "lblCity"
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(140, 164)
        Me.txtCity.Size = New System.Drawing.Size(220, 20)
        Me.txtCity.Name = "txtCity"
        '
        'lblState
        '
        Me.lblState.Location = New System.Drawing.Point(12, 193)
        Me.lblState.Size = New System.Drawing.Size(120, 20)
        Me.lblState.Text = "State:"
        Me.lblState.Name = "lblState"
        '
        'cbbState
        '
        Me.cbbState.Location = New System.Drawing.Point(140, 190)
        Me.cbbState.Size = New System.Drawing.Size(220, 21)
        Me.cbbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbState.Name = "cbbState"
        '
        'lblZip
        '
        Me.lblZip.Location = New System.Drawing.Point(12, 219)
        Me.lblZip.Size = New System.Drawing.Size(120, 20)
        Me.lblZip.Text = "Zip:"
        Me.lblZip.Name = "lblZip"
        '
        'txtZip
        '
        Me.txtZip.Location = New System.Drawing.Point(140, 216)
        Me.txtZip.Size = New System.Drawing.Size(220, 20)
        Me.txtZip.Name = "txtZip"
        '
        'lblPhone
        '
        Me.lblPhone.Location = New System.Drawing.Point(12, 245)
        Me.lblPhone.Size = New System.Drawing.Size(120, 20)
        Me.lblPhone.Text = "Phone:"
        Me.lblPhone.Name = "lblPhone"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(140, 242)
        Me.txtPhone.Size = New System.Drawing.Size(220, 20)
        Me.txtPhone.Name = "txtPhone"
        '
        'lblPhoneExt
        '
        Me.lblPhoneExt.Location = New System.Drawing.Point(12, 271)
        Me.lblPhoneExt.Size = New System.Drawing.Size(120, 20)
        Me.lblPhoneExt.Text = "Ext:"
        Me.lblPhoneExt.Name = "lblPhoneExt"
        '
        'txtPhoneExt
        '
        Me.txtPhoneExt.Location = New System.Drawing.Point(140, 268)
        Me.txtPhoneExt.Size = New System.Drawing.Size(220, 20)
        Me.txtPhoneExt.Name = "txtPhoneExt"
        '
        'lblFax
        '
        Me.lblFax.Location = New System.Drawing.Point(12, 297)
        Me.lblFax.Size = New System.Drawing.Size(120, 20)
        Me.lblFax.Text = "Fax:"
        Me.lblFax.Name = "lblFax"
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(140, 294)
        Me.txtFax.Size = New System.Drawing.Size(220, 20)
        Me.txtFax.Name = "txtFax"
        '
        'CreateAccountStep2
        '
        Me.ClientSize = New System.Drawing.Size(440, 320)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.lblName1)
        Me.Controls.Add(Me.txtName1)
        Me.Controls.Add(Me.lblName2)
        Me.Controls.Add(Me.txtName2)
        Me.Controls.Add(Me.lblCompany)
        Me.Controls.Add(Me.txtCompany)
        Me.Controls.Add(Me.lblAddress1)
        Me.Controls.Add(Me.txtAddress1)
        Me.Controls.Add(Me.lblAddress2)
        Me.Controls.Add(Me.txtAddress2)
        Me.Controls.Add(Me.lblCity)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.lblState)
        Me.Controls.Add(Me.cbbState)
        Me.Controls.Add(Me.lblZip)
        Me.Controls.Add(Me.txtZip)
        Me.Controls.Add(Me.lblPhone)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.lblPhoneExt)
        Me.Controls.Add(Me.txtPhoneExt)
        Me.Controls.Add(Me.lblFax)
        Me.Controls.Add(Me.txtFax)
        Me.Name = "CreateAccountStep2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblName1 As System.Windows.Forms.Label
    Friend WithEvents txtName1 As System.Windows.Forms.TextBox
    Friend WithEvents lblName2 As System.Windows.Forms.Label
    Friend WithEvents txtName2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress1 As System.Windows.Forms.Label
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress2 As System.Windows.Forms.Label
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents cbbState As System.Windows.Forms.ComboBox
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents lblPhoneExt As System.Windows.Forms.Label
    Friend WithEvents txtPhoneExt As System.Windows.Forms.TextBox
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
End Class
