' Stand-in for Crystal Reports (CrystalDecisions.Shared): no report engine, only the types the program names.
Namespace CrystalDecisions.[Shared]

    ''' <summary>Page margins in twips (1440 to the inch).</summary>
    Public Structure PageMargins
        Public topMargin As Integer
        Public leftMargin As Integer
        Public rightMargin As Integer
        Public bottomMargin As Integer
    End Structure

    Public Enum ExportFormatType
        NoFormat
        PortableDocFormat
        Text
    End Enum

    ''' <summary>Named only in ToolboxBitmap attributes.</summary>
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

End Namespace
