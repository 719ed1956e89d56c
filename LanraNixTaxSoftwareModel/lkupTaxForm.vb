''' <summary>
''' A tax form entry with names and an optional parent or group form Id, where Nothing means none.
''' </summary>
Public Class lkupTaxForm

#Region "Properties"
    Public Property Id As Integer
    Public Property Name As String
    Public Property NameMain As String
    Public Property NameSub As String
    Public Property ParentOrGroupFormId As Nullable(Of Integer)
#End Region

End Class
