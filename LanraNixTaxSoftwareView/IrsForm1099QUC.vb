Imports LanraNix.TaxSoftware.ViewModel

Public Class IrsForm1099QUC
    Inherits IrsFormFieldsUC

    Public Sub New()
        ' Gives the base control a new view model, built with Nothing, plus its validator.
        MyBase.New(New IrsForm1099QVM(Nothing), New _1099QValidator)
    End Sub

End Class
