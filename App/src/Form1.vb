Imports System.IO.Ports
Imports System.IO
Imports System.Net.NetworkInformation
Imports System.ComponentModel
Imports System.Net

Public Class Form1
    Dim LocalVersion As String = "100"
    Private WithEvents wc1, wc2 As WebClient
    Dim sPort As Array
    Dim SearchChar0 As String = "$0"
    Dim SearchChar1 As String = "$1"
    Dim SearchChar2 As String = "$2"
    Dim SearchChar3 As String = "$3"
    Dim SearchChar4 As String = "$4"
    Dim SearchChar5 As String = "$5"
    Dim SearchChar6 As String = "$6"
    Dim SearchChar7 As String = "$7"
    Dim SearchChar8 As String = "$8"
    Dim SearchChar9 As String = "$9"
    Dim Substring0, Substring1, Substring2, Substring3, Substring4, Substring5, SubString6, Substring7, Substring8, Substring9 As String
    Dim Status As Integer
    Dim Progress As Integer = 0
    Dim LocalPath As String = Application.StartupPath
    Dim Setuppath As String
    Dim Poll As Threading.Thread

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If My.Computer.FileSystem.DirectoryExists(LocalPath + "/updates") = False Then
            My.Computer.FileSystem.CreateDirectory(LocalPath + "/updates")
        End If
        TestConnection()
        RunUpdate()

        sPort = SerialPort.GetPortNames()
        ComboBoxComPort.Items.AddRange(sPort)
        ComboBoxComPort.Sorted = True
        Dim myList As New List(Of String)
        myList.AddRange(SerialPort.GetPortNames())
        If myList.Count <> 0 Then
            ComboBoxComPort.SelectedIndex = 0
        End If

        ComboBoxBaudRate.SelectedIndex = 5
        ComboBoxBits.SelectedIndex = 1
        ComboBoxStop.SelectedIndex = 0
        Label4.Text = "Serialport closed"
        Label4.BackColor = Color.IndianRed

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If SerialPort1.IsOpen Then
            MsgBox("Attention" & vbNewLine & "A serialport is already open!", MsgBoxStyle.Critical, "Warning!")
            Exit Sub
        End If

        SerialPort1.PortName = ComboBoxComPort.Text
        If ComboBoxBaudRate.Text = "" Then
            MsgBox("Please select baudrate", MsgBoxStyle.Critical, "Warning!")
            Exit Sub
        End If

        SerialPort1.BaudRate = Convert.ToInt32(ComboBoxBaudRate.Text)
        SerialPort1.StopBits = Convert.ToInt32(ComboBoxStop.Text)
        SerialPort1.DataBits = Convert.ToInt32(ComboBoxBits.Text)

        Try
            SerialPort1.Open()
            ' Mono never raises DataReceived: there a thread hands the waiting data to its handler.
            If Poll Is Nothing AndAlso Type.GetType("Mono.Runtime") IsNot Nothing Then
                Poll = New Threading.Thread(AddressOf PollSerialPort)
                Poll.IsBackground = True
                Poll.Start()
            End If
            Label4.Text = "Serialport open"
            Label4.BackColor = Color.ForestGreen
            Form2.Show()
            Me.Hide()
        Catch ex As Exception
            MsgBox("Could not open selected serial port!" + vbNewLine + vbNewLine + "Port is blocked by another application." + vbNewLine + "Please try again later", MsgBoxStyle.Exclamation, "Attention")
        End Try

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        SerialPort1.Close()
        Label4.Text = "Serialport closed"
        Label4.BackColor = Color.IndianRed
    End Sub

    Private Sub SerialPort1_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Try
            Dim text As String = SerialPort1.ReadLine()
            Me.Invoke(Sub() ReceivedText(text))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PollSerialPort()
        Do Until IsDisposed
            Try
                If SerialPort1.IsOpen AndAlso SerialPort1.BytesToRead > 0 Then
                    SerialPort1_DataReceived(SerialPort1, Nothing)
                Else
                    Threading.Thread.Sleep(50)
                End If
            Catch ex As Exception
            End Try
        Loop
    End Sub

    Private Sub ReceivedText(ByVal [text] As String)
        If text.Length > 0 Then
            'Time
            If text.Contains(SearchChar0) Then
                Try
                    Substring0 = text.Substring(3)
                    Form2.LabelTime.Text = Substring0
                Catch ex As Exception
                End Try
            End If
            ' Current Value
            If text.Contains(SearchChar1) Then
                Try
                    Substring1 = text.Substring(3)
                    Form2.LabelStatus.Text = Substring1
                    Form4.ProgressBar1.PerformStep()
                    Form4.Label6.Text = Form4.ProgressBar1.Value.ToString

                    If Substring1.Contains("0") Then
                        Status = 0
                        Form2.LabelStatus.Text = "Offline"
                    End If
                    If Substring1.Contains("1") Then
                        Status = 1
                        Form2.LabelStatus.Text = "Online"
                    End If

                    If Status = 0 Then
                        Form2.LabelStatus.ForeColor = Color.DarkMagenta
                    End If
                    If Status = 1 Then
                        Form2.LabelStatus.ForeColor = Color.DarkGreen
                    End If

                    Form4.LabelSwitchOn.ForeColor = Color.DarkGreen
                    Form4.LabelSwitchOff.ForeColor = Color.DarkGreen
                    Form4.CheckBox5.Checked = True
                    Progress = 1

                Catch ex As Exception
                End Try
            End If

            'Next Action
            If text.Contains(SearchChar2) Then
                Try
                    Substring2 = text.Substring(3)
                    Form2.LabelNextAction.Text = Substring2
                    Form4.ProgressBar1.PerformStep()
                    Form4.Label6.Text = Form4.ProgressBar1.Value.ToString
                    Form4.CheckBox1.Checked = True

                Catch ex As Exception
                End Try
            End If

            'Last Action
            If text.Contains(SearchChar3) Then
                Try
                    Substring3 = text.Substring(3)
                    Form2.LabelLastAction.Text = Substring3
                    Form4.ProgressBar1.PerformStep()
                    Form4.Label6.Text = Form4.ProgressBar1.Value.ToString
                    Form4.CheckBox2.Checked = True

                Catch ex As Exception
                End Try
            End If

            ' Temperature
            If text.Contains(SearchChar4) Then
                Try
                    Substring4 = text.Substring(3)
                    Form2.LabelTempValue.Text = Substring4 & "°C"

                Catch ex As Exception
                End Try
            End If

            'Reset registration
            If text.Contains(SearchChar5) Then
                Try
                    Substring5 = text.Substring(3)
                    Form2.LabelLastReset.Text = Substring5
                    Form4.ProgressBar1.PerformStep()
                    Form4.Label6.Text = Form4.ProgressBar1.Value.ToString

                    Form4.LabelStatus.ForeColor = Color.DarkGreen
                    Form4.CheckBox3.Checked = True

                    Form4.LabelLastReset.ForeColor = Color.DarkGreen
                    Form4.CheckBox1.Checked = True
                    Form4.CheckBox2.Checked = True
                    Form4.LabelTemperatur.ForeColor = Color.DarkGreen

                Catch ex As Exception
                End Try
            End If

            ' Relay on
            If text.Contains(SearchChar6) Then
                Try
                    SubString6 = text.Substring(3)
                    Form2.LabelNextAction.Text = SubString6
                    Form4.ProgressBar1.PerformStep()
                    Form4.Label6.Text = Form4.ProgressBar1.Value.ToString
                    Form4.CheckBox4.Checked = True

                    Form4.LabelSwitchOn.ForeColor = Color.DarkRed
                Catch ex As Exception
                End Try
            End If

            ' Last action
            If text.Contains(SearchChar7) Then
                Try
                    Substring7 = text.Substring(3)
                    Form2.LabelLastAction.Text = Substring7
                    Form4.ProgressBar1.PerformStep()
                    Form4.Label6.Text = Form4.ProgressBar1.Value.ToString
                Catch ex As Exception
                End Try
            End If

            ' Switching state
            If text.Contains(SearchChar8) Then
                Try
                    Substring8 = text.Substring(3)
                Catch ex As Exception
                End Try
                If Substring8.Contains("0") Then
                    Form2.LabelCurrentState.Text = "Switched off"
                End If
                If Substring8.Contains("1") Then
                    Form2.LabelCurrentState.Text = "Switched on"
                End If
            End If

            ' Firmware Version
            If text.Contains(SearchChar9) Then
                Try
                    Substring9 = text.Substring(3)
                    Form2.LabelFirmware.Text = Substring9

                Catch ex As Exception
                End Try
            End If
            'Complete
            If Progress = 1 Then
                MsgBox("Update complete", MsgBoxStyle.Information, "Notice")
                Form4.Button1.Enabled = True
                Progress = 0
            End If
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        sPort = SerialPort.GetPortNames()
        ComboBoxComPort.Items.Clear()
        ComboBoxComPort.Items.AddRange(sPort)
        If ComboBoxComPort.Items.Count <> 0 Then
            ComboBoxComPort.SelectedIndex = 0
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If SerialPort1.IsOpen Then
            SerialPort1.Close()
        End If
        Me.Close()
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs)
        Dim LastKey As Integer = e.KeyCode
    End Sub

    Public Function TestConnection()
        Dim pingThing As Ping = New Ping()

        Try
            Dim managePing As PingReply = pingThing.Send("vendor.example")
            Return True
        Catch e As Exception
            Return False
        End Try

    End Function

    Sub RunUpdate()

        wc1 = New WebClient
        wc2 = New WebClient
        If (TestConnection() = True) Then
            Try
                Dim RemoteVersion = wc1.DownloadString("http://vendor.example/programs/BRAVATRA/updates/version.txt")
                Setuppath = RemoteVersion
                RemoteVersion = CInt(RemoteVersion)

                If (RemoteVersion > CInt(LocalVersion)) Then
                    Try
                        Dim SetupSource As String = "http://vendor.example/programs/BRAVATRA/updates/Setup" + RemoteVersion + ".exe"
                        wc2.DownloadFileAsync(New Uri(SetupSource), Application.StartupPath + "/updates/Setup" + RemoteVersion + ".exe")
                    Catch ex As Exception
                    End Try
                End If
            Catch ex As Exception
            End Try

        End If
    End Sub

    Private Sub wc2_DownloadComplete(ByVal sender As Object, ByVal w As System.ComponentModel.AsyncCompletedEventArgs) Handles wc2.DownloadFileCompleted
        MsgBox("Neue Version v" + Setuppath + " verfügbar!" + vbNewLine + vbNewLine + "Bitte laden Sie entweder das Setup herunter" + vbNewLine + "(http://vendor.example/programs/bravatra/bravatra.html)" + vbNewLine + "oder führen Sie die Setup " + Setuppath + ".exe im Programmverzeichnis aus." + vbNewLine + "Die alte Version muss zuerst deinstalliert werden.", MsgBoxStyle.Information, "Update verfügbar!")
        System.Diagnostics.Process.Start("Appwiz.cpl")
        Me.Close()
    End Sub

End Class
