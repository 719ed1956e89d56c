' Report wrappers without their own members: each names its layout through GeneratedReport.

Public Class payerlist
    Inherits GeneratedReport
End Class

''' <summary>
''' payeelist, payerinfo, errorinfo and efilelist declare nothing of their own either. All their
''' behavior comes from GeneratedReport, so a change made there reaches every one of these classes
''' at once.
''' </summary>
Public Class payeelist
    Inherits GeneratedReport
End Class

Public Class payerinfo
    Inherits GeneratedReport
End Class

Public Class errorinfo
    Inherits GeneratedReport
End Class

Public Class efilelist
    Inherits GeneratedReport
End Class

''' <summary>
''' The info classes that follow are named by form code, and most of them come back further down
''' with a totals suffix.
''' </summary>
Public Class info1098
    Inherits GeneratedReport
End Class

Public Class info1098e
    Inherits GeneratedReport
End Class

Public Class info1098t
    Inherits GeneratedReport
End Class

''' <summary>
''' info95b, info95b2, info95c and info95c2 have no totals counterpart below, and neither does
''' infow2.
''' </summary>
Public Class info95b
    Inherits GeneratedReport
End Class

Public Class info95b2
    Inherits GeneratedReport
End Class

Public Class info95c
    Inherits GeneratedReport
End Class

Public Class info95c2
    Inherits GeneratedReport
End Class

Public Class info99a
    Inherits GeneratedReport
End Class

Public Class info99b
    Inherits GeneratedReport
End Class

Public Class info99c
    Inherits GeneratedReport
End Class

Public Class info99cap
    Inherits GeneratedReport
End Class

Public Class info99div
    Inherits GeneratedReport
End Class

Public Class info99g
    Inherits GeneratedReport
End Class

Public Class info99int
    Inherits GeneratedReport
End Class

Public Class info99ltc
    Inherits GeneratedReport
End Class

Public Class info99misc
    Inherits GeneratedReport
End Class

Public Class info99oid
    Inherits GeneratedReport
End Class

Public Class info99patr
    Inherits GeneratedReport
End Class

Public Class info99q
    Inherits GeneratedReport
End Class

Public Class info99r
    Inherits GeneratedReport
End Class

Public Class info99s
    Inherits GeneratedReport
End Class

Public Class info99sa
    Inherits GeneratedReport
End Class

Public Class info3921
    Inherits GeneratedReport
End Class

Public Class info3922
    Inherits GeneratedReport
End Class

Public Class info5498
    Inherits GeneratedReport
End Class

Public Class info5498esa
    Inherits GeneratedReport
End Class

Public Class info5498sa
    Inherits GeneratedReport
End Class

Public Class infow2g
    Inherits GeneratedReport
End Class

Public Class infow2
    Inherits GeneratedReport
End Class

''' <summary>
''' Each totals class here matches an info class above by name: the three 1098 classes, the 1099
''' group from 99a to 99sa, 3921, 3922, the three 5498 classes and w2g.
''' </summary>
Public Class info1098totals
    Inherits GeneratedReport
End Class

Public Class info1098etotals
    Inherits GeneratedReport
End Class

Public Class info1098ttotals
    Inherits GeneratedReport
End Class

Public Class info99atotals
    Inherits GeneratedReport
End Class

Public Class info99btotals
    Inherits GeneratedReport
End Class

Public Class info99ctotals
    Inherits GeneratedReport
End Class

Public Class info99captotals
    Inherits GeneratedReport
End Class

Public Class info99divtotals
    Inherits GeneratedReport
End Class

Public Class info99gtotals
    Inherits GeneratedReport
End Class

Public Class info99inttotals
    Inherits GeneratedReport
End Class

Public Class info99ltctotals
    Inherits GeneratedReport
End Class

Public Class info99misctotals
    Inherits GeneratedReport
End Class

Public Class info99oidtotals
    Inherits GeneratedReport
End Class

Public Class info99patrtotals
    Inherits GeneratedReport
End Class

Public Class info99qtotals
    Inherits GeneratedReport
End Class

Public Class info99rtotals
    Inherits GeneratedReport
End Class

Public Class info99stotals
    Inherits GeneratedReport
End Class

Public Class info99satotals
    Inherits GeneratedReport
End Class

Public Class info3921totals
    Inherits GeneratedReport
End Class

Public Class info3922totals
    Inherits GeneratedReport
End Class

Public Class info5498totals
    Inherits GeneratedReport
End Class

Public Class info5498esatotals
    Inherits GeneratedReport
End Class

Public Class info5498satotals
    Inherits GeneratedReport
End Class

Public Class infow2gtotals
    Inherits GeneratedReport
End Class

''' <summary>
''' infow3 stands alone: it has no info class above and no totals class, and like the rest it takes
''' everything from GeneratedReport.
''' </summary>
Public Class infow3
    Inherits GeneratedReport
End Class

''' <summary>
''' Cachedpayerlist and Cachedinfo1098 subclass CachedGeneratedReport with a report class as its
''' type argument. Only payerlist and info1098 have such a wrapper here, so another report would
''' need its own subclass of the same shape.
''' </summary>
Public Class Cachedpayerlist
    Inherits CachedGeneratedReport(Of payerlist)
End Class

Public Class Cachedinfo1098
    Inherits CachedGeneratedReport(Of info1098)
End Class
