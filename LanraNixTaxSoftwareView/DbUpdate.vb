' Runs a DbUpdateVm update on a background thread, shows its ValueChanged progress in
' ProgressBar1, and closes the form when the update returns. The _finished flag is set only when
' the update completes, and only then may the form close.
Imports LanraNix.TaxSoftware.ViewModel.Forms.Popups

Public Class DbUpdate

    Private _update As DbUpdateVm
    Private _finished As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub DbUpdate_Load(sender As Object, e As EventArgs) Handles Me.Load
        _update = New DbUpdateVm
        AddHandler _update.ValueChanged, AddressOf ProgressBar_ValueChanged
        Dim f As Action = AddressOf _update.Update
        ' The delegate is passed as its own state so AsyncCallback can call EndInvoke, which
        ' rethrows any exception raised by Update.
        f.BeginInvoke(AddressOf AsyncCallback, f)
    End Sub

    Private Function AsyncCallback(ar As IAsyncResult) As AsyncCallback
        CType(ar.AsyncState, Action).EndInvoke(ar)
        Dim closeInvoker As MethodInvoker = Sub()
                                                _finished = True
                                                Me.Close()
                                            End Sub
        ' This callback runs on the worker thread, so closing is marshalled to the UI thread;
        ' _finished must be set before Close or FormClosing cancels it.
        If InvokeRequired Then Invoke(closeInvoker) Else closeInvoker()
    End Function

    Private Sub ProgressBar_ValueChanged(sender As Object, e As DbUpdateVm.ValueEventArgs)
        Dim valueInvoker As MethodInvoker = Sub() Me.ProgressBar1.Value = e.Value
        ' Progress events come from the worker thread, so the Value assignment is marshalled to
        ' the control's thread.
        If InvokeRequired Then ProgressBar1.Invoke(valueInvoker) Else valueInvoker()
    End Sub

    Private Sub DbUpdate_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Every close attempt, including one by the user, is cancelled until the update finishes.
        If _finished Then
            e.Cancel = False
        Else
            e.Cancel = True
        End If
    End Sub

End Class
