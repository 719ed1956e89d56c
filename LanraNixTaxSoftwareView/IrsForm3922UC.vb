Imports LanraNix.TaxSoftware.ViewModel

Public Class IrsForm3922UC
    Inherits IrsFormFieldsUC

    Public Sub New()
        ' Passes the base control a new IrsForm3922VM built with Nothing, paired with
        ' _3922Validator.
        MyBase.New(New IrsForm3922VM(Nothing), New _3922Validator)
    End Sub

End Class
