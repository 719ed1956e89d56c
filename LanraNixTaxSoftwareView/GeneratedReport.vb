Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Base of the short report wrappers: the layout resource is named after the class, as the generated
''' wrappers (rpt99div_a_pre and the like) name theirs.
''' </summary>
Public MustInherit Class GeneratedReport
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            ' The runtime type's name is used, so a subclass named Abc looks for Abc.rpt.
            ' Assignments to this property are ignored.
            Return Me.GetType().Name & ".rpt"
        End Get
        Set(value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator As Boolean
        Get
            Return True
        End Get
        Set(value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' Prefixing the namespace gives, for example, LanraNix.TaxSoftware.View.Abc.rpt as the
            ' full embedded resource name.
            Return "LanraNix.TaxSoftware.View." & ResourceName
        End Get
        Set(value As String)
        End Set
    End Property

End Class

''' <summary>Cache entry point handing out new reports of type T, as the generated Cached* components do.</summary>
Public MustInherit Class CachedGeneratedReport(Of T As {ReportDocument, New})
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Caching is always on, database logon info is never shared, and the timeout is the library
    ''' default. Every setter here ignores its value.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' The New constraint on T allows construction here. The report is given this component's
        ' Site.
        Return New T() With {.Site = Me.Site}
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' No customized cache key is supplied for any request.
        Return Nothing
    End Function

End Class
