Imports LanraNix.TaxSoftware.ViewModel

''' <summary>
''' Declares only a constructor, so all other behaviour comes from IrsFormFieldsUC.
''' </summary>
Public Class IrsForm1099SUC
    Inherits IrsFormFieldsUC

    Public Sub New()
        MyBase.New(New IrsForm1099SVM(Nothing), New _1099SValidator)
    End Sub

End Class
