Imports LanraNix.TaxSoftware.ViewModel

Partial Public Class IrsForm1099GUC

    ''' <summary>
    ''' A state ID other than the one in the payer's State ID list only warns; the typed ID is kept.
    ''' </summary>
    Private Sub txtStateIDNo_Leave(sender As Object, e As EventArgs) Handles txtStateIDNo1.Leave, txtStateIDNo2.Leave
        Dim idBox As TextBox = sender
        Dim stateBox As TextBox = If(idBox Is txtStateIDNo1, txtState1, txtState2)
        Dim states As DataTable = New StateCodeVM().GetStateByStateCode(stateBox.Text, payerId)
        If idBox.Text.Trim() <> "" AndAlso states.Rows.Count > 0 AndAlso idBox.Text.Trim() <> states.Rows(0)("StateID").ToString().Trim() Then
            MsgBox("Please use the same State ID for this state.", MsgBoxStyle.Exclamation, "State ID")
        End If
    End Sub

    Private Sub Label16_Click(sender As Object, e As EventArgs) Handles Label16.Click

    End Sub

End Class
