''' <summary>
''' Class whose constructor only runs InitializeComponent to build its components.
''' </summary>
Public Class MaskedTextBox

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
