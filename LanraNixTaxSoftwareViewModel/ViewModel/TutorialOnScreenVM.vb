Namespace ViewModel

    Public Class TutorialOnScreenVM
        Inherits _BaseVM

        ''' <summary>
        ''' True while the preparer keeps the on-screen instructions turned on (Preparer.hasTutorials = 'True').
        ''' </summary>
        Public Function CheckTutorial() As Boolean
            Dim dt = GetTable("SELECT hasTutorials FROM Preparer ORDER BY Id LIMIT 1")
            Return dt.Rows.Count > 0 AndAlso String.Equals(dt.Rows(0)(0).ToString(), "True", StringComparison.OrdinalIgnoreCase)
        End Function

    End Class

End Namespace
