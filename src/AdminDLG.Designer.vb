<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdminDLG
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
    Me.Exit_Button = New System.Windows.Forms.Button()
    Me.Calibrate_Button = New System.Windows.Forms.Button()
    Me.Save_Button = New System.Windows.Forms.Button()
    Me.LabelDebugLock = New System.Windows.Forms.Label()
    Me.LabelFlightCounter = New System.Windows.Forms.Label()
    Me.LabelSerialNumber = New System.Windows.Forms.Label()
    Me.LabelCalibrationCoefficient0 = New System.Windows.Forms.Label()
    Me.LabelCalibrationCoefficient1 = New System.Windows.Forms.Label()
    Me.LabelCalibrationCoefficient2 = New System.Windows.Forms.Label()
    Me.LabelCalibrationCoefficient3 = New System.Windows.Forms.Label()
    Me.LabelCalibrationCoefficient4 = New System.Windows.Forms.Label()
    Me.LabelCalibrationCoefficient5 = New System.Windows.Forms.Label()
    Me.LabelCalibrationCoefficient6 = New System.Windows.Forms.Label()
    Me.TextBoxDebugLock = New System.Windows.Forms.TextBox()
    Me.TextBoxFlightCounter = New System.Windows.Forms.TextBox()
    Me.TextBoxSerialNumber = New System.Windows.Forms.TextBox()
    Me.TextBoxCalibrationCoefficient0 = New System.Windows.Forms.TextBox()
    Me.TextBoxCalibrationCoefficient1 = New System.Windows.Forms.TextBox()
    Me.TextBoxCalibrationCoefficient2 = New System.Windows.Forms.TextBox()
    Me.TextBoxCalibrationCoefficient3 = New System.Windows.Forms.TextBox()
    Me.TextBoxCalibrationCoefficient4 = New System.Windows.Forms.TextBox()
    Me.TextBoxCalibrationCoefficient5 = New System.Windows.Forms.TextBox()
    Me.TextBoxCalibrationCoefficient6 = New System.Windows.Forms.TextBox()
    Me.Test_Button = New System.Windows.Forms.Button()
    Me.LabelChannel0 = New System.Windows.Forms.Label()
    Me.LabelChannel1 = New System.Windows.Forms.Label()
    Me.LabelChannel2 = New System.Windows.Forms.Label()
    Me.LabelChannel3 = New System.Windows.Forms.Label()
    Me.LabelChannel4 = New System.Windows.Forms.Label()
    Me.LabelChannel5 = New System.Windows.Forms.Label()
    Me.LabelChannel6 = New System.Windows.Forms.Label()
    Me.LabelChannelValue0 = New System.Windows.Forms.Label()
    Me.LabelChannelValue1 = New System.Windows.Forms.Label()
    Me.LabelChannelValue2 = New System.Windows.Forms.Label()
    Me.LabelChannelValue3 = New System.Windows.Forms.Label()
    Me.LabelChannelValue4 = New System.Windows.Forms.Label()
    Me.LabelChannelValue5 = New System.Windows.Forms.Label()
    Me.LabelChannelValue6 = New System.Windows.Forms.Label()
    Me.LabelChannel7 = New System.Windows.Forms.Label()
    Me.LabelChannelValue7 = New System.Windows.Forms.Label()
    Me.SuspendLayout()
    '
    'Exit_Button
    '
    Me.Exit_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Exit_Button.Location = New System.Drawing.Point(465, 283)
    Me.Exit_Button.Name = "Exit_Button"
    Me.Exit_Button.Size = New System.Drawing.Size(75, 23)
    Me.Exit_Button.TabIndex = 0
    Me.Exit_Button.Text = "Exit"
    '
    'Calibrate_Button
    '
    Me.Calibrate_Button.Location = New System.Drawing.Point(222, 283)
    Me.Calibrate_Button.Name = "Calibrate_Button"
    Me.Calibrate_Button.Size = New System.Drawing.Size(75, 23)
    Me.Calibrate_Button.TabIndex = 2
    Me.Calibrate_Button.Text = "Calibrate"
    Me.Calibrate_Button.UseVisualStyleBackColor = True
    '
    'Save_Button
    '
    Me.Save_Button.Location = New System.Drawing.Point(384, 283)
    Me.Save_Button.Name = "Save_Button"
    Me.Save_Button.Size = New System.Drawing.Size(75, 23)
    Me.Save_Button.TabIndex = 3
    Me.Save_Button.Text = "Save+Lock"
    Me.Save_Button.UseVisualStyleBackColor = True
    '
    'LabelDebugLock
    '
    Me.LabelDebugLock.AutoSize = True
    Me.LabelDebugLock.Location = New System.Drawing.Point(12, 19)
    Me.LabelDebugLock.Name = "LabelDebugLock"
    Me.LabelDebugLock.Size = New System.Drawing.Size(86, 13)
    Me.LabelDebugLock.TabIndex = 4
    Me.LabelDebugLock.Text = "Debug and lock:"
    '
    'LabelFlightCounter
    '
    Me.LabelFlightCounter.AutoSize = True
    Me.LabelFlightCounter.Location = New System.Drawing.Point(12, 46)
    Me.LabelFlightCounter.Name = "LabelFlightCounter"
    Me.LabelFlightCounter.Size = New System.Drawing.Size(74, 13)
    Me.LabelFlightCounter.TabIndex = 5
    Me.LabelFlightCounter.Text = "Flight counter:"
    '
    'LabelSerialNumber
    '
    Me.LabelSerialNumber.AutoSize = True
    Me.LabelSerialNumber.Location = New System.Drawing.Point(12, 73)
    Me.LabelSerialNumber.Name = "LabelSerialNumber"
    Me.LabelSerialNumber.Size = New System.Drawing.Size(74, 13)
    Me.LabelSerialNumber.TabIndex = 6
    Me.LabelSerialNumber.Text = "Serial number:"
    '
    'LabelCalibrationCoefficient0
    '
    Me.LabelCalibrationCoefficient0.AutoSize = True
    Me.LabelCalibrationCoefficient0.Location = New System.Drawing.Point(291, 19)
    Me.LabelCalibrationCoefficient0.Name = "LabelCalibrationCoefficient0"
    Me.LabelCalibrationCoefficient0.Size = New System.Drawing.Size(120, 13)
    Me.LabelCalibrationCoefficient0.TabIndex = 7
    Me.LabelCalibrationCoefficient0.Text = "Calibration coefficient 0:"
    '
    'LabelCalibrationCoefficient1
    '
    Me.LabelCalibrationCoefficient1.AutoSize = True
    Me.LabelCalibrationCoefficient1.Location = New System.Drawing.Point(291, 46)
    Me.LabelCalibrationCoefficient1.Name = "LabelCalibrationCoefficient1"
    Me.LabelCalibrationCoefficient1.Size = New System.Drawing.Size(120, 13)
    Me.LabelCalibrationCoefficient1.TabIndex = 8
    Me.LabelCalibrationCoefficient1.Text = "Calibration coefficient 1:"
    '
    'LabelCalibrationCoefficient2
    '
    Me.LabelCalibrationCoefficient2.AutoSize = True
    Me.LabelCalibrationCoefficient2.Location = New System.Drawing.Point(291, 73)
    Me.LabelCalibrationCoefficient2.Name = "LabelCalibrationCoefficient2"
    Me.LabelCalibrationCoefficient2.Size = New System.Drawing.Size(120, 13)
    Me.LabelCalibrationCoefficient2.TabIndex = 9
    Me.LabelCalibrationCoefficient2.Text = "Calibration coefficient 2:"
    '
    'LabelCalibrationCoefficient3
    '
    Me.LabelCalibrationCoefficient3.AutoSize = True
    Me.LabelCalibrationCoefficient3.Location = New System.Drawing.Point(291, 99)
    Me.LabelCalibrationCoefficient3.Name = "LabelCalibrationCoefficient3"
    Me.LabelCalibrationCoefficient3.Size = New System.Drawing.Size(120, 13)
    Me.LabelCalibrationCoefficient3.TabIndex = 10
    Me.LabelCalibrationCoefficient3.Text = "Calibration coefficient 3:"
    '
    'LabelCalibrationCoefficient4
    '
    Me.LabelCalibrationCoefficient4.AutoSize = True
    Me.LabelCalibrationCoefficient4.Location = New System.Drawing.Point(291, 125)
    Me.LabelCalibrationCoefficient4.Name = "LabelCalibrationCoefficient4"
    Me.LabelCalibrationCoefficient4.Size = New System.Drawing.Size(120, 13)
    Me.LabelCalibrationCoefficient4.TabIndex = 11
    Me.LabelCalibrationCoefficient4.Text = "Calibration coefficient 4:"
    '
    'LabelCalibrationCoefficient5
    '
    Me.LabelCalibrationCoefficient5.AutoSize = True
    Me.LabelCalibrationCoefficient5.Location = New System.Drawing.Point(291, 151)
    Me.LabelCalibrationCoefficient5.Name = "LabelCalibrationCoefficient5"
    Me.LabelCalibrationCoefficient5.Size = New System.Drawing.Size(120, 13)
    Me.LabelCalibrationCoefficient5.TabIndex = 12
    Me.LabelCalibrationCoefficient5.Text = "Calibration coefficient 5:"
    '
    'LabelCalibrationCoefficient6
    '
    Me.LabelCalibrationCoefficient6.AutoSize = True
    Me.LabelCalibrationCoefficient6.Location = New System.Drawing.Point(291, 177)
    Me.LabelCalibrationCoefficient6.Name = "LabelCalibrationCoefficient6"
    Me.LabelCalibrationCoefficient6.Size = New System.Drawing.Size(120, 13)
    Me.LabelCalibrationCoefficient6.TabIndex = 13
    Me.LabelCalibrationCoefficient6.Text = "Calibration coefficient 6:"
    '
    'TextBoxDebugLock
    '
    Me.TextBoxDebugLock.Location = New System.Drawing.Point(127, 12)
    Me.TextBoxDebugLock.Name = "TextBoxDebugLock"
    Me.TextBoxDebugLock.Size = New System.Drawing.Size(100, 20)
    Me.TextBoxDebugLock.TabIndex = 14
    '
    'TextBoxFlightCounter
    '
    Me.TextBoxFlightCounter.Location = New System.Drawing.Point(127, 39)
    Me.TextBoxFlightCounter.Name = "TextBoxFlightCounter"
    Me.TextBoxFlightCounter.Size = New System.Drawing.Size(100, 20)
    Me.TextBoxFlightCounter.TabIndex = 15
    '
    'TextBoxSerialNumber
    '
    Me.TextBoxSerialNumber.Location = New System.Drawing.Point(127, 66)
    Me.TextBoxSerialNumber.Name = "TextBoxSerialNumber"
    Me.TextBoxSerialNumber.Size = New System.Drawing.Size(100, 20)
    Me.TextBoxSerialNumber.TabIndex = 16
    '
    'TextBoxCalibrationCoefficient0
    '
    Me.TextBoxCalibrationCoefficient0.Location = New System.Drawing.Point(440, 12)
    Me.TextBoxCalibrationCoefficient0.Name = "TextBoxCalibrationCoefficient0"
    Me.TextBoxCalibrationCoefficient0.Size = New System.Drawing.Size(100, 20)
    Me.TextBoxCalibrationCoefficient0.TabIndex = 17
    '
    'TextBoxCalibrationCoefficient1
    '
    Me.TextBoxCalibrationCoefficient1.Location = New System.Drawing.Point(440, 38)
    Me.TextBoxCalibrationCoefficient1.Name = "TextBoxCalibrationCoefficient1"
    Me.TextBoxCalibrationCoefficient1.Size = New System.Drawing.Size(100, 20)
    Me.TextBoxCalibrationCoefficient1.TabIndex = 18
    '
    'TextBoxCalibrationCoefficient2
    '
    Me.TextBoxCalibrationCoefficient2.Location = New System.Drawing.Point(440, 66)
    Me.TextBoxCalibrationCoefficient2.Name = "TextBoxCalibrationCoefficient2"
    Me.TextBoxCalibrationCoefficient2.Size = New System.Drawing.Size(100, 20)
    Me.TextBoxCalibrationCoefficient2.TabIndex = 19
    '
    'TextBoxCalibrationCoefficient3
    '
    Me.TextBoxCalibrationCoefficient3.Location = New System.Drawing.Point(440, 92)
    Me.TextBoxCalibrationCoefficient3.Name = "TextBoxCalibrationCoefficient3"
    Me.TextBoxCalibrationCoefficient3.Size = New System.Drawing.Size(100, 20)
    Me.TextBoxCalibrationCoefficient3.TabIndex = 20
    '
    'TextBoxCalibrationCoefficient4
    '
    Me.TextBoxCalibrationCoefficient4.Location = New System.Drawing.Point(440, 118)
    Me.TextBoxCalibrationCoefficient4.Name = "TextBoxCalibrationCoefficient4"
    Me.TextBoxCalibrationCoefficient4.Size = New System.Drawing.Size(100, 20)
    Me.TextBoxCalibrationCoefficient4.TabIndex = 21
    '
    'TextBoxCalibrationCoefficient5
    '
    Me.TextBoxCalibrationCoefficient5.Location = New System.Drawing.Point(440, 144)
    Me.TextBoxCalibrationCoefficient5.Name = "TextBoxCalibrationCoefficient5"
    Me.TextBoxCalibrationCoefficient5.Size = New System.Drawing.Size(100, 20)
    Me.TextBoxCalibrationCoefficient5.TabIndex = 22
    '
    'TextBoxCalibrationCoefficient6
    '
    Me.TextBoxCalibrationCoefficient6.Location = New System.Drawing.Point(440, 170)
    Me.TextBoxCalibrationCoefficient6.Name = "TextBoxCalibrationCoefficient6"
    Me.TextBoxCalibrationCoefficient6.Size = New System.Drawing.Size(100, 20)
    Me.TextBoxCalibrationCoefficient6.TabIndex = 23
    '
    'Test_Button
    '
    Me.Test_Button.Location = New System.Drawing.Point(303, 283)
    Me.Test_Button.Name = "Test_Button"
    Me.Test_Button.Size = New System.Drawing.Size(75, 23)
    Me.Test_Button.TabIndex = 24
    Me.Test_Button.Text = "Test"
    Me.Test_Button.UseVisualStyleBackColor = True
    '
    'LabelChannel0
    '
    Me.LabelChannel0.AutoSize = True
    Me.LabelChannel0.Location = New System.Drawing.Point(12, 108)
    Me.LabelChannel0.Name = "LabelChannel0"
    Me.LabelChannel0.Size = New System.Drawing.Size(83, 13)
    Me.LabelChannel0.TabIndex = 25
    Me.LabelChannel0.Text = "Live view cell 1:"
    '
    'LabelChannel1
    '
    Me.LabelChannel1.AutoSize = True
    Me.LabelChannel1.Location = New System.Drawing.Point(12, 128)
    Me.LabelChannel1.Name = "LabelChannel1"
    Me.LabelChannel1.Size = New System.Drawing.Size(83, 13)
    Me.LabelChannel1.TabIndex = 26
    Me.LabelChannel1.Text = "Live view cell 2:"
    '
    'LabelChannel2
    '
    Me.LabelChannel2.AutoSize = True
    Me.LabelChannel2.Location = New System.Drawing.Point(12, 148)
    Me.LabelChannel2.Name = "LabelChannel2"
    Me.LabelChannel2.Size = New System.Drawing.Size(83, 13)
    Me.LabelChannel2.TabIndex = 27
    Me.LabelChannel2.Text = "Live view cell 3:"
    '
    'LabelChannel3
    '
    Me.LabelChannel3.AutoSize = True
    Me.LabelChannel3.Location = New System.Drawing.Point(12, 168)
    Me.LabelChannel3.Name = "LabelChannel3"
    Me.LabelChannel3.Size = New System.Drawing.Size(83, 13)
    Me.LabelChannel3.TabIndex = 28
    Me.LabelChannel3.Text = "Live view cell 4:"
    '
    'LabelChannel4
    '
    Me.LabelChannel4.AutoSize = True
    Me.LabelChannel4.Location = New System.Drawing.Point(12, 188)
    Me.LabelChannel4.Name = "LabelChannel4"
    Me.LabelChannel4.Size = New System.Drawing.Size(83, 13)
    Me.LabelChannel4.TabIndex = 29
    Me.LabelChannel4.Text = "Live view cell 5:"
    '
    'LabelChannel5
    '
    Me.LabelChannel5.AutoSize = True
    Me.LabelChannel5.Location = New System.Drawing.Point(12, 208)
    Me.LabelChannel5.Name = "LabelChannel5"
    Me.LabelChannel5.Size = New System.Drawing.Size(83, 13)
    Me.LabelChannel5.TabIndex = 30
    Me.LabelChannel5.Text = "Live view cell 6:"
    '
    'LabelChannel6
    '
    Me.LabelChannel6.AutoSize = True
    Me.LabelChannel6.Location = New System.Drawing.Point(12, 228)
    Me.LabelChannel6.Name = "LabelChannel6"
    Me.LabelChannel6.Size = New System.Drawing.Size(76, 13)
    Me.LabelChannel6.TabIndex = 31
    Me.LabelChannel6.Text = "Live view bec:"
    '
    'LabelChannelValue0
    '
    Me.LabelChannelValue0.AutoSize = True
    Me.LabelChannelValue0.Location = New System.Drawing.Point(124, 108)
    Me.LabelChannelValue0.Name = "LabelChannelValue0"
    Me.LabelChannelValue0.Size = New System.Drawing.Size(79, 13)
    Me.LabelChannelValue0.TabIndex = 32
    Me.LabelChannelValue0.Text = "ChannelValue0"
    '
    'LabelChannelValue1
    '
    Me.LabelChannelValue1.AutoSize = True
    Me.LabelChannelValue1.Location = New System.Drawing.Point(124, 128)
    Me.LabelChannelValue1.Name = "LabelChannelValue1"
    Me.LabelChannelValue1.Size = New System.Drawing.Size(79, 13)
    Me.LabelChannelValue1.TabIndex = 33
    Me.LabelChannelValue1.Text = "ChannelValue1"
    '
    'LabelChannelValue2
    '
    Me.LabelChannelValue2.AutoSize = True
    Me.LabelChannelValue2.Location = New System.Drawing.Point(124, 148)
    Me.LabelChannelValue2.Name = "LabelChannelValue2"
    Me.LabelChannelValue2.Size = New System.Drawing.Size(79, 13)
    Me.LabelChannelValue2.TabIndex = 34
    Me.LabelChannelValue2.Text = "ChannelValue2"
    '
    'LabelChannelValue3
    '
    Me.LabelChannelValue3.AutoSize = True
    Me.LabelChannelValue3.Location = New System.Drawing.Point(124, 168)
    Me.LabelChannelValue3.Name = "LabelChannelValue3"
    Me.LabelChannelValue3.Size = New System.Drawing.Size(79, 13)
    Me.LabelChannelValue3.TabIndex = 35
    Me.LabelChannelValue3.Text = "ChannelValue3"
    '
    'LabelChannelValue4
    '
    Me.LabelChannelValue4.AutoSize = True
    Me.LabelChannelValue4.Location = New System.Drawing.Point(124, 188)
    Me.LabelChannelValue4.Name = "LabelChannelValue4"
    Me.LabelChannelValue4.Size = New System.Drawing.Size(79, 13)
    Me.LabelChannelValue4.TabIndex = 36
    Me.LabelChannelValue4.Text = "ChannelValue4"
    '
    'LabelChannelValue5
    '
    Me.LabelChannelValue5.AutoSize = True
    Me.LabelChannelValue5.Location = New System.Drawing.Point(124, 208)
    Me.LabelChannelValue5.Name = "LabelChannelValue5"
    Me.LabelChannelValue5.Size = New System.Drawing.Size(79, 13)
    Me.LabelChannelValue5.TabIndex = 37
    Me.LabelChannelValue5.Text = "ChannelValue5"
    '
    'LabelChannelValue6
    '
    Me.LabelChannelValue6.AutoSize = True
    Me.LabelChannelValue6.Location = New System.Drawing.Point(124, 228)
    Me.LabelChannelValue6.Name = "LabelChannelValue6"
    Me.LabelChannelValue6.Size = New System.Drawing.Size(79, 13)
    Me.LabelChannelValue6.TabIndex = 38
    Me.LabelChannelValue6.Text = "ChannelValue6"
    '
    'LabelChannel7
    '
    Me.LabelChannel7.AutoSize = True
    Me.LabelChannel7.Location = New System.Drawing.Point(12, 258)
    Me.LabelChannel7.Name = "LabelChannel7"
    Me.LabelChannel7.Size = New System.Drawing.Size(109, 13)
    Me.LabelChannel7.TabIndex = 39
    Me.LabelChannel7.Text = "Live view akku pack:"
    '
    'LabelChannelValue7
    '
    Me.LabelChannelValue7.AutoSize = True
    Me.LabelChannelValue7.Location = New System.Drawing.Point(124, 258)
    Me.LabelChannelValue7.Name = "LabelChannelValue7"
    Me.LabelChannelValue7.Size = New System.Drawing.Size(79, 13)
    Me.LabelChannelValue7.TabIndex = 40
    Me.LabelChannelValue7.Text = "ChannelValue7"
    '
    'AdminDLG
    '
    Me.AcceptButton = Me.Exit_Button
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(552, 318)
    Me.Controls.Add(Me.LabelChannelValue7)
    Me.Controls.Add(Me.LabelChannel7)
    Me.Controls.Add(Me.LabelChannelValue6)
    Me.Controls.Add(Me.LabelChannelValue5)
    Me.Controls.Add(Me.LabelChannelValue4)
    Me.Controls.Add(Me.LabelChannelValue3)
    Me.Controls.Add(Me.LabelChannelValue2)
    Me.Controls.Add(Me.LabelChannelValue1)
    Me.Controls.Add(Me.LabelChannelValue0)
    Me.Controls.Add(Me.LabelChannel6)
    Me.Controls.Add(Me.LabelChannel5)
    Me.Controls.Add(Me.LabelChannel4)
    Me.Controls.Add(Me.LabelChannel3)
    Me.Controls.Add(Me.LabelChannel2)
    Me.Controls.Add(Me.LabelChannel1)
    Me.Controls.Add(Me.LabelChannel0)
    Me.Controls.Add(Me.Test_Button)
    Me.Controls.Add(Me.TextBoxCalibrationCoefficient6)
    Me.Controls.Add(Me.TextBoxCalibrationCoefficient5)
    Me.Controls.Add(Me.TextBoxCalibrationCoefficient4)
    Me.Controls.Add(Me.TextBoxCalibrationCoefficient3)
    Me.Controls.Add(Me.TextBoxCalibrationCoefficient2)
    Me.Controls.Add(Me.TextBoxCalibrationCoefficient1)
    Me.Controls.Add(Me.TextBoxCalibrationCoefficient0)
    Me.Controls.Add(Me.TextBoxSerialNumber)
    Me.Controls.Add(Me.TextBoxFlightCounter)
    Me.Controls.Add(Me.TextBoxDebugLock)
    Me.Controls.Add(Me.LabelCalibrationCoefficient6)
    Me.Controls.Add(Me.LabelCalibrationCoefficient5)
    Me.Controls.Add(Me.LabelCalibrationCoefficient4)
    Me.Controls.Add(Me.LabelCalibrationCoefficient3)
    Me.Controls.Add(Me.LabelCalibrationCoefficient2)
    Me.Controls.Add(Me.LabelCalibrationCoefficient1)
    Me.Controls.Add(Me.LabelCalibrationCoefficient0)
    Me.Controls.Add(Me.LabelSerialNumber)
    Me.Controls.Add(Me.LabelFlightCounter)
    Me.Controls.Add(Me.LabelDebugLock)
    Me.Controls.Add(Me.Save_Button)
    Me.Controls.Add(Me.Calibrate_Button)
    Me.Controls.Add(Me.Exit_Button)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "AdminDLG"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Administration Functions"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Exit_Button As System.Windows.Forms.Button
  Friend WithEvents Calibrate_Button As System.Windows.Forms.Button
  Friend WithEvents Save_Button As System.Windows.Forms.Button
  Friend WithEvents LabelDebugLock As System.Windows.Forms.Label
  Friend WithEvents LabelFlightCounter As System.Windows.Forms.Label
  Friend WithEvents LabelSerialNumber As System.Windows.Forms.Label
  Friend WithEvents LabelCalibrationCoefficient0 As System.Windows.Forms.Label
  Friend WithEvents LabelCalibrationCoefficient1 As System.Windows.Forms.Label
  Friend WithEvents LabelCalibrationCoefficient2 As System.Windows.Forms.Label
  Friend WithEvents LabelCalibrationCoefficient3 As System.Windows.Forms.Label
  Friend WithEvents LabelCalibrationCoefficient4 As System.Windows.Forms.Label
  Friend WithEvents LabelCalibrationCoefficient5 As System.Windows.Forms.Label
  Friend WithEvents LabelCalibrationCoefficient6 As System.Windows.Forms.Label
  Friend WithEvents TextBoxDebugLock As System.Windows.Forms.TextBox
  Friend WithEvents TextBoxFlightCounter As System.Windows.Forms.TextBox
  Friend WithEvents TextBoxSerialNumber As System.Windows.Forms.TextBox
  Friend WithEvents TextBoxCalibrationCoefficient0 As System.Windows.Forms.TextBox
  Friend WithEvents TextBoxCalibrationCoefficient1 As System.Windows.Forms.TextBox
  Friend WithEvents TextBoxCalibrationCoefficient2 As System.Windows.Forms.TextBox
  Friend WithEvents TextBoxCalibrationCoefficient3 As System.Windows.Forms.TextBox
  Friend WithEvents TextBoxCalibrationCoefficient4 As System.Windows.Forms.TextBox
  Friend WithEvents TextBoxCalibrationCoefficient5 As System.Windows.Forms.TextBox
  Friend WithEvents TextBoxCalibrationCoefficient6 As System.Windows.Forms.TextBox
  Friend WithEvents Test_Button As System.Windows.Forms.Button
  Friend WithEvents LabelChannel0 As System.Windows.Forms.Label
  Friend WithEvents LabelChannel1 As System.Windows.Forms.Label
  Friend WithEvents LabelChannel2 As System.Windows.Forms.Label
  Friend WithEvents LabelChannel3 As System.Windows.Forms.Label
  Friend WithEvents LabelChannel4 As System.Windows.Forms.Label
  Friend WithEvents LabelChannel5 As System.Windows.Forms.Label
  Friend WithEvents LabelChannel6 As System.Windows.Forms.Label
  Friend WithEvents LabelChannelValue0 As System.Windows.Forms.Label
  Friend WithEvents LabelChannelValue1 As System.Windows.Forms.Label
  Friend WithEvents LabelChannelValue2 As System.Windows.Forms.Label
  Friend WithEvents LabelChannelValue3 As System.Windows.Forms.Label
  Friend WithEvents LabelChannelValue4 As System.Windows.Forms.Label
  Friend WithEvents LabelChannelValue5 As System.Windows.Forms.Label
  Friend WithEvents LabelChannelValue6 As System.Windows.Forms.Label
  Friend WithEvents LabelChannel7 As System.Windows.Forms.Label
  Friend WithEvents LabelChannelValue7 As System.Windows.Forms.Label
End Class
