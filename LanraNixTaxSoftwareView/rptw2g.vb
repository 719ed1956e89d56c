' Report wrappers without their own members: each names its layout through GeneratedReport.

Public Class rptw2g_a_pre
    Inherits GeneratedReport
End Class

Public Class rptw2g_b_pre
    Inherits GeneratedReport
End Class

Public Class rptw2g_d_pre
    Inherits GeneratedReport
End Class

Public Class rptw2g_b_lazer
    Inherits GeneratedReport
End Class

Public Class rptw2g_c_lazer
    Inherits GeneratedReport
End Class

Public Class rptw2g_d_lazer
    Inherits GeneratedReport
End Class

Public Class rptw2g_1_lazer
    Inherits GeneratedReport
End Class

Public Class rptw2g_2_lazer
    Inherits GeneratedReport
End Class
