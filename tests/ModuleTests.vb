''' <summary>
''' Drives the program against the module process that Session starts on the serial port. The tests
''' check that start and Load fill the tabs, that unsupported firmware ends the program, and that
''' Save validates its values before writing and reports the addresses it used. They also check the
''' admin dialog's test, calibration and lock. Each test first accepts the terms, then waits for the
''' main window or for the message that the start produces.
''' </summary>
Public Class ModuleTests

    <Fact>
    Public Sub StartReadsTheModuleIntoTheTabs()
        Using run As New Session("")
            run.AcceptTerms()
            Dim main = run.Await(Function() Program.Forms.Main)
            Assert.Null(run.OpenMessage())
            Assert.Equal("3.2", run.UI(Function() main.LabelMIfirmware.Text))
            Assert.Equal("8.40", run.UI(Function() main.TextBoxBEC.Text))
            Assert.Equal(20D, run.UI(Function() main.NumericUpDownPCaddressSET.Value))
        End Using
    End Sub

    <Fact>
    Public Sub UnsupportedFirmwareClosesTheProgram()
        ' With firmware 3.1 reported, the start shows a message and then closes. The box is closed
        ' before AwaitExit, because the program cannot end while the box is open.
        Using run As New Session("--firmware 3.1")
            run.AcceptTerms()
            Assert.Contains("Detected firmware version 3.1 is not supported", run.CloseMessage())
            run.AwaitExit()
        End Using
    End Sub

    <Fact>
    Public Sub LoadShowsWhatTheModuleHolds()
        ' The port is not saved, so the start cannot reach the module and ends in a communication
        ' message, which is closed next. Load works only after the port is chosen.
        Using run As New Session("", savePort:=False)
            run.AcceptTerms()
            run.CloseMessage()
            Dim main = run.Await(Function() Program.Forms.Main)
            run.UI(Sub() main.ComboBoxPort.SelectedItem = Session.Port)
            run.Finish(run.Click(Function() main.ButtonLoad))
            Assert.Equal("3.69", run.UI(Function() main.TextBoxIdleCell.Text))
            Assert.Equal("3.30", run.UI(Function() main.TextBoxLoadCell.Text))
            Assert.Equal("8.40", run.UI(Function() main.TextBoxBEC.Text))
            Assert.Equal(10D, run.UI(Function() main.NumericUpDownLSaddressSET.Value))
            Assert.Equal("LS module", run.UI(Function() main.LabelMIdescription.Text))
            Assert.Equal("1.0", run.UI(Function() main.LabelMIhardware.Text))
            ' The serial number comes as hex bytes, each followed by a space. The admin dialog
            ' shows the same bytes run together.
            Assert.Equal("0A 1B 2C 3D ", run.UI(Function() main.LabelMIserialnumber.Text))
            Assert.Equal("0", run.UI(Function() main.LabelMIflightcounter.Text))
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesValidValuesOnlyAndToTheRightModule()
        Using run As New Session("")
            run.AcceptTerms()
            Dim main = run.Await(Function() Program.Forms.Main)
            run.UI(Sub()
                       main.TextBoxIdleCell.Text = "3.30"
                       main.TextBoxLoadCell.Text = "3.00"
                       main.TextBoxBEC.Text = "7.50"
                       main.NumericUpDownLocating.Value = 5
                   End Sub)
            ' Finish fails the test if any message opens, so this first save must pass validation.
            run.Finish(run.Click(Function() main.ButtonSave))
            run.UI(Sub()
                       main.TextBoxIdleCell.Text = "5.00"
                       main.TextBoxBEC.Text = ""
                   End Sub)
            ' This save opens message boxes, so Click is used rather than Finish. The boxes are
            ' then closed one by one in the order asserted: 5.00 is above the 4.50 V idle limit,
            ' and the empty BEC field fails its 0 to 9.00 V check.
            run.Click(Function() main.ButtonSave)
            Assert.Contains("Idle cell value must be between 0 V and 4.50 V!", run.CloseMessage())
            Assert.Contains("BEC value must be between 0 V and 9.00 V!", run.CloseMessage())
            Assert.StartsWith("Communication error!", run.CloseMessage())
            ' The module answers Load with what it holds: the first save, not the rejected one.
            run.Finish(run.Click(Function() main.ButtonLoad))
            Assert.Equal("3.30", run.UI(Function() main.TextBoxIdleCell.Text))
            Assert.Equal("3.00", run.UI(Function() main.TextBoxLoadCell.Text))
            Assert.Equal("7.50", run.UI(Function() main.TextBoxBEC.Text))
            Assert.Equal(5D, run.UI(Function() main.NumericUpDownLocating.Value))

            ' No module answers at 11, since the one on the bus stays at 10. The message therefore
            ' names the port, 11 as destination and 20 as source, the PC address that the reset
            ' settings leave.
            run.UI(Sub() main.NumericUpDownAddressLS.Value = 11)
            run.Click(Function() main.ButtonSave)
            Dim message = run.CloseMessage()
            Assert.StartsWith("Communication error!", message)
            Assert.Contains(Session.Port, message)
            Assert.Contains("Destination module address:" & vbTab & "11", message)
            Assert.Contains("Source module address:" & vbTab & "20", message)
        End Using
    End Sub

    <Fact>
    Public Sub AdminDialogTestsCalibratesAndLocks()
        Using run As New Session("")
            run.AcceptTerms()
            Dim main = run.Await(Function() Program.Forms.Main)
            Assert.False(run.UI(Function() main.ButtonAdmin.Visible))
            ' The admin button is hidden, so its click is raised directly. The dialog is modal, so
            ' this click stays pending until Exit and is finished only at the end.
            Dim adminOpen = run.ClickHidden(Function() main.ButtonAdmin)
            Dim admin = run.Await(Function() Program.Forms.AdminDLG)
            Assert.Equal("0A1B2C3D", run.UI(Function() admin.TextBoxSerialNumber.Text))
            Assert.Equal("0", run.UI(Function() admin.TextBoxDebugLock.Text))
            run.Finish(run.Click(Function() admin.Test_Button))
            ' With the default module voltages, channel 7 reads 22.14 V, which is six times the
            ' 3.69 V that channels 0 and 5 show.
            Assert.Equal("3.69 V", run.UI(Function() admin.LabelChannelValue0.Text))
            Assert.Equal("3.69 V", run.UI(Function() admin.LabelChannelValue5.Text))
            Assert.Equal("6.00 V", run.UI(Function() admin.LabelChannelValue6.Text))
            Assert.Equal("22.14 V", run.UI(Function() admin.LabelChannelValue7.Text))
            run.Finish(run.Click(Function() admin.Calibrate_Button))
            run.UI(Sub() admin.TextBoxFlightCounter.Text = "300")
            ' After a flight counter of 300 is saved, the dialog shows the lock as 1 and the
            ' counter as 299.
            run.Finish(run.Click(Function() admin.Save_Button))
            Assert.Equal("1", run.UI(Function() admin.TextBoxDebugLock.Text))
            Assert.Equal("299", run.UI(Function() admin.TextBoxFlightCounter.Text))
            ' With the lock set, calibration ends in an error box, so Click is used and the box is
            ' closed.
            run.Click(Function() admin.Calibrate_Button)
            Assert.StartsWith("Calibration error.", run.CloseMessage())
            run.Click(Function() admin.Exit_Button)
            run.Finish(adminOpen)
        End Using
    End Sub

    <Fact>
    Public Sub AdminTestFlagsVoltagesOffTheReference()
        ' Eight voltages in channel order. Channel 0 is 3.60 V, while most of the cells above step
        ' by 3.69 V.
        Using run As New Session("--volts 3.60,7.38,11.07,14.76,18.45,22.14,6.00,22.14")
            run.AcceptTerms()
            Dim main = run.Await(Function() Program.Forms.Main)
            Dim adminOpen = run.ClickHidden(Function() main.ButtonAdmin)
            Dim admin = run.Await(Function() Program.Forms.AdminDLG)
            ' The check error opens during the click, so it is closed before the labels are read.
            run.Click(Function() admin.Test_Button)
            Assert.StartsWith("Calibration check error.", run.CloseMessage())
            Assert.Equal("3.60 V", run.UI(Function() admin.LabelChannelValue0.Text))
            ' Channel 1 shows its difference from channel 0: 7.38 − 3.60 = 3.78 V.
            Assert.Equal("3.78 V", run.UI(Function() admin.LabelChannelValue1.Text))
            run.Click(Function() admin.Exit_Button)
            run.Finish(adminOpen)
        End Using
    End Sub

End Class
