Namespace ViewModel
    ''' <summary>
    ''' One 5498-ESA; its fields are the IrsFormData5498Esa columns, with instructions in
    ''' 5498esa.pdf.
    ''' </summary>
    Public Class IrsForm5498ESAVM
        Inherits IrsFormFieldsVM

        Public Sub New(ByVal recipient As RecipientVM)
            MyBase.New(recipient, GetType(IrsFormData5498Esa), "5498esa.pdf")
        End Sub
    End Class
End Namespace
