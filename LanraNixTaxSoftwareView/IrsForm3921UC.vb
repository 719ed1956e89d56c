Imports LanraNix.TaxSoftware.ViewModel

Public Class IrsForm3921UC
    Inherits IrsFormFieldsUC

    Public Sub New()
        ' Passes the base control a new IrsForm3921VM built with Nothing, paired with
        ' _3921Validator.
        MyBase.New(New IrsForm3921VM(Nothing), New _3921Validator)
    End Sub

End Class
