Namespace Utilities

    Public Class MyMsg

        ''' <summary>
        ''' Several names share a value (MsgBoxQuestion and vbQuestion are both 32;
        ''' MsgBoxExclamation and mbExclamation are both 48), so either spelling sets the same style
        ''' bits.
        ''' </summary>
        Public Enum FlagType
            MsgBoxOkOnly = 0
            mbYesNoCancel = 3
            MsgBoxYesNo = 4
            MsgBoxQuestion = 32
            vbQuestion = 32
            MsgBoxExclamation = 48
            mbExclamation = 48
        End Enum

        ''' <summary>
        ''' These values are combined with the flags by Or. Second and Button2 (256) make the second
        ''' button the default.
        ''' </summary>
        Public Enum DefaultButton
            First = 0
            Second = 256
            Button2 = 256
            vbDefaultButton3 = 512
        End Enum

        ''' <summary>
        ''' Captions given in btn1..btn3 answer Yes, No and Cancel; without captions the flags pick the buttons.
        ''' </summary>
        Public Shared Function xMsgBox(ByVal prompt As String, ByVal title As String, ByVal flags As Integer, ByVal defButton As Integer,
                                       Optional ByVal left As Integer = 0, Optional ByVal top As Integer = 0,
                                       Optional ByVal btn1 As String = Nothing, Optional ByVal btn2 As String = Nothing,
                                       Optional ByVal btn3 As String = Nothing, Optional ByVal icon As Object = Nothing,
                                       Optional ByVal timeout As Integer = 0) As MsgBoxResult
            ' With no captions, flags Or defButton goes straight to MsgBox as a MsgBoxStyle. For
            ' example, MsgBoxYesNo (4) Or Second (256) = 260 shows Yes and No, with No as the
            ' default.
            If String.IsNullOrEmpty(btn1) AndAlso String.IsNullOrEmpty(btn2) AndAlso String.IsNullOrEmpty(btn3) Then
                Return MsgBox(prompt, CType(flags Or defButton, MsgBoxStyle), title)
            End If
            Using frm As New Form With {.Text = title, .FormBorderStyle = FormBorderStyle.FixedDialog, .MaximizeBox = False,
                                        .MinimizeBox = False, .StartPosition = FormStartPosition.CenterParent, .ClientSize = New Size(420, 150)}
                frm.Controls.Add(New Label With {.Text = prompt, .UseMnemonic = False, .Location = New Point(12, 12), .Size = New Size(396, 90)})
                Dim x As Integer = 330
                ' Buttons are placed right to left from x=330, starting with Cancel, and a blank
                ' caption leaves no gap. For example, with only btn1 and btn3, Cancel sits at 330
                ' and Yes at 242.
                For Each b In {Tuple.Create(btn3, DialogResult.Cancel), Tuple.Create(btn2, DialogResult.No), Tuple.Create(btn1, DialogResult.Yes)}
                    If Not String.IsNullOrEmpty(b.Item1) Then
                        frm.Controls.Add(New Button With {.Text = b.Item1, .DialogResult = b.Item2, .Location = New Point(x, 112), .Size = New Size(80, 26)})
                        x -= 88
                    End If
                Next
                ' Any other way of closing the dialog, such as the title bar's close box, counts
                ' as Cancel.
                Select Case frm.ShowDialog()
                    Case DialogResult.Yes : Return MsgBoxResult.Yes
                    Case DialogResult.No : Return MsgBoxResult.No
                    Case Else : Return MsgBoxResult.Cancel
                End Select
            End Using
        End Function

    End Class

End Namespace
