Imports LanraNix.TaxSoftware.ViewModel

Public Class IrsForm5498SaUC
    Inherits IrsFormFieldsUC

    Public Sub New()
        ' Passes the base control a new IrsForm5498SaVM built with Nothing, paired with
        ' _5498SAValidator.
        MyBase.New(New IrsForm5498SaVM(Nothing), New _5498SAValidator)
    End Sub

End Class
