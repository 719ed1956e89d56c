' Report wrappers without their own members: each names its layout through GeneratedReport.

Public Class rpt94b_pre
    Inherits GeneratedReport
End Class

''' <summary>
''' The 94c group has three landscape page classes, p1 to p3, all of them pre, and no lazer classes;
''' 94b above has only a pre class.
''' </summary>
Public Class rpt94c_landscape_p1_pre
    Inherits GeneratedReport
End Class

Public Class rpt94c_landscape_p2_pre
    Inherits GeneratedReport
End Class

Public Class rpt94c_landscape_p3_pre
    Inherits GeneratedReport
End Class

''' <summary>
''' The 95b group has landscape and portrait classes. Among the cont classes, pre has only
''' portrait_cont, while lazer has both landscape_cont and portrait_cont.
''' </summary>
Public Class rpt95b_landscape_pre
    Inherits GeneratedReport
End Class

Public Class rpt95b_portrait_pre
    Inherits GeneratedReport
End Class

Public Class rpt95b_portrait_cont_pre
    Inherits GeneratedReport
End Class

Public Class rpt95b_landscape_lazer
    Inherits GeneratedReport
End Class

Public Class rpt95b_landscape_cont_lazer
    Inherits GeneratedReport
End Class

Public Class rpt95b_portrait_lazer
    Inherits GeneratedReport
End Class

Public Class rpt95b_portrait_cont_lazer
    Inherits GeneratedReport
End Class

''' <summary>
''' The 95c group repeats the 95b set of seven classes name for name.
''' </summary>
Public Class rpt95c_landscape_pre
    Inherits GeneratedReport
End Class

Public Class rpt95c_portrait_pre
    Inherits GeneratedReport
End Class

Public Class rpt95c_portrait_cont_pre
    Inherits GeneratedReport
End Class

Public Class rpt95c_landscape_lazer
    Inherits GeneratedReport
End Class

Public Class rpt95c_landscape_cont_lazer
    Inherits GeneratedReport
End Class

Public Class rpt95c_portrait_lazer
    Inherits GeneratedReport
End Class

Public Class rpt95c_portrait_cont_lazer
    Inherits GeneratedReport
End Class
