Namespace ViewModel
    ''' <summary>
    ''' One 1099-Q; its fields are the IrsFormData1099Q columns, with instructions in 1099q.pdf.
    ''' </summary>
    Public Class IrsForm1099QVM
        Inherits IrsFormFieldsVM

        Public Sub New(ByVal recipient As RecipientVM)
            MyBase.New(recipient, GetType(IrsFormData1099Q), "1099q.pdf")
        End Sub
    End Class
End Namespace
