' Wraps the embedded Crystal Reports layout rpt99div_a_pre.rpt in a typed ReportClass, and pairs
' it with a component that a report cache can use to obtain instances of it. Unlike the
' five-section layouts, this report has one group, so its seven sections include a group header
' and a group footer around the detail band. The cached class returns a new rpt99div_a_pre from
' each CreateReport call and reports constant cache settings.
Imports CrystalDecisions.CrystalReports.Engine

Public Class rpt99div_a_pre
    Inherits ReportClass

    ''' <summary>
    ''' Short file name of the embedded layout; the setter does nothing, so the name is fixed.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "rpt99div_a_pre.rpt"
        End Get
        Set(value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator as Boolean
        Get 
            Return true
        End Get
        Set
            ' Do nothing
        End Set
    End Property   

    ''' <summary>
    ''' Manifest resource name used to load the layout. It has to match the embedded .rpt under the
    ''' root namespace, or the layout cannot be found.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "LanraNix.TaxSoftware.View.rpt99div_a_pre.rpt"
        End Get
        Set(value As String)
            ' Do nothing
        End Set
    End Property


    ''' <summary>
    ''' Accessors read ReportDefinition.Sections by position, following the section order saved in
    ''' the .rpt. Designers neither show nor serialize them.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection1() As Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageHeaderSection1() As Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection1() As Section
        Get
            ' The group header sits at index 2, between the page header and the detail section.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection1() As Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection1() As Section
        Get
            ' The group footer follows the detail section at index 4. A second group added in the
            ' layout would insert sections here and push the footers to higher indices.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection1() As Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageFooterSection1() As Section
        Get
            ' The last of seven sections, so its index is 6. It moves if the layout's section
            ' count changes.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

End Class

''' <summary>
''' Component subclass so the wrapper can be hosted by a designer. The icon is report.bmp, found
''' beside ExportOptions.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class Cachedrpt99div_a_pre
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Always cacheable; together with ShareDBLogonInfo returning False, these settings cannot be
    ''' changed through the setters.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
            ' no working setter
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
            ' no working setter
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As rpt99div_a_pre = New rpt99div_a_pre()
        ' Gives the new report this component's site, if one is set.
        rpt.Site = Me.Site
        Return rpt
    End Function

    ''' <summary>
    ''' The request is not used, so every request shares the default key.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The method should return the Key
    ' to be used as the ReportCache
    ' dictionary Key.
    ' Returning nothing or empty string
    ' will result in the Report Name being
    ' used as the default Key.

        Return Nothing

    End Function

    ''' <summary>
    ''' The library's default lifetime is returned. Assignments are ignored, so changing the timeout
    ''' means changing this getter.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            ' no working setter
        End Set
    End Property

End Class
