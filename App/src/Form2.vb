Public Class Form2

    ' key sequences
    Const Alt_X = Keys.Alt Or Keys.X

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' set initial labels
        LabelTime.Text = "not available"
        LabelTime.ForeColor = Color.DarkSlateBlue
        LabelStatus.Text = "not available"
        LabelTempValue.Text = "not available"
        LabelLastReset.Text = "not available"
        LabelFirmware.Text = "not available"
        LabelCurrentState.Text = "not available"

        Label.Text = "Switch on @"
        Label3.Text = "Switch off @"
        LabelNextAction.Text = "not available"
        LabelLastAction.Text = "not available"


        ' hide the labels with data from the last set event
        LabelNextActionTime.Visible = False
        LabelLastActionTime.Visible = False

        ' Lets this form see key presses before the focused button; without it the Alt+M check
        ' never runs.
        KeyPreview = True           ' enable key command reception

    End Sub

    Private Sub ButtonGetData_Click(sender As Object, e As EventArgs) Handles ButtonGetData.Click
        ' The command ends with CR LF; Write throws if Form1's port is not open.
        Form1.SerialPort1.Write("GD" & vbCrLf)
        Form4.Show()
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Application.Exit()
    End Sub

    Private Sub ButtonSetData_Click(sender As Object, e As EventArgs) Handles ButtonSetData.Click
        Form3.Show()
    End Sub


    ' open Form5 on Alt+M
    Private Sub Form2_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.Alt = True Then

            If e.KeyCode.ToString = "M" Then
                ' Turns key preview off, so later Alt+M presses reach the focused control instead
                ' of this handler.
                KeyPreview = False
                Form5.Show()
            End If

        End If


    End Sub

    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Application.Exit closes this form too; Mono, unlike .NET, would then call it again without end.
        If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
    End Sub

End Class
