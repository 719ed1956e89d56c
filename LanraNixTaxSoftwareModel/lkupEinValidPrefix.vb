''' <summary>
''' Pairs an EinPrefix string with a Location string under an Id.
''' </summary>
Public Class lkupEinValidPrefix
#Region "Properties"
    Public Property Id As Integer
    Public Property EinPrefix As String
    Public Property Location As String

#End Region
End Class
