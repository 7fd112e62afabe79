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
            run.Click(Function() terms.DeclineButton)
            run.AwaitExit()
        End Using
        Assert.False(MySettings.Default.bLicenseAccepted)
    End Sub

    <Fact>
    Public Sub AcceptOpensMainWindowThatAdvisesWhenNoModuleAnswers()
        Using run As New Session()
            run.AcceptTerms()
            Assert.True(MySettings.Default.bLicenseAccepted)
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
        Using run As New Session("", savePort:=False)
            run.AcceptTerms()
            run.CloseMessage()
            run.UI(Sub()
                       Program.Forms.Main.ComboBoxPort.SelectedItem = Session.Port
                       Program.Forms.Main.NumericUpDownAddressPC.Value = 21
                       Program.Forms.Main.NumericUpDownAddressLS.Value = 12
                   End Sub)
            run.Finish(run.Click(Function() Program.Forms.Main.MIradioButtonLanguageGerman))
            run.Click(Function() Program.Forms.Main.ButtonExit)
            run.AwaitExit()
        End Using
        MySettings.Default.Reload()
        Assert.Equal(Session.Port, MySettings.Default.BSMcomPORT)
        Assert.Equal(21D, MySettings.Default.WeldeTiaADDRESS)
        Assert.Equal(12D, MySettings.Default.BSMlsADDRESS)
        Assert.True(MySettings.Default.bLicenseAccepted)

        Using run As New Session("", keepSettings:=True)
            Assert.StartsWith("PrinoVio PC: Kommunikationsfehler.", run.CloseMessage())
            Assert.Equal(Session.Port, run.UI(Function() Program.Forms.Main.ComboBoxPort.SelectedItem))
            Assert.Equal(21D, run.UI(Function() Program.Forms.Main.NumericUpDownAddressPC.Value))
            Assert.Equal(12D, run.UI(Function() Program.Forms.Main.NumericUpDownAddressLS.Value))
            Assert.Equal("Laden", run.UI(Function() Program.Forms.Main.ButtonLoad.Text))
        End Using
    End Sub

End Class
