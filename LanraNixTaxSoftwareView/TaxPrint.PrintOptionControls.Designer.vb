Partial Class TaxPrint
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents cmdPrint As System.Windows.Forms.Button
    Public WithEvents cmdPreview As System.Windows.Forms.Button
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents cmdDown As System.Windows.Forms.Button
    Public WithEvents cmdUp As System.Windows.Forms.Button
    Public WithEvents cmdSelectAll As System.Windows.Forms.Button
    Public WithEvents cmdTestPrint As System.Windows.Forms.Button
    Public WithEvents txtSearch As System.Windows.Forms.TextBox
    Public WithEvents optTop As System.Windows.Forms.RadioButton
    Public WithEvents optBottom As System.Windows.Forms.RadioButton
    Public WithEvents opt1096 As System.Windows.Forms.CheckBox
    Public WithEvents chkCorrected As System.Windows.Forms.CheckBox
    Public WithEvents fra1099 As System.Windows.Forms.GroupBox
    Public WithEvents cboTaxForm As System.Windows.Forms.ComboBox
    Public WithEvents chkEfile As System.Windows.Forms.CheckBox
    Public WithEvents optYes As System.Windows.Forms.RadioButton
    Public WithEvents optNo As System.Windows.Forms.RadioButton
    Public WithEvents lbTruncateSsn As System.Windows.Forms.Label
    Public WithEvents FraSSN As System.Windows.Forms.GroupBox
    Public WithEvents chkPrintInstructions As System.Windows.Forms.CheckBox
    Public WithEvents chkTotal As System.Windows.Forms.CheckBox
    Public WithEvents chkVoid As System.Windows.Forms.CheckBox
    Public WithEvents optPreprinted As System.Windows.Forms.RadioButton
    Public WithEvents optLaser As System.Windows.Forms.RadioButton
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents fraPrinting As System.Windows.Forms.GroupBox
    Public WithEvents optPage1 As System.Windows.Forms.RadioButton
    Public WithEvents optPage2 As System.Windows.Forms.RadioButton
    Public WithEvents optPage3 As System.Windows.Forms.RadioButton
    Public WithEvents fraPage1094C As Panel
    Public WithEvents optLandscape As RadioButton
    Public WithEvents optPortrait As RadioButton
    Public WithEvents fraOrientation As Panel
    Public WithEvents chkContinuation As CheckBox
    Public WithEvents chkB2 As CheckBox
    Public WithEvents chkBB As CheckBox
    Public WithEvents chk2 As CheckBox
    Public WithEvents chk1 As CheckBox
    Public WithEvents chkD As CheckBox
    Public WithEvents chkC As CheckBox
    Public WithEvents chkB As CheckBox
    Public WithEvents chkA As CheckBox
    Public WithEvents fraCopy As System.Windows.Forms.GroupBox
    Public WithEvents opt4Vert As System.Windows.Forms.RadioButton
    Public WithEvents opt4Horiz As System.Windows.Forms.RadioButton
    Public WithEvents opt3Up As System.Windows.Forms.RadioButton

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            Static fTerminateCalled As Boolean
            If Not fTerminateCalled Then
                For_Terminate_Renamed()
                fTerminateCalled = True
            End If
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

End Class
