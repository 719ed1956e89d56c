Namespace ViewModel
    ''' <summary>
    ''' One 1099-A; its fields are the IrsFormData1099A columns, with instructions in 1099a.pdf.
    ''' </summary>
    Public Class IrsForm1099AVM
        Inherits IrsFormFieldsVM

        Public Sub New(ByVal recipient As RecipientVM)
            MyBase.New(recipient, GetType(IrsFormData1099A), "1099a.pdf")
        End Sub
    End Class
End Namespace
