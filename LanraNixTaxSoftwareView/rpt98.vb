' Report wrappers without their own members: each names its layout through GeneratedReport.

Public Class rpt98apre
    Inherits GeneratedReport
End Class

''' <summary>
''' Of the b and c variants this file declares both a pre and a laser class; the a variant has only
''' a pre class.
''' </summary>
Public Class rpt98bpre
    Inherits GeneratedReport
End Class

Public Class rpt98cpre
    Inherits GeneratedReport
End Class

Public Class rpt98blaser
    Inherits GeneratedReport
End Class

Public Class rpt98claser
    Inherits GeneratedReport
End Class

Public Class rpt98e_a_pre
    Inherits GeneratedReport
End Class

Public Class rpt98e_b_pre
    Inherits GeneratedReport
End Class

Public Class rpt98e_c_pre
    Inherits GeneratedReport
End Class

''' <summary>
''' This group spells lazer where the groups above spell laser; each class name must be used exactly
''' as it stands.
''' </summary>
Public Class rpt98e_b_lazer
    Inherits GeneratedReport
End Class

Public Class rpt98e_c_lazer
    Inherits GeneratedReport
End Class

Public Class rpt98tapre
    Inherits GeneratedReport
End Class

Public Class rpt98tbpre
    Inherits GeneratedReport
End Class

Public Class rpt98tcpre
    Inherits GeneratedReport
End Class

Public Class rpt98tblaser
    Inherits GeneratedReport
End Class

Public Class rpt98tclaser
    Inherits GeneratedReport
End Class
