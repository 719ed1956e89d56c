Imports System.Text.RegularExpressions

''' <summary>
''' Sets the Tax Forms menu and its right-click twin to the forms of one edition, and hides the
''' items an edition does not have.
''' </summary>
Public Class MenuBuilder

    Private ReadOnly _host As MdiHost

    Public Sub New(ByVal host As Form)
        _host = If(TryCast(host, MdiHost), If(Application.OpenForms.OfType(Of MdiHost)().LastOrDefault(), My.Forms.MdiHost))
    End Sub

    Public Sub menuLSL()
        ShowForms(Nothing)
        _host.FTECalculator.Visible = False
    End Sub

    Public Sub menuTFP()
        ShowForms({"1098", "1098-T", "1099-B", "1099-C", "1099-DIV", "1099-INT", "1099-MISC", "1099-R", "1099-S", "W-2", "W-3", "1096"})
        _host.FTECalculator.Visible = False
        _host.mnuDivider5.Visible = False
        _host.mnuUpgradeToXL.Visible = False
    End Sub

    Public Sub menuACA()
        ShowForms({"1095-B", "1095-C", "1094-B", "1094-C"})
        _host.mnuDivider5.Visible = False
        _host.mnuUpgradeToXL.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the form items whose caption is in the list (all when Nothing); a section header stays
    ''' only while its section shows a form, and separators go when the list is restricted.
    ''' </summary>
    Private Sub ShowForms(ByVal captions As String())
        For Each items As ToolStripItemCollection In {_host.mnuTaxForm.DropDownItems, _host.mnuPopup1.Items}
            Dim header As ToolStripItem = Nothing
            For Each item As ToolStripItem In items
                If TypeOf item Is ToolStripSeparator Then
                    item.Visible = captions Is Nothing
                ElseIf Regex.IsMatch(item.Text, "^(W-\d|\d{4})") Then
                    Dim shown = captions Is Nothing OrElse captions.Contains(item.Text)
                    item.Visible = shown
                    If shown AndAlso header IsNot Nothing Then header.Visible = True
                Else
                    header = item
                    header.Visible = False
                End If
            Next
        Next
    End Sub

End Class
