''' <summary>
''' A country row with a code, a name and its related states or provinces.
''' </summary>
Public Class lkupCountry

    ''' <summary>
    ''' The collection starts empty rather than Nothing.
    ''' </summary>
    Public Sub New()
        lkupStateOrProvinces = New HashSet(Of lkupStateOrProvince)
    End Sub

#Region "Properties"
    Public Property Id As Integer
    Public Property Code As String
    Public Property Name As String
#End Region

#Region "Navigation Properties"
    Public Overridable Property lkupStateOrProvinces As ICollection(Of lkupStateOrProvince)

#End Region
End Class
