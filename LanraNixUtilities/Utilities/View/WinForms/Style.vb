Namespace Utilities.View.WinForms

    Public Module Style

        ''' <summary>
        ''' Forms and controls get the same treatment: only BackColor is set, to
        ''' SystemColors.Control.
        ''' </summary>
        Public Sub ChangeFormColors(ByVal ctl As Control)
            ctl.BackColor = SystemColors.Control
        End Sub

        Public Sub ChangeControlColors(ByVal ctl As Control)
            ctl.BackColor = SystemColors.Control
        End Sub

    End Module

End Namespace
