''' <summary>
''' Note shown beside the e-file window while it is open.
''' </summary>
Public Class EfileNote
End Class
