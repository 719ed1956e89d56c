Namespace ViewModel
    ''' <summary>
    ''' Base of the view models behind the pop-up import windows; the prior-year import window holds
    ''' its view model as this type.
    ''' </summary>
    Public MustInherit Class BaseFormPopup
        Inherits _BaseVM

        ''' <summary>
        ''' True when the program is registered; asks the registration service through the host's check.
        ''' </summary>
        Public Function CheckIsRegistration() As Boolean
            Return New MdiHostVM().CheckRegistration() <> "False"
        End Function

        Public MustOverride Function LinkPreviousPayers(ByVal path As String, ByRef dt As DataTable) As String
        Public MustOverride Sub LinkPreviousRecipients(ByVal path As String, ByRef dt As DataTable)
        Public MustOverride Sub LinkPreviousEfile(ByVal path As String, ByRef dt As DataTable)
        Public MustOverride Sub ArrangeColumns()
        Public MustOverride Sub ResetBusinessEntityDescription()
        Public MustOverride Sub CreateBusinessEntityAllPayers()
        Public MustOverride Sub CreateBusinessEntityAllRecipients()
        Public MustOverride Sub CreateBusinessEntitySinglePayer(ByVal payerId As String)
        Public MustOverride Sub CreateBusinessEntityRecipientsOfOnePayer(ByVal payerId As String)
        Public MustOverride Sub CreateEfileAccountforPreparer()
        Public MustOverride Sub UpdateStateOrProvince()
        Public MustOverride Sub ListOfRecipientsPerPayer(ByVal payerId As String, ByRef dt As DataTable)
        Public MustOverride Function PayerExist(ByVal payerId As String) As Boolean
    End Class
End Namespace
