Namespace ViewModel
    ''' <summary>
    ''' One 3922; its fields are the IrsFormData3922 columns, with instructions in 3922.pdf.
    ''' </summary>
    Public Class IrsForm3922VM
        Inherits IrsFormFieldsVM

        Public Sub New(ByVal recipient As RecipientVM)
            MyBase.New(recipient, GetType(IrsFormData3922), "3922.pdf")
        End Sub
    End Class
End Namespace
