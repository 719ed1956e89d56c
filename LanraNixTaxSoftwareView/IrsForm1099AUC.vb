Imports LanraNix.TaxSoftware.ViewModel

Public Class IrsForm1099AUC
    Inherits IrsFormFieldsUC

    Public Sub New()
        ' The base control gets a new view model, built with Nothing, and a validator.
        MyBase.New(New IrsForm1099AVM(Nothing), New _1099AValidator)
    End Sub

End Class
