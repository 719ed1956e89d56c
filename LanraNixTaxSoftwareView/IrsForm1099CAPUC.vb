Imports LanraNix.TaxSoftware.ViewModel

Public Class IrsForm1099CAPUC
    Inherits IrsFormFieldsUC

    Public Sub New()
        ' Each instance hands its own new view model and validator to the base class.
        MyBase.New(New IrsForm1099CAPVM(Nothing), New _1099CAPValidator)
    End Sub

End Class
