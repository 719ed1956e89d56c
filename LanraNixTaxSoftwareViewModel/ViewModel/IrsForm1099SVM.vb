Namespace ViewModel
    ''' <summary>
    ''' One 1099-S; its fields are the IrsFormData1099S columns, with instructions in 1099s.pdf.
    ''' </summary>
    Public Class IrsForm1099SVM
        Inherits IrsFormFieldsVM

        Public Sub New(ByVal recipient As RecipientVM)
            MyBase.New(recipient, GetType(IrsFormData1099S), "1099s.pdf")
        End Sub
    End Class
End Namespace
