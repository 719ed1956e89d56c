' Report wrappers without their own members: each names its layout through GeneratedReport.

Public Class rptw2corr_a_pre
    Inherits GeneratedReport
End Class

Public Class rptw3pre
    Inherits GeneratedReport
End Class

Public Class rptw3preByState
    Inherits GeneratedReport
End Class

Public Class rptw3corr_pre
    Inherits GeneratedReport
End Class

Public Class rpt1096pre
    Inherits GeneratedReport
End Class

Public Class rpt1096preByMethod
    Inherits GeneratedReport
End Class
