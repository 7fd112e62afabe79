''' <summary>
''' Starts the program either with no module on the bus or with one at another LS address. The tests
''' check the terms dialog's language switch and its decline, the advice shown when no module
''' answers, and the main window's language buttons. They also check that port, addresses, language
''' and acceptance survive a restart, and that the homepage link goes to the desktop opener.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub TermsDialogSwitchesLanguageAndDeclineCloses()
        Using run As New Session()
            Dim terms = run.Await(Function() Program.Forms.LicenseInfoDLG)
            run.Finish(run.Click(Function() terms.ButtonGermanVersion))
            Assert.Equal("Ablehnen", run.UI(Function() terms.DeclineButton.Text))
            Assert.Contains("Bitte beachten!", run.UI(Function() terms.InfoRichTextBox.Text))
            run.Finish(run.Click(Function() terms.ButtonEnglishVersion))
            Assert.Equal("Agreement on Terms and Conditions", run.UI(Function() terms.Text))
            Assert.DoesNotContain("Bitte", run.UI(Function() terms.InfoRichTextBox.Text))
            ' Declining ends the program, so the click is not finished, and AwaitExit waits for
            ' the UI thread instead.
            run.Click(Function() terms.DeclineButton)
            run.AwaitExit()
        End Using
        ' The settings are read after exit, so they show what the declined start left behind.
        Assert.False(MySettings.Default.bLicenseAccepted)
    End Sub

    <Fact>
    Public Sub AcceptOpensMainWindowThatAdvisesWhenNoModuleAnswers()
        Using run As New Session()
            run.AcceptTerms()
            Assert.True(MySettings.Default.bLicenseAccepted)
            ' Without a module, the start shows the communication advice, which lists setting the
            ' serial port among its checks.
            Dim advice = run.CloseMessage()
            Assert.StartsWith("PrinoVio PC: Communication error.", advice)
            Assert.Contains("(7) Set appropriate serial port in application.", advice)
            run.Await(Function() Program.Forms.Main)
        End Using
    End Sub

    <Fact>
    Public Sub LanguageButtonsSwitchMainWindowTexts()
        Using run As New Session()
            run.AcceptTerms()
            run.CloseMessage()
            run.Finish(run.Click(Function() Program.Forms.Main.MIradioButtonLanguageGerman))
            ' iLanguage is 2 for German and 1 for English.
            Assert.Equal(2, MySettings.Default.iLanguage)
            Assert.Equal("Laden", run.UI(Function() Program.Forms.Main.ButtonLoad.Text))
            Assert.Equal("Modulinfo", run.UI(Function() Program.Forms.Main.TabPage5.Text))
            run.Finish(run.Click(Function() Program.Forms.Main.MIradioButtonLanguageEnglish))
            Assert.Equal(1, MySettings.Default.iLanguage)
            Assert.Equal("Scanning bus...", run.UI(Function() Program.Forms.Main.LabelSearching.Text))
        End Using
    End Sub

    <Fact>
    Public Sub ChoicesMadeBeforeExitAreThereOnNextStart()
        ' The port is not saved beforehand, so the port chosen in the window is the one that must
        ' end up saved.
        Using run As New Session("", savePort:=False)
            run.AcceptTerms()
            run.CloseMessage()
            run.UI(Sub()
                       Program.Forms.Main.ComboBoxPort.SelectedItem = Session.Port
                       Program.Forms.Main.NumericUpDownAddressPC.Value = 21
                       Program.Forms.Main.NumericUpDownAddressLS.Value = 12
                   End Sub)
            run.Finish(run.Click(Function() Program.Forms.Main.MIradioButtonLanguageGerman))
            ' The exit button ends the program, and its settings are then checked as it saved
            ' them.
            run.Click(Function() Program.Forms.Main.ButtonExit)
            run.AwaitExit()
        End Using
        ' Reload reads the settings as stored, not as they were held in memory during the run.
        MySettings.Default.Reload()
        Assert.Equal(Session.Port, MySettings.Default.BSMcomPORT)
        Assert.Equal(21D, MySettings.Default.WeldeTiaADDRESS)
        Assert.Equal(12D, MySettings.Default.BSMlsADDRESS)
        Assert.True(MySettings.Default.bLicenseAccepted)

        ' The module answers at 10, but the kept LS address is 12, so the start still reports a
        ' communication error, now in German.
        Using run As New Session("", keepSettings:=True)
            Assert.StartsWith("PrinoVio PC: Kommunikationsfehler.", run.CloseMessage())
            Assert.Equal(Session.Port, run.UI(Function() Program.Forms.Main.ComboBoxPort.SelectedItem))
            Assert.Equal(21D, run.UI(Function() Program.Forms.Main.NumericUpDownAddressPC.Value))
            Assert.Equal(12D, run.UI(Function() Program.Forms.Main.NumericUpDownAddressLS.Value))
            Assert.Equal("Laden", run.UI(Function() Program.Forms.Main.ButtonLoad.Text))
        End Using
    End Sub

    <Fact>
    Public Sub HomepageLinkGoesToTheDesktopOpenerAndTheProgramKeepsRunning()
        ' A stand-in for xdg-open, put first on PATH, records the address that it is given.
        Dim bin = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        Dim opener = IO.Path.Combine(bin, "xdg-open")
        Dim opened = IO.Path.Combine(bin, "opened")
        ' The script writes to a .part file and then renames it, so the test never reads a
        ' half-written file.
        IO.File.WriteAllText(opener, "#!/bin/sh" & vbLf & "echo ""$@"" > """ & opened & ".part"" && mv """ & opened & ".part"" """ & opened & """" & vbLf)
        Diagnostics.Process.Start("chmod", "+x """ & opener & """").WaitForExit()
        Dim path = Environment.GetEnvironmentVariable("PATH")
        ' The directory goes first on PATH, so the program finds this script before any other
        ' xdg-open.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & path)
        Try
            Using run As New Session()
                run.AcceptTerms()
                run.CloseMessage()
                Dim main = run.Await(Function() Program.Forms.Main)
                ' The link's click handler is raised directly through reflection.
                Dim onLinkClicked = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                run.UI(Sub() onLinkClicked.Invoke(main.LinkLabelMI, {New LinkLabelLinkClickedEventArgs(main.LinkLabelMI.Links(0))}))
                run.WaitUntil(Function() IO.File.Exists(opened), "xdg-open was not called")
                ' Trim drops the newline that echo adds.
                Assert.Equal("http://www.prinovio.example", IO.File.ReadAllText(opened).Trim())
                Assert.True(run.UI(Function() main.LinkLabelMI.LinkVisited))
                Assert.True(run.UI(Function() main.Visible))
            End Using
        Finally
            ' PATH is restored and the directory removed even when the test fails.
            Environment.SetEnvironmentVariable("PATH", path)
            IO.Directory.Delete(bin, True)
        End Try
    End Sub

End Class
