''' <summary>
''' Reads clock, calendar, weekday and on/off schedule values from text boxes and sends them to a
''' device through Form1's serial port. Each value goes out as one line made of a single-letter
''' prefix, the text and CRLF, with a 250 ms pause before each write. A successful send sets the
''' Reset flag. ButtonClose later reads that flag to decide whether to send "GD" and open Form4.
''' </summary>
Public Class Form3
    Dim buffer_hour, buffer_minute, buffer_second As Int16
    Dim hour_bcd, minute_bcd, second_bcd As Int16
    Dim SHour, SMinute, SSecond, BCD As String
    ''' <summary>
    ''' Stays 0 until ButtonSetData finishes, then becomes 1. ButtonClose reads it.
    ''' </summary>
    Dim Reset As Integer = 0
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Tooltips
        ToolTip1.SetToolTip(TextBoxHour, "0-24")
        ToolTip1.SetToolTip(TextBoxDay, "0-31")
        ToolTip1.SetToolTip(TextBoxMinute, "0-60")
        ToolTip1.SetToolTip(TextBoxmonth, "0-12")
        ToolTip1.SetToolTip(TextBoxOffHour, "0-24")
        ToolTip1.SetToolTip(TextBoxoffMinute, "0-60")
        ToolTip1.SetToolTip(TextBoxOffSecond, "0-60")
        ToolTip1.SetToolTip(TextBoxOnHour, "0-24")
        ToolTip1.SetToolTip(TextBoxOnMinute, "0-60")
        ToolTip1.SetToolTip(TextBoxOnSecond, "0-60")
        ToolTip1.SetToolTip(TextBoxSecond, "0-60")
        ToolTip1.SetToolTip(TextBoxWeekday, "0-7")
        ToolTip1.SetToolTip(TextBoxYear, "0-99")

        ' Clears the flag on every load, so a reopened form does not send "GD" unless data is set
        ' again.
        Reset = 0
    End Sub

    Private Sub ButtonSetData_Click(sender As Object, e As EventArgs) Handles ButtonSetData.Click
        If CheckBoxTime.Checked Then
            ' Convert.ToInt16 throws on non-numeric text or values outside the Int16 range.
            ' Because this runs before any write, a bad time entry stops the click before anything
            ' is sent.
            buffer_hour = Convert.ToInt16(TextBoxHour.Text)
            buffer_minute = Convert.ToInt16(TextBoxMinute.Text)
            buffer_second = Convert.ToInt16(TextBoxSecond.Text)

            ' The pause runs on the UI thread. With every box checked there are 13 writes, so the
            ' form blocks for about 3.25 s.
            Threading.Thread.Sleep(250)
            Form1.SerialPort1.Write("h" + TextBoxHour.Text + vbCrLf)
            Threading.Thread.Sleep(250)
            Form1.SerialPort1.Write("m" + TextBoxMinute.Text + vbCrLf)
            Threading.Thread.Sleep(250)
            Form1.SerialPort1.Write("s" + TextBoxSecond.Text + vbCrLf)
        End If

        If CheckBoxDate.Checked Then
            Threading.Thread.Sleep(250)
            Form1.SerialPort1.Write("t" + TextBoxDay.Text + vbCrLf)
            Threading.Thread.Sleep(250)
            Form1.SerialPort1.Write("r" + TextBoxmonth.Text + vbCrLf)
            Threading.Thread.Sleep(250)
            Form1.SerialPort1.Write("y" + TextBoxYear.Text + vbCrLf)
        End If

        If CheckBoxWeekday.Checked Then
            Threading.Thread.Sleep(250)
            Form1.SerialPort1.Write("w" + TextBoxWeekday.Text + vbCrLf)
        End If

        If CheckBoxSOn.Checked Then
            ' The weekend box picks the prefix set: a/b/c when checked, p/q/g when not. The two
            ' tests are complementary, so exactly one set is sent.
            If CheckBoxWeekend.Checked Then
                Threading.Thread.Sleep(250)
                Form1.SerialPort1.Write("a" + TextBoxOnHour.Text + vbCrLf)
                Threading.Thread.Sleep(250)
                Form1.SerialPort1.Write("b" + TextBoxOnMinute.Text + vbCrLf)
                Threading.Thread.Sleep(250)
                Form1.SerialPort1.Write("c" + TextBoxOnSecond.Text + vbCrLf)
            End If
            If CheckBoxWeekend.Checked = False Then
                Threading.Thread.Sleep(250)
                Form1.SerialPort1.Write("p" + TextBoxOnHour.Text + vbCrLf)
                Threading.Thread.Sleep(250)
                Form1.SerialPort1.Write("q" + TextBoxOnMinute.Text + vbCrLf)
                Threading.Thread.Sleep(250)
                Form1.SerialPort1.Write("g" + TextBoxOnSecond.Text + vbCrLf)
            End If
        End If

        If CheckBoxSOff.Checked Then
            ' The same choice applies here: l/n/o for weekend, k/i/j otherwise.
            If CheckBoxWeekend.Checked Then
                Threading.Thread.Sleep(250)
                Form1.SerialPort1.Write("l" + TextBoxOffHour.Text + vbCrLf)
                Threading.Thread.Sleep(250)
                Form1.SerialPort1.Write("n" + TextBoxoffMinute.Text + vbCrLf)
                Threading.Thread.Sleep(250)
                Form1.SerialPort1.Write("o" + TextBoxOffSecond.Text + vbCrLf)
            End If
            If CheckBoxWeekend.Checked = False Then
                Threading.Thread.Sleep(250)
                Form1.SerialPort1.Write("k" + TextBoxOffHour.Text + vbCrLf)
                Threading.Thread.Sleep(250)
                Form1.SerialPort1.Write("i" + TextBoxoffMinute.Text + vbCrLf)
                Threading.Thread.Sleep(250)
                Form1.SerialPort1.Write("j" + TextBoxOffSecond.Text + vbCrLf)
            End If
        End If

        ' This is reached even when no box is checked. In that case nothing was written, yet Reset
        ' still becomes 1.
        MsgBox("Successfully set data!", vbInformation, "Notice")
        Reset = 1
    End Sub

    ''' <summary>
    ''' Only this button sends "GD". Closing the window another way skips it, because the
    ''' FormClosing handler is empty.
    ''' </summary>
    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        If Reset = 1 Then
            Form1.SerialPort1.Write("GD" + vbCrLf)
            Form4.Show()
        End If
        Me.Close()
    End Sub

    Private Sub Form3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing


    End Sub
End Class
