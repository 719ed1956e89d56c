''' <summary>
''' Places the boxes of a form control that has no drawn layout: three columns, each box under
''' a caption label.
''' </summary>
Friend Module PlainLayout

    Public Sub Arrange(ByVal host As Control, ByVal ParamArray items() As Object)
        host.SuspendLayout()
        If TypeOf host Is ScrollableControl Then CType(host, ScrollableControl).AutoScroll = True
        For i As Integer = 0 To items.Length - 1 Step 2
            Dim ctl As Control = items(i)
            Dim x As Integer = 6 + ((i \ 2) Mod 3) * 218
            Dim y As Integer = 4 + ((i \ 2) \ 3) * 40
            If TypeOf ctl Is Label Then
                If ctl.Text = "" Then ctl.Text = items(i + 1)
                ctl.AutoSize = True
                ctl.Location = New Point(x, y + 14)
            Else
                host.Controls.Add(New Label With {.Text = items(i + 1), .AutoSize = True, .Location = New Point(x, y)})
                ctl.Location = New Point(x, y + 15)
                If TypeOf ctl Is CheckBox Then ctl.Size = New Size(20, 20) Else ctl.Width = 208
            End If
            host.Controls.Add(ctl)
        Next
        ' A form control is held at least as tall as its boxes, as the tab that hosts it scrolls over its size alone.
        If TypeOf host Is UserControl Then host.MinimumSize = New Size(0, host.Controls.Cast(Of Control).Max(Function(c) c.Bottom) + 8)
        host.ResumeLayout(False)
    End Sub

End Module
