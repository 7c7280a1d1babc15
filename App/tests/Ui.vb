<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs the program's forms on one thread with a message loop, as the program itself does: the
' default instances of My.Forms belong to the thread that first asks for them.
Friend Module Ui
    Private ReadOnly Host As Control = StartHost()

    Private Function StartHost() As Control
        Dim ready As New Threading.ManualResetEvent(False)
        Dim created As Control = Nothing
        Dim thread As New Threading.Thread(
            Sub()
                created = New Control()
                created.CreateControl()
                ready.Set()
                Application.Run()
            End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        ready.WaitOne()
        Return created
    End Function

    Function OnUi(Of T)(work As Func(Of T)) As T
        Return CType(Host.Invoke(work), T)
    End Function

    Sub OnUi(work As Action)
        Host.Invoke(work)
    End Sub

    ' Starts work on the UI thread without waiting, for work that shows a modal message box.
    Sub Post(work As Action)
        Host.BeginInvoke(work)
    End Sub

    Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 15) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do
            If OnUi(condition) Then Return True
            Threading.Thread.Sleep(100)
        Loop While Now < until
        Return False
    End Function

    ' Waits for a message box with this caption and closes it, then waits until the call that showed
    ' it has returned (no ShowDialog left on the UI thread's stack), as it has before a user clicks on.
    Function DismissMessageBox(caption As String) As Boolean
        Dim closed = WaitFor(Function()
                                 For Each form As Form In Application.OpenForms
                                     If form.Text = caption AndAlso form.Modal Then
                                         form.Close()
                                         Return True
                                     End If
                                 Next
                                 Return False
                             End Function)
        Return closed AndAlso WaitFor(Function() Not New Diagnostics.StackTrace().GetFrames().Any(Function(frame) frame.GetMethod().Name = "ShowDialog"))
    End Function
End Module
