''' <summary>
''' Scans a bus whose module answers at 33 and checks that Cancel keeps the LS address at 10 while
''' OK sets it to 33. After that, Load must reach the module at 33.
''' </summary>
Public Class ScanTests

    <Fact>
    Public Sub ScanListsTheModuleThatOkMakesTheLsAddressAndCancelDoesNot()
        Using run As New Session("--address 33")
            run.AcceptTerms()
            ' The start asks the default address 10, where nothing answers, so its communication
            ' message is closed first.
            run.CloseMessage()
            Dim main = run.Await(Function() Program.Forms.Main)
            For Each choice In {"Cancel", "OK"}
                Dim scanning = run.Click(Function() main.ButtonScan)
                Dim scan = run.Await(Function() Program.Forms.ScanDLG)
                Assert.Equal({"33 LS module"}, run.UI(Function() scan.ListViewModules.Items.Cast(Of ListViewItem)().Select(Function(item) item.Text & " " & item.SubItems(1).Text).ToArray()))
                ' The scan runs while the dialog's handle is created, so by the time the dialog is
                ' visible the progress bar is hidden again.
                Assert.False(run.UI(Function() main.ProgressBarBus.Visible))
                run.Click(Function() If(choice = "OK", scan.OK_Button, scan.Cancel_Button))
                run.Finish(scanning)
                Assert.Equal(If(choice = "OK", 33D, 10D), run.UI(Function() main.NumericUpDownAddressLS.Value))
            Next
            ' Finish fails on any message box, so this Load shows that the module at 33 answered.
            run.Finish(run.Click(Function() main.ButtonLoad))
            Assert.Equal("LS module", run.UI(Function() main.LabelMIdescription.Text))
        End Using
    End Sub

End Class
