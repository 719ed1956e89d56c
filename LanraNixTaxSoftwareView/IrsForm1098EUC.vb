Imports LanraNix.TaxSoftware.ViewModel

Public Class IrsForm1098EUC
    Inherits IrsFormFieldsUC

    Public Sub New()
        ' The shared base control receives this form's view model, constructed with Nothing, and
        ' its validator.
        MyBase.New(New IrsForm1098EVM(Nothing), New _1098EValidator)
    End Sub

End Class
