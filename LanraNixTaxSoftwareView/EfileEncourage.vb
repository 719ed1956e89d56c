' Offers the user e-filing: the e-file button hides this dialog, closes every MDI child of
' MdiHost, reloads the host view model, then asks GetPreparer whether to open login or account
' creation. Either button saves the opt-out through the view model before closing.
Imports LanraNix.TaxSoftware.ViewModel
Imports System.Configuration
Imports LanraNix.Utilities
Public Class EfileEncourage
    Public CurrMdiHostVm As New MdiHostVM()
    Public _VM As New EfileEncourageVm()

    Private Sub btnEfile_Click(sender As Object, e As EventArgs) Handles btnEfile.Click
        Me.Hide()

        For Each childform As Form In MdiHost.MdiChildren
            childform.Close()
        Next

        CurrMdiHostVm.GetData()

        Dim strConString As String = ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString()

        ' Only the first row of the first result table is read.
        Dim dataSet As DataSet = DBUtils.ExecuteDataset(strConString, CommandType.StoredProcedure, "GetPreparer")

        If dataSet.Tables(0).Rows(0)("IsUsed").ToString() IsNot Nothing Then
            ' A non-empty IsUsed value leads to the login dialog, an empty one to account
            ' creation.
            If Not String.IsNullOrEmpty(dataSet.Tables(0).Rows(0)("IsUsed").ToString()) Then
                Dim LoginIn As New LoginIn(CurrMdiHostVm, MdiHost, String.Empty) With {
                    .StartPosition = FormStartPosition.CenterParent
                    }
                LoginIn.ShowDialog()

            Else
                Dim Acount As New CreateAcount(CurrMdiHostVm)
                Acount.ShowDialog()
            End If
        Else
            Dim LoginIn As New LoginIn(CurrMdiHostVm, MdiHost, String.Empty) With {
                .StartPosition = FormStartPosition.CenterParent
                }
            LoginIn.ShowDialog()
        End If

        ' The dialogs are modal, so this runs only after they close.
        checkPopUp()
        Me.Close()
    End Sub

    Private Sub checkPopUp()
        ' An unticked box leaves the stored setting unchanged.
        If (cbIsNotShow.Checked()) Then
            _VM.UpdateEfilePopUp()
        End If
    End Sub


    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        checkPopUp()
        Me.Close()
    End Sub
End Class
