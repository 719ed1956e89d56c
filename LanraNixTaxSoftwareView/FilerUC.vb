''' <summary>
''' The type of Filer's public field fileruc, which nothing fills or reads.
''' </summary>
Public Class FilerUC
    Inherits System.Windows.Forms.UserControl
End Class
