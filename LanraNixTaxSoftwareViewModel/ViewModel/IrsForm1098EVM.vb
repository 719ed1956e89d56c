Namespace ViewModel
    ''' <summary>
    ''' One 1098-E; its fields are the IrsFormData1098E columns, with instructions in i1098et.pdf.
    ''' </summary>
    Public Class IrsForm1098EVM
        Inherits IrsFormFieldsVM

        Public Sub New(ByVal recipient As RecipientVM)
            MyBase.New(recipient, GetType(IrsFormData1098E), "i1098et.pdf")
        End Sub
    End Class
End Namespace
