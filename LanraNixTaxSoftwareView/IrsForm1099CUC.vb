Imports LanraNix.TaxSoftware.ViewModel

Public Class IrsForm1099CUC
    Inherits IrsFormFieldsUC

    Public Sub New()
        ' Each instance hands its own new view model and validator to the base class.
        MyBase.New(New IrsForm1099CVM(Nothing), New _1099CValidator)
    End Sub

End Class
