''' <summary>
''' Prepares the form on load with a 0–100 progress bar, a disabled close button, empty checkbox
''' captions and dark red labels; Button1 then closes it.
''' </summary>
Public Class Form4

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ' A step of 25 means four PerformStep calls take the bar from 0 to 100.
        ProgressBar1.Step = 25
        Button1.Enabled = False
        CheckBox1.Text = ""
        CheckBox2.Text = ""
        CheckBox3.Text = ""
        CheckBox4.Text = ""
        CheckBox5.Text = ""
        LabelStatus.ForeColor = Color.DarkRed
        LabelLastReset.ForeColor = Color.DarkRed
        LabelSwitchOff.ForeColor = Color.DarkRed
        LabelSwitchOn.ForeColor = Color.DarkRed
        LabelTemperatur.ForeColor = Color.DarkRed
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
