''' <summary>
''' A license dialog. Accept sets the user setting bLicenseAccepted and closes with OK. Decline
''' closes with Cancel and leaves that flag as it was. The two language buttons write iLanguage and
''' then call SetTermsConditionsLanguage, which also runs once when the window handle is created.
''' </summary>
Public Class LicenseInfoDLG

    Private Sub LicenseInfoDLG_HandleCreated(sender As Object, e As System.EventArgs) Handles Me.HandleCreated


        SetTermsConditionsLanguage()
    End Sub

    Private Sub AcceptButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcceptButton.Click

        ' The flag is set before closing, so it is already recorded when the caller receives OK.
        My.Settings.bLicenseAccepted = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub DeclineButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeclineButton.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub ButtonEnglishVersion_Click(sender As Object, e As System.EventArgs) Handles ButtonEnglishVersion.Click

        ' Stored in the user settings: 1 selects English, 2 German.
        My.Settings.iLanguage = 1

        SetTermsConditionsLanguage()
    End Sub

    Private Sub ButtonGermanVersion_Click(sender As Object, e As System.EventArgs) Handles ButtonGermanVersion.Click

        ' The setting is written before SetTermsConditionsLanguage runs.
        My.Settings.iLanguage = 2

        SetTermsConditionsLanguage()
    End Sub
End Class
