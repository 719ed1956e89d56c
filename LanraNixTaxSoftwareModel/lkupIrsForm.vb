''' <summary>
''' Holds an Id and the text of one IrsForm entry.
''' </summary>
Public Class lkupIrsForm
#Region "Properties"
    Public Property Id As Integer
    Public Property IrsForm As String

#End Region
End Class
