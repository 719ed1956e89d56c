Namespace ViewModel
    ''' <summary>
    ''' One 3921; its fields are the IrsFormData3921 columns, with instructions in 3921.pdf.
    ''' </summary>
    Public Class IrsForm3921VM
        Inherits IrsFormFieldsVM

        Public Sub New(ByVal recipient As RecipientVM)
            MyBase.New(recipient, GetType(IrsFormData3921), "3921.pdf")
        End Sub
    End Class
End Namespace
