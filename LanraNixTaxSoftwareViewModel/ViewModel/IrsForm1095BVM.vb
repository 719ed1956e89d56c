Namespace ViewModel
    ''' <summary>
    ''' One 1095-B; its fields are the IrsFormData1095B columns, with instructions in 1095b.pdf.
    ''' </summary>
    Public Class IrsForm1095BVM
        Inherits IrsFormFieldsVM

        Public Sub New(ByVal recipient As RecipientVM)
            MyBase.New(recipient, GetType(IrsFormData1095B), "1095b.pdf")
        End Sub
    End Class
End Namespace
