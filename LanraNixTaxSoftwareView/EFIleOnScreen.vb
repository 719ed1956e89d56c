''' <summary>
''' E-file on-screen instructions: tab control TabControl1 for the information-return editions and
''' tabACA for the ACA edition; the e-file window moves the one of the running edition into view.
''' </summary>
Public Class EFIleOnScreen
End Class
