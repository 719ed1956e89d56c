Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' Runs test code on one long-lived STA thread, the way the program runs on its UI thread
''' (MdiHost's single-instance mutex belongs to the thread that took it). While an action runs,
''' a timer closes every dialog the program opens modally and records its caption, so a test
''' goes through the same prompts a user would see and answers each by closing it.
''' </summary>
Friend Module UiThread

    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim t = New Thread(Sub()
                               For Each a In Work.GetConsumingEnumerable()
                                   a()
                               Next
                           End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    ''' <summary>Runs action on the UI thread; returns the captions of the dialogs it closed.</summary>
    Public Function Run(action As Action(Of List(Of String))) As List(Of String)
        Dim closed As New List(Of String)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Dim known = Application.OpenForms.Cast(Of Form).ToList()
                         Using timer As New System.Windows.Forms.Timer With {.Interval = 300}
                             AddHandler timer.Tick, Sub()
                                                        For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                                            If f.Modal AndAlso Not known.Contains(f) Then
                                                                closed.Add(f.Text)
                                                                f.Close()
                                                            End If
                                                        Next
                                                    End Sub
                             timer.Start()
                             Try
                                 action(closed)
                             Catch ex As Exception
                                 failure = ex
                             End Try
                         End Using
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        Return closed
    End Function
End Module
