<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.LabelTime = New System.Windows.Forms.Label()
        Me.Label = New System.Windows.Forms.Label()
        Me.ButtonGetData = New System.Windows.Forms.Button()
        Me.ButtonSetData = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelNextAction = New System.Windows.Forms.Label()
        Me.LabelLastAction = New System.Windows.Forms.Label()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.LabelNextActionTime = New System.Windows.Forms.Label()
        Me.LabelLastActionTime = New System.Windows.Forms.Label()
        Me.LabelTemperature = New System.Windows.Forms.Label()
        Me.LabelTempValue = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelLastReset = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelCurrentState = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelFirmware = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(46, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Time"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(46, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Status"
        '
        'LabelStatus
        '
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.Location = New System.Drawing.Point(115, 53)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(63, 13)
        Me.LabelStatus.TabIndex = 5
        Me.LabelStatus.Text = "LabelStatus"
        '
        'LabelTime
        '
        Me.LabelTime.AutoSize = True
        Me.LabelTime.Location = New System.Drawing.Point(115, 32)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.Size = New System.Drawing.Size(56, 13)
        Me.LabelTime.TabIndex = 6
        Me.LabelTime.Text = "LabelTime" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label
        '
        Me.Label.AutoSize = True
        Me.Label.Location = New System.Drawing.Point(46, 124)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(62, 13)
        Me.Label.TabIndex = 7
        Me.Label.Text = "Next Action"
        '
        'ButtonGetData
        '
        Me.ButtonGetData.Location = New System.Drawing.Point(29, 218)
        Me.ButtonGetData.Name = "ButtonGetData"
        Me.ButtonGetData.Size = New System.Drawing.Size(75, 23)
        Me.ButtonGetData.TabIndex = 8
        Me.ButtonGetData.Text = "Get Data"
        Me.ButtonGetData.UseVisualStyleBackColor = True
        '
        'ButtonSetData
        '
        Me.ButtonSetData.Location = New System.Drawing.Point(119, 218)
        Me.ButtonSetData.Name = "ButtonSetData"
        Me.ButtonSetData.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSetData.TabIndex = 9
        Me.ButtonSetData.Text = "Set Data"
        Me.ButtonSetData.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(46, 145)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Last Action"
        '
        'LabelNextAction
        '
        Me.LabelNextAction.AutoSize = True
        Me.LabelNextAction.Location = New System.Drawing.Point(115, 124)
        Me.LabelNextAction.Name = "LabelNextAction"
        Me.LabelNextAction.Size = New System.Drawing.Size(39, 13)
        Me.LabelNextAction.TabIndex = 11
        Me.LabelNextAction.Text = "Label4"
        '
        'LabelLastAction
        '
        Me.LabelLastAction.AutoSize = True
        Me.LabelLastAction.Location = New System.Drawing.Point(115, 145)
        Me.LabelLastAction.Name = "LabelLastAction"
        Me.LabelLastAction.Size = New System.Drawing.Size(39, 13)
        Me.LabelLastAction.TabIndex = 12
        Me.LabelLastAction.Text = "Label5"
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(212, 218)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(75, 23)
        Me.ButtonClose.TabIndex = 13
        Me.ButtonClose.Text = "Exit"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'LabelNextActionTime
        '
        Me.LabelNextActionTime.AutoSize = True
        Me.LabelNextActionTime.Location = New System.Drawing.Point(188, 124)
        Me.LabelNextActionTime.Name = "LabelNextActionTime"
        Me.LabelNextActionTime.Size = New System.Drawing.Size(108, 13)
        Me.LabelNextActionTime.TabIndex = 15
        Me.LabelNextActionTime.Text = "LabelNextActionTime"
        '
        'LabelLastActionTime
        '
        Me.LabelLastActionTime.AutoSize = True
        Me.LabelLastActionTime.Location = New System.Drawing.Point(188, 145)
        Me.LabelLastActionTime.Name = "LabelLastActionTime"
        Me.LabelLastActionTime.Size = New System.Drawing.Size(106, 13)
        Me.LabelLastActionTime.TabIndex = 16
        Me.LabelLastActionTime.Text = "LabelLastActionTime"
        '
        'LabelTemperature
        '
        Me.LabelTemperature.AutoSize = True
        Me.LabelTemperature.Location = New System.Drawing.Point(46, 75)
        Me.LabelTemperature.Name = "LabelTemperature"
        Me.LabelTemperature.Size = New System.Drawing.Size(61, 13)
        Me.LabelTemperature.TabIndex = 17
        Me.LabelTemperature.Text = "Temperatur"
        '
        'LabelTempValue
        '
        Me.LabelTempValue.AutoSize = True
        Me.LabelTempValue.Location = New System.Drawing.Point(115, 75)
        Me.LabelTempValue.Name = "LabelTempValue"
        Me.LabelTempValue.Size = New System.Drawing.Size(87, 13)
        Me.LabelTempValue.TabIndex = 18
        Me.LabelTempValue.Text = "LabelTempValue"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(46, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Last Reset"
        '
        'LabelLastReset
        '
        Me.LabelLastReset.AutoSize = True
        Me.LabelLastReset.Location = New System.Drawing.Point(115, 97)
        Me.LabelLastReset.Name = "LabelLastReset"
        Me.LabelLastReset.Size = New System.Drawing.Size(81, 13)
        Me.LabelLastReset.TabIndex = 19
        Me.LabelLastReset.Text = "LabelLastReset"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(46, 167)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Current State"
        '
        'LabelCurrentState
        '
        Me.LabelCurrentState.AutoSize = True
        Me.LabelCurrentState.Location = New System.Drawing.Point(115, 167)
        Me.LabelCurrentState.Name = "LabelCurrentState"
        Me.LabelCurrentState.Size = New System.Drawing.Size(39, 13)
        Me.LabelCurrentState.TabIndex = 22
        Me.LabelCurrentState.Text = "Label6"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(46, 189)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Firmware"
        '
        'LabelFirmware
        '
        Me.LabelFirmware.AutoSize = True
        Me.LabelFirmware.Location = New System.Drawing.Point(115, 189)
        Me.LabelFirmware.Name = "LabelFirmware"
        Me.LabelFirmware.Size = New System.Drawing.Size(39, 13)
        Me.LabelFirmware.TabIndex = 24
        Me.LabelFirmware.Text = "Label8"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(315, 252)
        Me.Controls.Add(Me.LabelFirmware)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LabelCurrentState)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LabelLastReset)
        Me.Controls.Add(Me.LabelTempValue)
        Me.Controls.Add(Me.LabelTemperature)
        Me.Controls.Add(Me.LabelLastActionTime)
        Me.Controls.Add(Me.LabelNextActionTime)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.LabelLastAction)
        Me.Controls.Add(Me.LabelNextAction)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ButtonSetData)
        Me.Controls.Add(Me.ButtonGetData)
        Me.Controls.Add(Me.Label)
        Me.Controls.Add(Me.LabelTime)
        Me.Controls.Add(Me.LabelStatus)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form2"
        Me.ShowIcon = False
        Me.Text = "BRAVATRA-1a Configurator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelStatus As System.Windows.Forms.Label
    Friend WithEvents LabelTime As System.Windows.Forms.Label
    Friend WithEvents Label As System.Windows.Forms.Label
    Friend WithEvents ButtonGetData As System.Windows.Forms.Button
    Friend WithEvents ButtonSetData As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelNextAction As System.Windows.Forms.Label
    Friend WithEvents LabelLastAction As System.Windows.Forms.Label
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents LabelNextActionTime As System.Windows.Forms.Label
    Friend WithEvents LabelLastActionTime As System.Windows.Forms.Label
    Friend WithEvents LabelTemperature As System.Windows.Forms.Label
    Friend WithEvents LabelTempValue As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabelLastReset As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelCurrentState As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LabelFirmware As System.Windows.Forms.Label
End Class
