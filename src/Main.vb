Public Class Main

    ''' <summary>
    ''' Startup order matters: addresses and port must be restored before LoadSystemDataLS, and the
    ''' firmware check reads the label that the load fills in.
    ''' </summary>
    Private Sub Main_HandleCreated(sender As Object, e As System.EventArgs) Handles Me.HandleCreated

        'Set default language to English
        If My.Settings.iLanguage = 0 Then
            ' Zero means no language has been chosen yet. Messages use German only for 2 and
            ' English for any other value.
            My.Settings.iLanguage = 1
        End If

        'Show license dialog if not accepted so far
        If Not My.Settings.bLicenseAccepted Then
            ' The dialog is modal, and the setting is tested again below once it closes.
            LicenseInfoDLG.ShowDialog()
        End If

        'Close application when license not accepted
        If Not My.Settings.bLicenseAccepted Then
            Application.Exit()
            ' Exit closes only the forms that have been active, which this one has not been yet, so
            ' it is closed as soon as it is shown. The same holds for the firmware check below.
            BeginInvoke(New MethodInvoker(AddressOf Close))
        End If

        'Set default setting from application settings
        NumericUpDownAddressPC.Value = My.Settings.WeldeTiaADDRESS
        NumericUpDownAddressLS.Value = My.Settings.BSMlsADDRESS

        'Set available serial ports
        Dim sCOMportNew As String
        ComboBoxPort.Items.Clear()
        For Each sCOMportNew In My.Computer.Ports.SerialPortNames
            ComboBoxPort.Items.Add(sCOMportNew)
        Next sCOMportNew
        ' Ports are listed first because SelectedItem can only pick an entry already in the list.
        ComboBoxPort.SelectedItem = My.Settings.BSMcomPORT

        'Set version information
        LabelMIpcVersion.Text = cApplicationName & " " & iMajorRelease & "." & iMinorRelease & "." & iBuildRelease

        'Read module information from LS to verify that operation is possible
        If LoadSystemDataLS() = False Then
            'Communication error detected
            If My.Settings.iLanguage = 2 Then
                MsgBox("PrinoVio PC: Kommunikationsfehler." & vbCrLf & vbCrLf &
                       "Bitte die Durchführung folgender Schritte sicherstellen:" & vbCrLf &
                       "(1) Installation aktueller BEASTX-Software und Treiber." & vbCrLf &
                       "(2) Verbinden des USB2SYS-Interfaces mit einer freien USB-Schnittstelle." & vbCrLf &
                       "(3) Verbinden des LS über die Balancer-Schnittstelle mit dem Flugakku." & vbCrLf &
                       "(4) Abwarten der Signalisierung am LS." & vbCrLf &
                       "(5) Verbinden des LS mit dem USB2SYS-Interface." & vbCrLf &
                       "(6) Starten der PC-Anwendung." & vbCrLf &
                       "(7) Auswahl der korrekten seriellen Schnittstelle in der PC-Anwendung." & vbCrLf &
                       "(8) Drücken der Laden-Taste in der PC-Anwendung." & vbCrLf & vbCrLf &
                       "Für die Erstinbetriebnahme sollten die voreingestellten Moduladressen nicht geändert werden." & vbCrLf &
                       "Weitere Details in der Anleitung.", vbCritical + vbOKOnly, "Fehler")
            Else
                MsgBox("PrinoVio PC: Communication error." & vbCrLf & vbCrLf &
                       "Please make sure these steps were followed:" & vbCrLf &
                       "(1) Make sure that latest BEASTX software and drivers are installed." & vbCrLf &
                       "(2) Connect USB2SYS interface to a free USB port." & vbCrLf &
                       "(3) Connect LS with balancer port to akku pack." & vbCrLf &
                       "(4) Wait for LS signalling." & vbCrLf &
                       "(5) Connect LS to USB2SYS interface." & vbCrLf &
                       "(6) Start application." & vbCrLf &
                       "(7) Set appropriate serial port in application." & vbCrLf &
                       "(8) Press load button in application." & vbCrLf & vbCrLf &
                       "For initial setup, the default address settings shall not be changed." & vbCrLf &
                       "Please see details in manual.", vbCritical + vbOKOnly, "Error")
            End If

        'Also test if the LS has the expected firmware version. Otherwise, errors may occur.
        ElseIf cFirmwareVersionSupported <> LabelMIfirmware.Text Then
            'Firmware version may not be supported
            If My.Settings.iLanguage = 2 Then
                MsgBox("PrinoVio PC: Fehler gefunden." & vbCrLf & vbCrLf &
                       "Erkannte Firmware-Version " & LabelMIfirmware.Text & " wird nicht unterstützt: PC-Anwendung wird geschlossen." & vbCrLf & vbCrLf &
                       "Bitte Details in der Anleitung beachten oder eine passende Version herunter laden von: www.prinovio.example.", vbCritical + vbOKOnly, "Fehler")
            Else
                ' This check runs only after a successful load. It compares the label text exactly
                ' with "3.2", so a failed read leaving "[not available]" never reaches here.
                MsgBox("PrinoVio PC: Error found." & vbCrLf & vbCrLf &
                       "Detected firmware version " & LabelMIfirmware.Text & " is not supported: Application is closed." & vbCrLf & vbCrLf &
                       "Please see details in manual or download appropriate version from: www.prinovio.example.", vbCritical + vbOKOnly, "Error")
            End If
            Application.Exit()
            BeginInvoke(New MethodInvoker(AddressOf Close))
        End If

        'Hide advanced functions that should not be modified by end user
        ButtonAdmin.Visible = False
        ' These are hidden on every start, after the module data has been loaded.
        LabelASaddressMASTER.Visible = False
        NumericUpDownMASTERaddressSET.Visible = False
        LabelMASTERaddressExplanation.Visible = False
        LabelSSlogger.Visible = False
        CheckBoxSSlogger.Visible = False
        LabelSSflash.Visible = False
        CheckBoxSSflash.Visible = False

        'Set language
        SetDialogLanguage()

    End Sub

    Private Sub Main_HandleDestroyed(sender As Object, e As System.EventArgs) Handles Me.HandleDestroyed

        'Save last settings
        If ComboBoxPort.SelectedItem <> "" Then My.Settings.BSMcomPORT = ComboBoxPort.SelectedItem
        ' The Decimal values go straight into the settings that the next start uses for the
        ' addresses.
        My.Settings.WeldeTiaADDRESS = NumericUpDownAddressPC.Value
        My.Settings.BSMlsADDRESS = NumericUpDownAddressLS.Value

    End Sub

    Private Sub ButtonLoad_Click(sender As System.Object, e As System.EventArgs) Handles ButtonLoad.Click

        'Read data from LS
        If LoadSystemDataLS() = False Then CommunicationErrorMSG()

    End Sub

    Private Sub ButtonExit_Click(sender As System.Object, e As System.EventArgs) Handles ButtonExit.Click

        'Close application
        Application.Exit()

    End Sub

    Private Sub ButtonAdmin_Click(sender As System.Object, e As System.EventArgs) Handles ButtonAdmin.Click

        'Show admin dialog
        AdminDLG.ShowDialog()

    End Sub

    Private Sub ButtonSave_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSave.Click

        'Save data to LS
        Dim bSuccess As Boolean = True
        ' The write is followed by a read-back only when the write succeeds, so the form then
        ' shows what the module holds. Either failure gives the same error message.
        If Not CBool(WriteApplicationDataLS()) Then
            bSuccess = False
        ElseIf Not CBool(ReadApplicationDataLS()) Then
            bSuccess = False
        End If

        'Error detected
        If bSuccess = False Then CommunicationErrorMSG()

    End Sub

    Private Sub LinkLabelMI_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelMI.LinkClicked

        'Mark link as visited and open link
        LinkLabelMI.LinkVisited = True
        Try
            Call System.Diagnostics.Process.Start("http://www.prinovio.example")
        Catch Ex As System.ComponentModel.Win32Exception
            Call System.Diagnostics.Process.Start("xdg-open", "http://www.prinovio.example")
        End Try

    End Sub

    ''' <summary>
    ''' The wait cursor covers only the time the modal scan dialog is open.
    ''' </summary>
    Private Sub ButtonScan_Click(sender As System.Object, e As System.EventArgs) Handles ButtonScan.Click

        'Set wait cursor
        Cursor = Cursors.WaitCursor

        'Open scanning dialog
        ScanDLG.ShowDialog()

        'Set default cursor
        Cursor = Cursors.Default

    End Sub
    Private Sub MIradioButtonLanguageEnglish_Click(sender As Object, e As EventArgs) Handles MIradioButtonLanguageEnglish.Click

        'Set language to english
        My.Settings.iLanguage = 1
        ' The setting is stored first. SetDialogLanguage takes no argument, so the choice reaches
        ' it only through the setting.
        SetDialogLanguage()

    End Sub

    Private Sub MIradioButtonLanguageGerman_Click(sender As Object, e As EventArgs) Handles MIradioButtonLanguageGerman.Click

        'Set language to german
        My.Settings.iLanguage = 2
        SetDialogLanguage()

    End Sub

End Class
