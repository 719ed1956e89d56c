Imports LanraNix.TaxSoftware.ViewModel

Public Class TutorialOnScreen

    Private Sub TutorialOnScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The ACA edition shows only the ACA guide tab; every other edition shows only the
        ' tutorial tab.
        Dim isAca As Boolean = _BaseVM.SoftwareVersion = Enums.ApplicationPermissionEnum.ACA
        TabACAguide.Visible = isAca
        tabTutorial.Visible = Not isAca
        Dim area = Screen.PrimaryScreen.WorkingArea
        ' Puts the form at the top-right of the primary screen's working area, which excludes the
        ' taskbar.
        Location = New Point(area.Right - Width, area.Top)
    End Sub

End Class
