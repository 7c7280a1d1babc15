Public Class StartTests
    <Fact>
    Public Sub Form1LoadsWith9600EightBitsOneStopBitAndPortClosed()
        OnUi(Sub()
                 My.MyProject.Forms.Form1 = Nothing
                 My.MyProject.Forms.Form1.Show()
             End Sub)
        Dim settings = OnUi(Function()
                                Dim form = My.MyProject.Forms.Form1
                                Return {form.ComboBoxBaudRate.Text, form.ComboBoxBits.Text, form.ComboBoxStop.Text, form.Label4.Text}
                            End Function)
        Assert.Equal({"9600", "8", "1", "Serialport closed"}, settings)
    End Sub

    <Fact>
    Public Sub AltMOnForm2OpensForm5()
        OnUi(Sub()
                 My.MyProject.Forms.Form2.Show()
                 My.MyProject.Forms.Form2.ButtonGetData.Focus()
             End Sub)
        Dim window = OnUi(Function() My.MyProject.Forms.Form2.Handle).ToString()
        Diagnostics.Process.Start("xdotool", "windowfocus --sync " & window & " key alt+m").WaitForExit()
        Assert.True(WaitFor(Function() My.MyProject.Forms.Form5.Visible))
    End Sub
End Class
