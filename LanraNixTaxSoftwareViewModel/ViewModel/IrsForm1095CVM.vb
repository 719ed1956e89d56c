Namespace ViewModel
    ''' <summary>
    ''' One 1095-C; its fields are the IrsFormData1095C columns, with instructions in 1095c.pdf.
    ''' </summary>
    Public Class IrsForm1095CVM
        Inherits IrsFormFieldsVM

        Public Sub New(ByVal recipient As RecipientVM)
            MyBase.New(recipient, GetType(IrsFormData1095C), "1095c.pdf")
        End Sub
    End Class
End Namespace
