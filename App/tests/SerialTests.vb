' Needs the device stand-in on /dev/ttyUSB0 and the ptymodem preload (test.sh starts both).
Public Class SerialTests
    Const DevicePort = "/dev/ttyUSB0"

    Private Shared Sub Open(port As String)
        OnUi(Sub()
                 With My.MyProject.Forms.Form1
                     .Show()
                     If Not .ComboBoxComPort.Items.Contains(port) Then .ComboBoxComPort.Items.Add(port)
                     .ComboBoxComPort.SelectedItem = port
                 End With
             End Sub)
        Post(Sub() My.MyProject.Forms.Form1.Button1.PerformClick())
    End Sub

    Private Shared Sub ClosePort()
        OnUi(Sub()
                 My.MyProject.Forms.Form1.Show()
                 My.MyProject.Forms.Form1.Button2.PerformClick()
             End Sub)
    End Sub

    Private Shared Sub EnsureOpen()
        If Not OnUi(Function() My.MyProject.Forms.Form1.SerialPort1.IsOpen) Then
            Open(DevicePort)
            Assert.True(WaitFor(Function() My.MyProject.Forms.Form2.Visible))
        End If
    End Sub

    <Fact>
    Public Sub OpeningShowsForm2AndHidesForm1AndClosingClosesThePort()
        ClosePort()
        Assert.Contains(DevicePort, OnUi(Function() My.MyProject.Forms.Form1.ComboBoxComPort.Items.Cast(Of String)().ToArray()))
        Open(DevicePort)
        Assert.True(WaitFor(Function() My.MyProject.Forms.Form2.Visible AndAlso Not My.MyProject.Forms.Form1.Visible))
        Assert.Equal("Serialport open", OnUi(Function() My.MyProject.Forms.Form1.Label4.Text))

        ClosePort()
        Assert.False(OnUi(Function() My.MyProject.Forms.Form1.SerialPort1.IsOpen))
        Assert.Equal("Serialport closed", OnUi(Function() My.MyProject.Forms.Form1.Label4.Text))
    End Sub

    <Fact>
    Public Sub APortThatCannotBeOpenedIsReported()
        ClosePort()
        Open("/dev/ttyUSB9")
        Assert.True(DismissMessageBox("Attention"))
        Assert.False(OnUi(Function() My.MyProject.Forms.Form1.SerialPort1.IsOpen))
    End Sub

    <Fact>
    Public Sub ResearchPortsListsThePortsAgain()
        Dim ports = OnUi(Function()
                             With My.MyProject.Forms.Form1
                                 .Show()
                                 .ComboBoxComPort.Items.Add("/dev/ttyUSB9")
                                 .Button3.PerformClick()
                                 Return .ComboBoxComPort.Items.Cast(Of String)().ToArray()
                             End With
                         End Function)
        Assert.Contains(DevicePort, ports)
        Assert.DoesNotContain("/dev/ttyUSB9", ports)
    End Sub

    <Fact>
    Public Sub GetDataFillsForm2AndForm4FromTheDevice()
        EnsureOpen()
        Post(Sub() My.MyProject.Forms.Form2.ButtonGetData.PerformClick())
        Assert.True(DismissMessageBox("Notice"))
        Assert.True(WaitFor(Function() My.MyProject.Forms.Form2.LabelFirmware.Text.StartsWith("stand-in")))
        Dim form2 = OnUi(Function() {My.MyProject.Forms.Form2.LabelTime.Text, My.MyProject.Forms.Form2.LabelStatus.Text})
        Assert.Matches("^\d\d:\d\d:\d\d \d\d\.\d\d\.\d\d", form2(0))
        Assert.Contains(form2(1), {"Online", "Offline"})
        Assert.Equal(100, OnUi(Function() My.MyProject.Forms.Form4.ProgressBar1.Value))
        Assert.True(OnUi(Function() My.MyProject.Forms.Form4.Button1.Enabled))
        OnUi(Sub() My.MyProject.Forms.Form4.Button1.PerformClick())
    End Sub

    <Fact>
    Public Sub SetDataSendsTheTimeAndTheSwitchOnTimeAndGetDataReportsThem()
        EnsureOpen()
        OnUi(Sub() My.MyProject.Forms.Form2.ButtonSetData.PerformClick())
        OnUi(Sub()
                 With My.MyProject.Forms.Form3
                     .CheckBoxTime.Checked = True
                     .TextBoxHour.Text = "7"
                     .TextBoxMinute.Text = "8"
                     .TextBoxSecond.Text = "0"
                     .CheckBoxWeekday.Checked = True
                     .TextBoxWeekday.Text = "1"
                     .CheckBoxSOn.Checked = True
                     .TextBoxOnHour.Text = "6"
                     .TextBoxOnMinute.Text = "30"
                     .TextBoxOnSecond.Text = "0"
                 End With
             End Sub)
        Post(Sub() My.MyProject.Forms.Form3.ButtonSetData.PerformClick())
        Assert.True(DismissMessageBox("Notice"))
        Post(Sub() My.MyProject.Forms.Form3.ButtonClose.PerformClick())
        Assert.True(DismissMessageBox("Notice"))
        Assert.True(WaitFor(Function() My.MyProject.Forms.Form2.LabelFirmware.Text.StartsWith("stand-in")))
        Assert.StartsWith("07:08:0", OnUi(Function() My.MyProject.Forms.Form2.LabelTime.Text))
        Assert.StartsWith("06:30:00", OnUi(Function() My.MyProject.Forms.Form2.LabelNextAction.Text))
        OnUi(Sub() My.MyProject.Forms.Form4.Button1.PerformClick())
    End Sub
End Class
