Namespace Utilities.View.WinForms

    Public Class SyrarixTemporaryMethods

        Public Shared Sub NotifyProgrammerToReplaceMe(ByVal methodName As String, ByVal note As String, ByVal data As Object)
            ' Output goes through Debug.WriteLine as "methodName: note", so it appears only in
            ' builds that define DEBUG.
            Debug.WriteLine(methodName & ": " & note)
        End Sub

    End Class

End Namespace
