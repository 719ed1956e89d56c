' Report wrappers without their own members: each names its layout through GeneratedReport.

Public Class rptw2apre
    Inherits GeneratedReport
End Class

''' <summary>
''' The w2 pre classes are a, b and d, with no c; the laser classes are b, c and d, then numbered 1
''' and 2.
''' </summary>
Public Class rptw2bpre
    Inherits GeneratedReport
End Class

Public Class rptw2dpre
    Inherits GeneratedReport
End Class

Public Class rptw2blaser
    Inherits GeneratedReport
End Class

Public Class rptw2claser
    Inherits GeneratedReport
End Class

Public Class rptw2dlaser
    Inherits GeneratedReport
End Class

Public Class rptw21laser
    Inherits GeneratedReport
End Class

Public Class rptw22laser
    Inherits GeneratedReport
End Class

''' <summary>
''' The w23 and w24 classes come in pre and laser pairs; only w24 has both hor and vert forms.
''' </summary>
Public Class rptw23horpre
    Inherits GeneratedReport
End Class

Public Class rptw23horlaser
    Inherits GeneratedReport
End Class

Public Class rptw24horpre
    Inherits GeneratedReport
End Class

Public Class rptw24horlaser
    Inherits GeneratedReport
End Class

Public Class rptw24vertpre
    Inherits GeneratedReport
End Class

Public Class rptw24vertlaser
    Inherits GeneratedReport
End Class
