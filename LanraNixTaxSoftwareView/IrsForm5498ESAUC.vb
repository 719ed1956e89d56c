Imports LanraNix.TaxSoftware.ViewModel

Public Class IrsForm5498ESAUC
    Inherits IrsFormFieldsUC

    Public Sub New()
        ' Passes the base control a new IrsForm5498ESAVM built with Nothing, paired with
        ' _5498ESAValidator.
        MyBase.New(New IrsForm5498ESAVM(Nothing), New _5498ESAValidator)
    End Sub

End Class
