Imports LanraNix.TaxSoftware.ViewModel

''' <summary>
''' Adds only a constructor, giving IrsFormFieldsUC the SaVM view model and _1099SAValidator.
''' </summary>
Public Class IrsForm1099SaUC
    Inherits IrsFormFieldsUC

    Public Sub New()
        MyBase.New(New IrsForm1099SaVM(Nothing), New _1099SAValidator)
    End Sub

End Class
