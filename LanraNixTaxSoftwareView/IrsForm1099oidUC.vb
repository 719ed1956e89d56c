Imports LanraNix.TaxSoftware.ViewModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class IrsForm1099oidUC
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' DebuggerNonUserCode lets the debugger step over this method when only user code is being
    ''' debugged.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' MyBase.Dispose sits in Finally so the base control still releases its handle and child
        ' controls even if disposing the component container throws.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' may already be finalized, so the container is touched only on an explicit Dispose.
            If disposing Then
                ' The container stays Nothing when the form holds no non-visual components, so it
                ' is checked before use.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' The base call runs last, after this control's own container has been released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

    Private _CurrMdiHostVM As MdiHostVM

    ''' <summary>
    ''' This is Nothing until assigned, so code that reads it must first assign it or check it for
    ''' Nothing.
    ''' </summary>
    Private _CurrentRecipientVM As RecipientVM

    Dim BBEVM As BaseBusinessEntityVm
    ''' <summary>
    ''' Form Number. Used to check whether Tax is ready to fill or not
    ''' </summary>
    Dim ReadyFillNum As Int32

    ''' <summary>
    ''' Form Number. Value is set when the user click fill
    ''' </summary>
    Dim FillNum As Int32
    ''' <summary>
    ''' This stays 0 until assigned, so code reading it cannot tell an unset payer from a payer
    ''' whose id is 0.
    ''' </summary>
    Private payerId As Int32

End Class
