Namespace ViewModel
    ''' <summary>
    ''' One 1099-SA; its fields are the IrsFormData1099Sa columns, with instructions in 1099sa.pdf.
    ''' </summary>
    Public Class IrsForm1099SaVM
        Inherits IrsFormFieldsVM

        Public Sub New(ByVal recipient As RecipientVM)
            MyBase.New(recipient, GetType(IrsFormData1099Sa), "1099sa.pdf")
        End Sub
    End Class
End Namespace
