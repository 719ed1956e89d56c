Namespace ViewModel
    ''' <summary>
    ''' The 1094-B transmittal, one per filer; line 5 counts the filer's finished 1095-Bs.
    ''' </summary>
    Public Class IrsForm1094BVM
        Inherits IrsFilerFormVM

        Public Sub New(ByVal recipient As RecipientVM)
            MyBase.New(recipient, GetType(IrsFormData1094B))
        End Sub

        ''' <summary>
        ''' Counts the filer's finished, non-void 1095-B rows across all of its recipients. COUNT(*)
        ''' always yields one row, so Rows(0)(0) exists and is 0 when there are none.
        ''' </summary>
        Public Function Get1095BTotalNumber(ByVal filerId As Integer) As Integer
            Return CInt(GetTable("SELECT COUNT(*) FROM IrsFormData1095B irs INNER JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = @FilerId AND irs.IsVoid = 0 AND irs.IsFinished = 'True'",
                                 "@FilerId", filerId).Rows(0)(0))
        End Function

        ''' <summary>
        ''' DISTINCT compares the whole selected row, ClientId included, so it only drops rows that
        ''' match in every column; a recipient with two differing finished forms appears twice.
        ''' </summary>
        Public Function GetReadyRecipients(ByVal filerId As Integer) As DataTable
            Return GetTable("SELECT DISTINCT recip.RecipientEntityId AS Id, bus.TaxId AS RecipientTIN, bus.PersNameFirst AS RecipientFirstName, bus.PersNameLast AS RecipientLastName, " &
                            "bus.EntityName2 AS RecipientCompanyName, recip.Id AS RecipId, irs.ClientId AS ClientId FROM BusinessEntity bus INNER JOIN Recipient recip ON recip.RecipientEntityId = bus.Id " &
                            "INNER JOIN IrsFormData1095B irs ON irs.RecipientId = recip.Id WHERE irs.IsVoid = 0 AND irs.IsFinished = 'True' AND recip.FilerId = @FilerId", "@FilerId", filerId)
        End Function

    End Class
End Namespace
