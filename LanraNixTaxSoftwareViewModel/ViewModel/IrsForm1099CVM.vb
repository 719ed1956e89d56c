Namespace ViewModel
    ''' <summary>
    ''' One 1099-C; its fields are the IrsFormData1099c columns, with instructions in 1099c.pdf.
    ''' </summary>
    Public Class IrsForm1099CVM
        Inherits IrsFormFieldsVM

        Public Sub New(ByVal recipient As RecipientVM)
            MyBase.New(recipient, GetType(IrsFormData1099c), "1099c.pdf")
        End Sub
    End Class
End Namespace
