Imports System.Security.Principal

Namespace Utilities

    Public Class UAC

        Public Shared Function IsRunAsAdmin() As Boolean
            ' Non-Windows-NT platforms return True without any role check, so callers treat them
            ' as already elevated.
            If Environment.OSVersion.Platform <> PlatformID.Win32NT Then Return True
            Return New WindowsPrincipal(WindowsIdentity.GetCurrent()).IsInRole(WindowsBuiltInRole.Administrator)
        End Function

    End Class

End Namespace
