<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.ButtonSetData = New System.Windows.Forms.Button()
        Me.CheckBoxTime = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDate = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSOn = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSOff = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxHour = New System.Windows.Forms.TextBox()
        Me.TextBoxDay = New System.Windows.Forms.TextBox()
        Me.TextBoxWeekday = New System.Windows.Forms.TextBox()
        Me.TextBoxOnHour = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxMinute = New System.Windows.Forms.TextBox()
        Me.TextBoxSecond = New System.Windows.Forms.TextBox()
        Me.TextBoxmonth = New System.Windows.Forms.TextBox()
        Me.TextBoxYear = New System.Windows.Forms.TextBox()
        Me.TextBoxOnMinute = New System.Windows.Forms.TextBox()
        Me.TextBoxOnSecond = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxOffHour = New System.Windows.Forms.TextBox()
        Me.TextBoxoffMinute = New System.Windows.Forms.TextBox()
        Me.TextBoxOffSecond = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBoxWeekend = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(275, 172)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(75, 23)
        Me.ButtonClose.TabIndex = 0
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'ButtonSetData
        '
        Me.ButtonSetData.Location = New System.Drawing.Point(275, 143)
        Me.ButtonSetData.Name = "ButtonSetData"
        Me.ButtonSetData.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSetData.TabIndex = 1
        Me.ButtonSetData.Text = "Set Data"
        Me.ButtonSetData.UseVisualStyleBackColor = True
        '
        'CheckBoxTime
        '
        Me.CheckBoxTime.AutoSize = True
        Me.CheckBoxTime.Location = New System.Drawing.Point(275, 28)
        Me.CheckBoxTime.Name = "CheckBoxTime"
        Me.CheckBoxTime.Size = New System.Drawing.Size(68, 17)
        Me.CheckBoxTime.TabIndex = 2
        Me.CheckBoxTime.Text = "Set Time"
        Me.CheckBoxTime.UseVisualStyleBackColor = True
        '
        'CheckBoxDate
        '
        Me.CheckBoxDate.AutoSize = True
        Me.CheckBoxDate.Location = New System.Drawing.Point(275, 51)
        Me.CheckBoxDate.Name = "CheckBoxDate"
        Me.CheckBoxDate.Size = New System.Drawing.Size(68, 17)
        Me.CheckBoxDate.TabIndex = 3
        Me.CheckBoxDate.Text = "Set Date"
        Me.CheckBoxDate.UseVisualStyleBackColor = True
        '
        'CheckBoxWeekday
        '
        Me.CheckBoxWeekday.AutoSize = True
        Me.CheckBoxWeekday.Location = New System.Drawing.Point(275, 74)
        Me.CheckBoxWeekday.Name = "CheckBoxWeekday"
        Me.CheckBoxWeekday.Size = New System.Drawing.Size(88, 17)
        Me.CheckBoxWeekday.TabIndex = 4
        Me.CheckBoxWeekday.Text = "Set weekday"
        Me.CheckBoxWeekday.UseVisualStyleBackColor = True
        '
        'CheckBoxSOn
        '
        Me.CheckBoxSOn.AutoSize = True
        Me.CheckBoxSOn.Location = New System.Drawing.Point(275, 97)
        Me.CheckBoxSOn.Name = "CheckBoxSOn"
        Me.CheckBoxSOn.Size = New System.Drawing.Size(93, 17)
        Me.CheckBoxSOn.TabIndex = 5
        Me.CheckBoxSOn.Text = "switch on time"
        Me.CheckBoxSOn.UseVisualStyleBackColor = True
        '
        'CheckBoxSOff
        '
        Me.CheckBoxSOff.AutoSize = True
        Me.CheckBoxSOff.Location = New System.Drawing.Point(275, 120)
        Me.CheckBoxSOff.Name = "CheckBoxSOff"
        Me.CheckBoxSOff.Size = New System.Drawing.Size(93, 17)
        Me.CheckBoxSOff.TabIndex = 6
        Me.CheckBoxSOff.Text = "switch off time"
        Me.CheckBoxSOff.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(33, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Time"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(33, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Date"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(33, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Weekday"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(33, 207)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Switch on"
        '
        'TextBoxHour
        '
        Me.TextBoxHour.Location = New System.Drawing.Point(88, 58)
        Me.TextBoxHour.Name = "TextBoxHour"
        Me.TextBoxHour.Size = New System.Drawing.Size(31, 20)
        Me.TextBoxHour.TabIndex = 1
        '
        'TextBoxDay
        '
        Me.TextBoxDay.Location = New System.Drawing.Point(88, 99)
        Me.TextBoxDay.Name = "TextBoxDay"
        Me.TextBoxDay.Size = New System.Drawing.Size(31, 20)
        Me.TextBoxDay.TabIndex = 4
        '
        'TextBoxWeekday
        '
        Me.TextBoxWeekday.Location = New System.Drawing.Point(88, 125)
        Me.TextBoxWeekday.Name = "TextBoxWeekday"
        Me.TextBoxWeekday.Size = New System.Drawing.Size(31, 20)
        Me.TextBoxWeekday.TabIndex = 7
        '
        'TextBoxOnHour
        '
        Me.TextBoxOnHour.Location = New System.Drawing.Point(88, 204)
        Me.TextBoxOnHour.Name = "TextBoxOnHour"
        Me.TextBoxOnHour.Size = New System.Drawing.Size(31, 20)
        Me.TextBoxOnHour.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(33, 236)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Switch off"
        '
        'TextBoxMinute
        '
        Me.TextBoxMinute.Location = New System.Drawing.Point(125, 58)
        Me.TextBoxMinute.Name = "TextBoxMinute"
        Me.TextBoxMinute.Size = New System.Drawing.Size(31, 20)
        Me.TextBoxMinute.TabIndex = 2
        '
        'TextBoxSecond
        '
        Me.TextBoxSecond.Location = New System.Drawing.Point(162, 58)
        Me.TextBoxSecond.Name = "TextBoxSecond"
        Me.TextBoxSecond.Size = New System.Drawing.Size(31, 20)
        Me.TextBoxSecond.TabIndex = 3
        '
        'TextBoxmonth
        '
        Me.TextBoxmonth.Location = New System.Drawing.Point(125, 99)
        Me.TextBoxmonth.Name = "TextBoxmonth"
        Me.TextBoxmonth.Size = New System.Drawing.Size(31, 20)
        Me.TextBoxmonth.TabIndex = 5
        '
        'TextBoxYear
        '
        Me.TextBoxYear.Location = New System.Drawing.Point(162, 99)
        Me.TextBoxYear.Name = "TextBoxYear"
        Me.TextBoxYear.Size = New System.Drawing.Size(31, 20)
        Me.TextBoxYear.TabIndex = 6
        '
        'TextBoxOnMinute
        '
        Me.TextBoxOnMinute.Location = New System.Drawing.Point(125, 204)
        Me.TextBoxOnMinute.Name = "TextBoxOnMinute"
        Me.TextBoxOnMinute.Size = New System.Drawing.Size(31, 20)
        Me.TextBoxOnMinute.TabIndex = 9
        '
        'TextBoxOnSecond
        '
        Me.TextBoxOnSecond.Location = New System.Drawing.Point(162, 204)
        Me.TextBoxOnSecond.Name = "TextBoxOnSecond"
        Me.TextBoxOnSecond.Size = New System.Drawing.Size(31, 20)
        Me.TextBoxOnSecond.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(94, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "hh"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(130, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "mm"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(168, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 13)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "ss"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(36, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(97, 16)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Time and Date"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(90, 83)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(26, 13)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Day"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(122, 83)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 13)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "Month"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(165, 83)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 13)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Year"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(130, 128)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(126, 13)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "1  = Monday, 7 = Sunday"
        '
        'TextBoxOffHour
        '
        Me.TextBoxOffHour.Location = New System.Drawing.Point(88, 229)
        Me.TextBoxOffHour.Name = "TextBoxOffHour"
        Me.TextBoxOffHour.Size = New System.Drawing.Size(31, 20)
        Me.TextBoxOffHour.TabIndex = 11
        '
        'TextBoxoffMinute
        '
        Me.TextBoxoffMinute.Location = New System.Drawing.Point(125, 229)
        Me.TextBoxoffMinute.Name = "TextBoxoffMinute"
        Me.TextBoxoffMinute.Size = New System.Drawing.Size(31, 20)
        Me.TextBoxoffMinute.TabIndex = 12
        '
        'TextBoxOffSecond
        '
        Me.TextBoxOffSecond.Location = New System.Drawing.Point(162, 229)
        Me.TextBoxOffSecond.Name = "TextBoxOffSecond"
        Me.TextBoxOffSecond.Size = New System.Drawing.Size(31, 20)
        Me.TextBoxOffSecond.TabIndex = 13
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(36, 167)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(99, 16)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "Switching times"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(167, 188)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 13)
        Me.Label15.TabIndex = 39
        Me.Label15.Text = "ss"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(129, 188)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 13)
        Me.Label16.TabIndex = 38
        Me.Label16.Text = "mm"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(94, 188)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 13)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "hh"
        '
        'CheckBoxWeekend
        '
        Me.CheckBoxWeekend.AutoSize = True
        Me.CheckBoxWeekend.Location = New System.Drawing.Point(200, 218)
        Me.CheckBoxWeekend.Name = "CheckBoxWeekend"
        Me.CheckBoxWeekend.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekend.TabIndex = 40
        Me.CheckBoxWeekend.Text = "Weekend"
        Me.CheckBoxWeekend.UseVisualStyleBackColor = True
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(377, 261)
        Me.Controls.Add(Me.CheckBoxWeekend)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TextBoxOffSecond)
        Me.Controls.Add(Me.TextBoxoffMinute)
        Me.Controls.Add(Me.TextBoxOffHour)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBoxOnSecond)
        Me.Controls.Add(Me.TextBoxOnMinute)
        Me.Controls.Add(Me.TextBoxYear)
        Me.Controls.Add(Me.TextBoxmonth)
        Me.Controls.Add(Me.TextBoxSecond)
        Me.Controls.Add(Me.TextBoxMinute)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBoxOnHour)
        Me.Controls.Add(Me.TextBoxWeekday)
        Me.Controls.Add(Me.TextBoxDay)
        Me.Controls.Add(Me.TextBoxHour)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckBoxSOff)
        Me.Controls.Add(Me.CheckBoxSOn)
        Me.Controls.Add(Me.CheckBoxWeekday)
        Me.Controls.Add(Me.CheckBoxDate)
        Me.Controls.Add(Me.CheckBoxTime)
        Me.Controls.Add(Me.ButtonSetData)
        Me.Controls.Add(Me.ButtonClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Form3"
        Me.ShowIcon = False
        Me.Text = "BRAVATRA-1a Configurator -set data-"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents ButtonSetData As System.Windows.Forms.Button
    Friend WithEvents CheckBoxTime As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDate As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekday As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSOn As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSOff As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxHour As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDay As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxWeekday As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOnHour As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMinute As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSecond As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxmonth As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxYear As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOnMinute As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOnSecond As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxOffHour As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxoffMinute As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOffSecond As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBoxWeekend As System.Windows.Forms.CheckBox
End Class
