''' <summary>
''' Describes one state or province with its codes and its owning country.
''' </summary>
Public Class lkupStateOrProvince
#Region "Properties"
    Public Property Id As Integer
    Public Property CountryCode As String
    Public Property StateOrProvinceCode As String
    Public Property Name As String
    Public Property IrsStateCode As String
#End Region

#Region "Navigation Properties"
    ''' <summary>
    ''' This class does not keep it in step with CountryCode.
    ''' </summary>
    Public Overridable Property lkupCountry As lkupCountry
#End Region

End Class
