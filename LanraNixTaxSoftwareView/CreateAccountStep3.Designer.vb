<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateAccountStep3
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblAccountMsg = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbCreateAcct = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblEfileCost = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbEmail = New System.Windows.Forms.Label()
        Me.lbFax = New System.Windows.Forms.Label()
        Me.lbPhoneExt = New System.Windows.Forms.Label()
        Me.lbPhone = New System.Windows.Forms.Label()
        Me.lbZip = New System.Windows.Forms.Label()
        Me.lbState = New System.Windows.Forms.Label()
        Me.lbCity = New System.Windows.Forms.Label()
        Me.lbAddress2 = New System.Windows.Forms.Label()
        Me.lbAddress1 = New System.Windows.Forms.Label()
        Me.lbCompany = New System.Windows.Forms.Label()
        Me.lbName2 = New System.Windows.Forms.Label()
        Me.lbName1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(3, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(154, 16)
        Me.Label6.TabIndex = 387
        Me.Label6.Text = "Account Setup-Confirm"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblAccountMsg
        '
        Me.lblAccountMsg.BackColor = System.Drawing.Color.Transparent
        Me.lblAccountMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccountMsg.Font = New System.Drawing.Font("Arial", 7.75!)
        Me.lblAccountMsg.ForeColor = System.Drawing.Color.Black
        Me.lblAccountMsg.Location = New System.Drawing.Point(10, 21)
        Me.lblAccountMsg.Name = "lblAccountMsg"
        Me.lblAccountMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccountMsg.Size = New System.Drawing.Size(295, 28)
        Me.lblAccountMsg.TabIndex = 388
        Me.lblAccountMsg.Text = "Please take a moment to confirm the following information then click"
        Me.lblAccountMsg.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(41, 71)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(83, 15)
        Me.Label7.TabIndex = 393
        Me.Label7.Text = "Last Name:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(68, 90)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(56, 15)
        Me.Label8.TabIndex = 394
        Me.Label8.Text = "Company:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCreateAcct
        '
        Me.lbCreateAcct.BackColor = System.Drawing.Color.Transparent
        Me.lbCreateAcct.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbCreateAcct.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCreateAcct.ForeColor = System.Drawing.Color.Black
        Me.lbCreateAcct.Location = New System.Drawing.Point(61, 34)
        Me.lbCreateAcct.Name = "lbCreateAcct"
        Me.lbCreateAcct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbCreateAcct.Size = New System.Drawing.Size(100, 15)
        Me.lbCreateAcct.TabIndex = 401
        Me.lbCreateAcct.Text = "Create Account."
        Me.lbCreateAcct.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(54, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(70, 15)
        Me.Label2.TabIndex = 402
        Me.Label2.Text = "First Name:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(27, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(97, 15)
        Me.Label3.TabIndex = 404
        Me.Label3.Text = "Address Line 1:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(38, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(86, 15)
        Me.Label4.TabIndex = 406
        Me.Label4.Text = "Address Line 2:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(93, 147)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(31, 15)
        Me.Label12.TabIndex = 408
        Me.Label12.Text = "City:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(85, 166)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(39, 15)
        Me.Label9.TabIndex = 410
        Me.Label9.Text = "State:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(57, 185)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(67, 15)
        Me.Label10.TabIndex = 412
        Me.Label10.Text = "Zip code:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(71, 204)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(53, 15)
        Me.Label13.TabIndex = 414
        Me.Label13.Text = "Phone:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(57, 223)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(67, 15)
        Me.Label14.TabIndex = 416
        Me.Label14.Text = "Phone Ext.:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(93, 242)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(31, 15)
        Me.Label15.TabIndex = 418
        Me.Label15.Text = "Fax:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblEfileCost)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.lbEmail)
        Me.Panel1.Controls.Add(Me.lbFax)
        Me.Panel1.Controls.Add(Me.lbPhoneExt)
        Me.Panel1.Controls.Add(Me.lbPhone)
        Me.Panel1.Controls.Add(Me.lbZip)
        Me.Panel1.Controls.Add(Me.lbState)
        Me.Panel1.Controls.Add(Me.lbCity)
        Me.Panel1.Controls.Add(Me.lbAddress2)
        Me.Panel1.Controls.Add(Me.lbAddress1)
        Me.Panel1.Controls.Add(Me.lbCompany)
        Me.Panel1.Controls.Add(Me.lbName2)
        Me.Panel1.Controls.Add(Me.lbName1)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lbCreateAcct)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lblAccountMsg)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(359, 320)
        Me.Panel1.TabIndex = 2
        '
        'lblEfileCost
        '
        Me.lblEfileCost.BackColor = System.Drawing.Color.Transparent
        Me.lblEfileCost.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEfileCost.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEfileCost.ForeColor = System.Drawing.Color.Black
        Me.lblEfileCost.Location = New System.Drawing.Point(20, 282)
        Me.lblEfileCost.Name = "lblEfileCost"
        Me.lblEfileCost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEfileCost.Size = New System.Drawing.Size(330, 31)
        Me.lblEfileCost.TabIndex = 432
        Me.lblEfileCost.Text = "Note:  First {0} filings are free.  After the {0}th filing you will be charged $1" &
    ".50 per form for E-file Only."
        Me.lblEfileCost.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(71, 262)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(53, 15)
        Me.Label16.TabIndex = 431
        Me.Label16.Text = "Email:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbEmail
        '
        Me.lbEmail.BackColor = System.Drawing.Color.Transparent
        Me.lbEmail.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbEmail.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbEmail.ForeColor = System.Drawing.Color.Black
        Me.lbEmail.Location = New System.Drawing.Point(130, 262)
        Me.lbEmail.Name = "lbEmail"
        Me.lbEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbEmail.Size = New System.Drawing.Size(175, 15)
        Me.lbEmail.TabIndex = 430
        Me.lbEmail.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbFax
        '
        Me.lbFax.BackColor = System.Drawing.Color.Transparent
        Me.lbFax.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbFax.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbFax.ForeColor = System.Drawing.Color.Black
        Me.lbFax.Location = New System.Drawing.Point(130, 242)
        Me.lbFax.Name = "lbFax"
        Me.lbFax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbFax.Size = New System.Drawing.Size(175, 15)
        Me.lbFax.TabIndex = 429
        Me.lbFax.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbPhoneExt
        '
        Me.lbPhoneExt.BackColor = System.Drawing.Color.Transparent
        Me.lbPhoneExt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbPhoneExt.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbPhoneExt.ForeColor = System.Drawing.Color.Black
        Me.lbPhoneExt.Location = New System.Drawing.Point(130, 223)
        Me.lbPhoneExt.Name = "lbPhoneExt"
        Me.lbPhoneExt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPhoneExt.Size = New System.Drawing.Size(175, 15)
        Me.lbPhoneExt.TabIndex = 428
        Me.lbPhoneExt.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbPhone
        '
        Me.lbPhone.BackColor = System.Drawing.Color.Transparent
        Me.lbPhone.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbPhone.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbPhone.ForeColor = System.Drawing.Color.Black
        Me.lbPhone.Location = New System.Drawing.Point(130, 204)
        Me.lbPhone.Name = "lbPhone"
        Me.lbPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPhone.Size = New System.Drawing.Size(175, 15)
        Me.lbPhone.TabIndex = 427
        Me.lbPhone.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbZip
        '
        Me.lbZip.BackColor = System.Drawing.Color.Transparent
        Me.lbZip.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbZip.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbZip.ForeColor = System.Drawing.Color.Black
        Me.lbZip.Location = New System.Drawing.Point(130, 185)
        Me.lbZip.Name = "lbZip"
        Me.lbZip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbZip.Size = New System.Drawing.Size(175, 15)
        Me.lbZip.TabIndex = 426
        Me.lbZip.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbState
        '
        Me.lbState.BackColor = System.Drawing.Color.Transparent
        Me.lbState.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbState.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbState.ForeColor = System.Drawing.Color.Black
        Me.lbState.Location = New System.Drawing.Point(130, 166)
        Me.lbState.Name = "lbState"
        Me.lbState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbState.Size = New System.Drawing.Size(175, 15)
        Me.lbState.TabIndex = 425
        Me.lbState.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbCity
        '
        Me.lbCity.BackColor = System.Drawing.Color.Transparent
        Me.lbCity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbCity.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbCity.ForeColor = System.Drawing.Color.Black
        Me.lbCity.Location = New System.Drawing.Point(130, 147)
        Me.lbCity.Name = "lbCity"
        Me.lbCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbCity.Size = New System.Drawing.Size(175, 15)
        Me.lbCity.TabIndex = 424
        Me.lbCity.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbAddress2
        '
        Me.lbAddress2.BackColor = System.Drawing.Color.Transparent
        Me.lbAddress2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbAddress2.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbAddress2.ForeColor = System.Drawing.Color.Black
        Me.lbAddress2.Location = New System.Drawing.Point(130, 128)
        Me.lbAddress2.Name = "lbAddress2"
        Me.lbAddress2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbAddress2.Size = New System.Drawing.Size(175, 15)
        Me.lbAddress2.TabIndex = 423
        Me.lbAddress2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbAddress1
        '
        Me.lbAddress1.BackColor = System.Drawing.Color.Transparent
        Me.lbAddress1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbAddress1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbAddress1.ForeColor = System.Drawing.Color.Black
        Me.lbAddress1.Location = New System.Drawing.Point(130, 109)
        Me.lbAddress1.Name = "lbAddress1"
        Me.lbAddress1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbAddress1.Size = New System.Drawing.Size(175, 15)
        Me.lbAddress1.TabIndex = 422
        Me.lbAddress1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbCompany
        '
        Me.lbCompany.BackColor = System.Drawing.Color.Transparent
        Me.lbCompany.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbCompany.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbCompany.ForeColor = System.Drawing.Color.Black
        Me.lbCompany.Location = New System.Drawing.Point(130, 90)
        Me.lbCompany.Name = "lbCompany"
        Me.lbCompany.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbCompany.Size = New System.Drawing.Size(175, 15)
        Me.lbCompany.TabIndex = 421
        Me.lbCompany.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbName2
        '
        Me.lbName2.BackColor = System.Drawing.Color.Transparent
        Me.lbName2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbName2.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbName2.ForeColor = System.Drawing.Color.Black
        Me.lbName2.Location = New System.Drawing.Point(130, 71)
        Me.lbName2.Name = "lbName2"
        Me.lbName2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbName2.Size = New System.Drawing.Size(175, 15)
        Me.lbName2.TabIndex = 420
        Me.lbName2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbName1
        '
        Me.lbName1.BackColor = System.Drawing.Color.Transparent
        Me.lbName1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbName1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbName1.ForeColor = System.Drawing.Color.Black
        Me.lbName1.Location = New System.Drawing.Point(130, 52)
        Me.lbName1.Name = "lbName1"
        Me.lbName1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbName1.Size = New System.Drawing.Size(175, 15)
        Me.lbName1.TabIndex = 419
        Me.lbName1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'CreateAccountStep3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "CreateAccountStep3"
        Me.Size = New System.Drawing.Size(369, 330)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents lblAccountMsg As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents lbCreateAcct As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents lbEmail As System.Windows.Forms.Label
    Public WithEvents lbFax As System.Windows.Forms.Label
    Public WithEvents lbPhoneExt As System.Windows.Forms.Label
    Public WithEvents lbPhone As System.Windows.Forms.Label
    Public WithEvents lbZip As System.Windows.Forms.Label
    Public WithEvents lbState As System.Windows.Forms.Label
    Public WithEvents lbCity As System.Windows.Forms.Label
    Public WithEvents lbAddress2 As System.Windows.Forms.Label
    Public WithEvents lbAddress1 As System.Windows.Forms.Label
    Public WithEvents lbCompany As System.Windows.Forms.Label
    Public WithEvents lbName2 As System.Windows.Forms.Label
    Public WithEvents lbName1 As System.Windows.Forms.Label
    Public WithEvents lblEfileCost As Label
End Class
