Namespace ViewModel

    ''' <summary>Whether the printing window offers the test-print notice (Preparer.IsTestPrint, on unless turned off).</summary>
    Public Class PopupMessage

        Public Function CheckTestPrint() As Boolean
            Dim dt = _BaseVM.GetTable("SELECT IsTestPrint FROM Preparer")
            Return dt.Rows.Count = 0 OrElse dt.Rows(0)(0) Is DBNull.Value OrElse PrintTaxBase.IsTrue(dt.Rows(0)(0))
        End Function

    End Class

End Namespace
