Namespace ViewModel
    ''' <summary>
    ''' One 1099-CAP; its fields are the IrsFormData1099Cap columns, with instructions in
    ''' 1099cap.pdf.
    ''' </summary>
    Public Class IrsForm1099CAPVM
        Inherits IrsFormFieldsVM

        Public Sub New(ByVal recipient As RecipientVM)
            MyBase.New(recipient, GetType(IrsFormData1099Cap), "1099cap.pdf")
        End Sub
    End Class
End Namespace
