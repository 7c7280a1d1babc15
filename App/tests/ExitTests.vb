' Starts the program itself, as its users do, and clicks through it with xdotool under Xvfb.
Public Class ExitTests
    Private Shared Function Xdotool(arguments As String) As String
        Dim info As New Diagnostics.ProcessStartInfo("timeout", "20 xdotool " & arguments)
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Using tool = Diagnostics.Process.Start(info)
            Dim output = tool.StandardOutput.ReadToEnd()
            tool.WaitForExit()
            Return output
        End Using
    End Function

    Private Shared Function VisibleWindows() As String()
        Return Xdotool("search --onlyvisible --name ""BRAVATRA-1a Configurator""").Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ' Waits for a visible window of the program, other than one it already showed.
    Private Shared Function WaitForWindow(before As String(), shown As String) As String
        For attempt = 1 To 100
            Dim found = VisibleWindows().Except(before).FirstOrDefault(Function(window) window <> shown)
            If found IsNot Nothing Then Return found
            Threading.Thread.Sleep(200)
        Next
        Return Nothing
    End Function

    ' The centre of a control in its window, read from this process's own copy of the form.
    Private Shared Function Centre(find As Func(Of Control)) As String
        Return OnUi(Function()
                        Dim control = find()
                        control.FindForm().Show()
                        Return (control.Left + control.Width \ 2) & " " & (control.Top + control.Height \ 2)
                    End Function)
    End Function

    <Fact>
    Public Sub ExitOnForm2EndsTheProgram()
        Dim portList = Centre(Function() My.MyProject.Forms.Form1.ComboBoxComPort)
        Dim openConnection = Centre(Function() My.MyProject.Forms.Form1.Button1)
        Dim exitButton = Centre(Function() My.MyProject.Forms.Form2.ButtonClose)
        Dim before = VisibleWindows()
        Dim info As New Diagnostics.ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "App.exe") & """")
        info.UseShellExecute = False
        Using program = Diagnostics.Process.Start(info)
            Try
                Dim form1 = WaitForWindow(before, Nothing)
                ' The port list, /dev/ttyUSB0 below /dev/ttyS0, then "Open connection".
                Xdotool("windowfocus --sync " & form1 & " mousemove --window " & form1 & " " & portList & " click 1 sleep 0.5 key Down Return sleep 0.5 mousemove --window " & form1 & " " & openConnection & " click 1")
                Dim form2 = WaitForWindow(before, form1)
                Assert.NotNull(form2)
                Xdotool("mousemove --window " & form2 & " " & exitButton & " click 1")
                Assert.True(program.WaitForExit(15000))
                Assert.Equal(0, program.ExitCode)
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub
End Class
