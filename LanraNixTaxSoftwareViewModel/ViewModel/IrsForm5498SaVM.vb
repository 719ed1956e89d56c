Namespace ViewModel
    ''' <summary>
    ''' One 5498-SA; its fields are the IrsFormData5498Sa columns, with instructions in 5498sa.pdf.
    ''' </summary>
    Public Class IrsForm5498SaVM
        Inherits IrsFormFieldsVM

        Public Sub New(ByVal recipient As RecipientVM)
            MyBase.New(recipient, GetType(IrsFormData5498Sa), "5498sa.pdf")
        End Sub
    End Class
End Namespace
