' Drives a serial bus link between the desktop UI and a module called LS. Each exchange fills the
' shared bComTX packet with destination address, source address, one command letter, length, a
' zeroed check byte and data. SendCOM writes that packet, checks the echoed copy and collects the
' reply into bComRX, whose length slot it overwrites with the number of bytes read. The read
' functions send header-only packets with the letters S, H, V, D, N or W and judge success by that
' reply length before copying data bytes into the main form or the admin dialog.
' WriteApplicationDataLS validates three voltage thresholds, sends them with R and reads them back
' for comparison. Because every exchange shares the module-level buffers, each request is built
' after ClearTX and its reply used before the next SendCOM; the last two functions set English or
' German texts from My.Settings.iLanguage.
Option Explicit On
Option Infer On
Imports Microsoft.VisualBasic
Imports System.Math
Imports System.Threading

Module MainModule
#Region "Const"
    Public Const bApplicationAdminMode As Boolean = False
    Public Const cApplicationName As String = "PrinoVio PC"
    Public Const iMajorRelease As Int32 = 2
    Public Const iMinorRelease As Int32 = 3
    Public Const iBuildRelease As Int32 = 1                         ' SO DA VERVOLLSTÄNDIGT SICH VERSION ZU XX.XX u.U. = 2.3.1 oder 2.3 oder 2.2.1 etc.
    Public Const cFirmwareVersionSupported As String = "3.2"
    ' COMMUNICATION
    Public Const iComBaudRate As Int32 = 9600
    ''' <summary>
    ''' Milliseconds that SendCOM sleeps between writing a packet and reading the echo, used while
    ''' bComFast is True.
    ''' </summary>
    Public Const iComTimeOut As Int32 = 35          ' Wartezeit nach Senden
    ''' <summary>
    ''' Replaces iComTimeOut as the post-send sleep, in milliseconds, only while bComFast is False,
    ''' which WriteApplicationDataLS sets around its R packet.
    ''' </summary>
    Public Const iComExTimeOut As Int32 = 99        ' LS-ROM Schreibzeit
    ''' <summary>
    ''' Per-byte ReadTimeout in milliseconds. SendCOM ends its reply loop at the first gap longer
    ''' than this, so it takes a reply as complete once the line stays quiet for 4 ms.
    ''' </summary>
    Public Const iComReadTimeOut As Int32 = 4

    ' CONST PACKET POSITION
    Public Const const_DMA_PACKET_POSITION As Int32 = 0
    ''' <summary>
    ''' Byte order of every packet: 0 destination address, 1 source address, 2 command letter, 3
    ''' length, 4 check byte, 5 onward data. In bComRX the length slot is overwritten with the count
    ''' of bytes actually received.
    ''' </summary>
    Public Const const_SMA_PACKET_POSITION As Int32 = 1
    Public Const const_PIB_PACKET_POSITION As Int32 = 2
    Public Const const_PLN_PACKET_POSITION As Int32 = 3
    Public Const const_CHK_PACKET_POSITION As Int32 = 4
    Public Const const_DTA_PACKET_POSITION As Int32 = 5
    ''' <summary>
    ''' Highest index of the packet buffers, so each buffer holds 22 bytes, indices 0 to 21.
    ''' </summary>
    Public Const constPACKETMAXLEN As Int32 = 21

    ' CONSTANT STORAGE SPACE
    ' LS ROM-PIB DATA CONST
    Public Const const_IDLECELLVALUE_OFFSET As Int32 = 0
    ''' <summary>
    ''' Offsets added to const_DTA_PACKET_POSITION for the eight data bytes carried by the R write
    ''' and the W read. The BEC threshold spans two of them, high byte first.
    ''' </summary>
    Public Const const_LOADCELLVALUE_OFFSET As Int32 = 1
    Public Const const_HBECVALUE_OFFSET As Int32 = 2
    Public Const const_LBECVALUE_OFFSET As Int32 = 3
    Public Const const_LOCATINGDELAY_OFFSET As Int32 = 4
    Public Const const_MODULEADDRESS_OFFSET As Int32 = 5
    Public Const const_TERMINALADDRESS_OFFSET As Int32 = 6
    Public Const const_MASTERADDRESS_OFFSET As Int32 = 7

    ' LS RAM-PIB DATA CONST
    Public Const const_DEBUGLOCK_OFFSET As Int32 = 0
    ''' <summary>
    ''' Offsets within the S reply: one debug-lock byte at index 5, a two-byte flight counter (high
    ''' first) at 6 and 7, four serial-number bytes at 8 to 11 and seven calibration bytes at 12 to
    ''' 18, the last index of a 19-byte reply.
    ''' </summary>
    Public Const const_FLIGHTCOUNTER_OFFSET As Int32 = 1
    Public Const const_SERIALNUMBER_OFFSET As Int32 = 3
    Public Const const_CALIBRATIONCOEFFICIENTS_OFFSET As Int32 = 7
#End Region
#Region "Declarations"
    ' COM VARIABLES
    Public bComTX(constPACKETMAXLEN) As Byte            ' Sendepaket
    ''' <summary>
    ''' Echo buffer. SendCOM reads the bytes it just wrote back into here and compares them with
    ''' bComTX.
    ''' </summary>
    Public bComRL(constPACKETMAXLEN) As Byte            ' Real Antwort
    ''' <summary>
    ''' Reply buffer shared by all callers. After SendCOM its length slot holds the count of bytes
    ''' received, not the byte the module sent in that position.
    ''' </summary>
    Public bComRX(constPACKETMAXLEN) As Byte            ' Empfangspaket
    ''' <summary>
    ''' Selects the short (True) or long (False) sleep after sending. SendCOM never resets it, so a
    ''' caller that sets False must set it back.
    ''' </summary>
    Public bComFast As Boolean = True                   ' COM-Sendezeit
#End Region
#Region "COM-functions"
    ''' <summary>
    ''' Zeroes the whole send buffer. Callers rely on this because SendCOM compares all 22 bytes of
    ''' bComTX with the echo, whose unsent tail stays zero. A byte left over from an earlier, longer
    ''' packet would fail that check. Always returns True.
    ''' </summary>
    Public Function ClearTX() As Boolean
        For iClearTX = 0 To constPACKETMAXLEN
            bComTX(iClearTX) = 0
        Next
        Return True
    End Function
    ''' <summary>
    ''' Performs one exchange. It writes the first PLN bytes of bComTX, sleeps, reads the same
    ''' number of echo bytes into bComRL, and then reads the reply into bComRX until a read times
    ''' out. Returns False if any echo byte is missing or differs. The reply itself isn't judged
    ''' here; callers check its length in bComRX. Exceptions from opening or writing the port
    ''' propagate to the caller.
    ''' </summary>
    Public Function SendCOM(ByVal bPRI As Byte) As Boolean
        Dim iWriteReadWait As Int32 = iComTimeOut       ' Zeit zwischen Senden und Lesen
        Dim bTimeOutReturn As Boolean = True
        Dim bReceiving As Boolean = True

        ' The port is opened on every call and released by Using. If the selected port can't be
        ' opened, the exception leaves SendCOM with no reply length, so no earlier reply is taken
        ' for this one.
        bComRX(const_PLN_PACKET_POSITION) = 0
        Dim COMX As IO.Ports.SerialPort = My.Computer.Ports.OpenSerialPort(CType(Main.ComboBoxPort.SelectedItem, String), iComBaudRate, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One)
        Using COMX
            ' Zeroing the check byte here means callers never set it, and the echo comparison
            ' below also expects zero in that position.
            bComTX(const_CHK_PACKET_POSITION) = 0       ' CHK PIB auf Null
            If bComFast = False Then iWriteReadWait = iComExTimeOut             ' bei Lesen des LS-ROMs längere Timeout
            ' At 4 ms per byte, both the echo loop and the reply loop treat a timeout as the end
            ' of the data.
            COMX.ReadTimeout = iComReadTimeOut
            Try
                ' Discards stale input so that old bytes can't be taken for the echo.
                COMX.ReadExisting()                                             ' Eingangspuffer löschen
            Catch Ex As TimeoutException
            End Try
            ' Only PLN bytes go out, for example 5 for a header-only request or 13 for the R
            ' packet with eight data bytes.
            COMX.Write(bComTX, 0, bComTX(const_PLN_PACKET_POSITION))   ' Paket senden
            ' The sleep lets the echo and the reply reach the driver buffer before reading starts.
            ' Since the reply loop stops at the first 4 ms gap, too short a wait cuts the reply
            ' short.
            Thread.Sleep(iWriteReadWait)                                        ' Warten

            ' EMPFANGSPAKET LÖSCHEN
            For iClearRX = 0 To constPACKETMAXLEN                          ' Empfangspakete auf Null setzen
                bComRL(iClearRX) = 0
            Next
            Dim iComRX As Int32 = 0                                                 ' Empfangspuffer löschen

            ' EMPFANGSPAKET SERIELLES ECHO PRÜFEN
            For iScan = 0 To bComTX(const_PLN_PACKET_POSITION) - 1             ' Echo zählen
                ' One read per byte sent. A missing echo byte marks the exchange as failed, but
                ' the loop still tries the remaining bytes, so they aren't later read as reply
                ' data.
                Try
                    bComRL(iScan) = CType(COMX.ReadByte(), Byte)
                    iComRX += 1
                Catch Ex As TimeoutException
                    bTimeOutReturn = False       ' wenn nix predcheck in timeout
                End Try
            Next

            ' Compares the full buffers, not just PLN bytes. Positions past the packet are zero in
            ' both buffers because ClearTX and the clearing loop above set them so. Example: a
            ' correct 5-byte echo leaves bComRL(5) to bComRL(21) at 0, matching the cleared tail
            ' of bComTX.
            For iCheck1 = 0 To constPACKETMAXLEN                           ' Prüfen ob antwort (Echo) genau
                If bComTX(iCheck1) <> bComRL(iCheck1) Then bTimeOutReturn = False
            Next

            '  EMPFANGSPAKET EINLESEN
            For iClearRX = 0 To constPACKETMAXLEN                          ' Empfangspaket löschen
                bComRX(iClearRX) = 0
            Next

            ' Resets the count so the reply is stored from index 0, apart from the echo.
            iComRX = 0

            ' Reads until the first gap longer than the read timeout. The number of bytes stored
            ' becomes the reply length.
            Do While (bReceiving = True)
                Try
                    bComRX(iComRX) = CType(COMX.ReadByte(), Byte)           ' Werte einlesen
                    iComRX += 1
                Catch Ex As TimeoutException                               ' wenn nix predcheck in timeout
                    bReceiving = False
                End Try
            Loop

            ' Replaces whatever the module sent in the length slot with the count actually read.
            ' This count is what every caller tests, for example 19 for a full S reply.
            bComRX(const_PLN_PACKET_POSITION) = CType(iComRX, Byte)               ' Empfangspacketlänge einschreiben
            ' Using disposes the port after this, so the next call can open it again.
            COMX.Close()                                                                ' COM-Port schließen
        End Using
        ' Only the echo result is returned. A missing reply still gives True if the echo was
        ' correct, which is why callers check the length.
        Return bTimeOutReturn
    End Function
    ''' <summary>
    ''' Shows a modal error box with the port name and both bus addresses. The text is German when
    ''' iLanguage is 2 and English otherwise, and it is shorter when no port is selected. Always
    ''' returns the string "True".
    ''' </summary>
    Public Function CommunicationErrorMSG() As String
        If My.Settings.iLanguage = 2 Then
            ' An empty selection also takes this branch, because VB compares a Nothing item with
            ' "" as equal.
            If Main.ComboBoxPort.SelectedItem = "" Then
                MsgBox("Verbindungsfehler!" & vbNewLine & vbNewLine & "Aktuelle serielle Schnittstelle:" & vbTab & "[nicht ausgewählt]" & vbNewLine & "Empfängermoduladresse:" & vbTab & Main.NumericUpDownAddressLS.Value & vbNewLine & "Sendemoduladresse:" & vbTab & vbTab & Main.NumericUpDownAddressPC.Value & vbNewLine + vbNewLine + "Keine Antwort vom Bus mit gegebener Schnittstelle und Adresseinstellung.", MsgBoxStyle.Critical, "Fehler")
            Else
                MsgBox("Verbindungsfehler!" & vbNewLine & vbNewLine & "Aktuelle serielle Schnittstelle:" & vbTab & Main.ComboBoxPort.SelectedItem & vbNewLine & "Empfängermoduladresse:" & vbTab & Main.NumericUpDownAddressLS.Value & vbNewLine & "Sendemoduladresse:" & vbTab & vbTab & Main.NumericUpDownAddressPC.Value & vbNewLine + vbNewLine + "Kommunikationsfehler am Bus mit gegebener Schnittstelle und Adresseinstellung!" + vbNewLine + "Datenübertragung nicht erfolgreich beendet! Risiko von Modulfehlfunktion!" + vbNewLine + "Suchen Sie über die Schaltfläche Suchen nach verfügbaren Modulen und starten Sie erneut.", MsgBoxStyle.Critical, "Fehler")
            End If
        Else
            If Main.ComboBoxPort.SelectedItem = "" Then
                MsgBox("Communication error!" & vbNewLine & vbNewLine & "Current serial port:" & vbTab & vbTab & "[not selected]" & vbNewLine & "Destination module address:" & vbTab & Main.NumericUpDownAddressLS.Value & vbNewLine & "Source module address:" & vbTab & Main.NumericUpDownAddressPC.Value & vbNewLine + vbNewLine + "No reaction on bus with given port and address settings.", MsgBoxStyle.Critical, "Error")
            Else
                MsgBox("Communication error!" & vbNewLine & vbNewLine & "Current serial port:" & vbTab & vbTab & Main.ComboBoxPort.SelectedItem & vbNewLine & "Destination module address:" & vbTab & Main.NumericUpDownAddressLS.Value & vbNewLine & "Source module address:" & vbTab & Main.NumericUpDownAddressPC.Value & vbNewLine + vbNewLine + "Communication failure on bus with given port and address settings!" + vbNewLine + "Data transfer not completed! Risk of module malfunction!" + vbNewLine + "Try scan bus to see available modules and start again.", MsgBoxStyle.Critical, "Error")
            End If
        End If
        Return "True"
    End Function
#End Region
#Region "LS-functions"
    ''' <summary>
    ''' Requests the S data block and fills the admin dialog with its debug lock, flight counter,
    ''' serial number and calibration bytes. The flight counter is the high byte times 256 plus the
    ''' low byte, so 1 and 44 give 300. A reply of any other length than 19 clears bComRX and shows
    ''' the error box, yet the dialog is still filled, so every field then shows zero and the serial
    ''' number shows 00000000. Returns False on a wrong length or a send exception.
    ''' </summary>
    Public Function LoadAllSystemDataLS() As Boolean
        ' RÜCKGABEWERT
        Dim bResult As Boolean = True

        ClearTX()
        ' COM RE-/TX-Packet
        bComTX(const_DMA_PACKET_POSITION) = CType(Main.NumericUpDownAddressLS.Value, Byte)  ' Empfangsadresse
        bComTX(const_SMA_PACKET_POSITION) = CType(Main.NumericUpDownAddressPC.Value, Byte)  ' Sendeadresse
        bComTX(const_PIB_PACKET_POSITION) = 83 ' S (Systemdatafile) 
        ' Length 5 means header only: two addresses, the letter, this length and the check byte.
        bComTX(const_PLN_PACKET_POSITION) = 5

        Try
            ' The echo result is ignored here; only the reply length below decides success.
            SendCOM(2)
        Catch
            bResult = False
        End Try

        ' 19 bytes are 5 header bytes plus 14 data bytes (offsets 0 to 13).
        If bComRX(const_PLN_PACKET_POSITION) <> 19 Then
            bResult = False           ' LS-Antwort ohne Fehler
            For bClearComRX = 0 To constPACKETMAXLEN
                bComRX(bClearComRX) = 0
            Next
        End If

        If Not bResult = True Then CommunicationErrorMSG()

        '*********** ADMIN DLG ***********
        ' DEBUG LOCK
        AdminDLG.TextBoxDebugLock.Text = CType(bComRX(const_DTA_PACKET_POSITION + const_DEBUGLOCK_OFFSET), String)

        ' FLIGHT COUNTER
        AdminDLG.TextBoxFlightCounter.Text = CType(256 * bComRX(const_DTA_PACKET_POSITION + const_FLIGHTCOUNTER_OFFSET) + bComRX(const_DTA_PACKET_POSITION + const_FLIGHTCOUNTER_OFFSET + 1), String)

        ' SERIAL NUMBER
        AdminDLG.TextBoxSerialNumber.Text = ""
        ' The four bytes at indices 8 to 11 become eight hex digits. Hex gives a single digit
        ' below 16, so a 0 is prepended: 0x0A becomes 0A, while 0xA0 stays A0.
        For bSERIALNUMBER = const_DTA_PACKET_POSITION + const_SERIALNUMBER_OFFSET To const_DTA_PACKET_POSITION + const_SERIALNUMBER_OFFSET + 3
            If Len(Hex(bComRX(bSERIALNUMBER))) < 2 Then AdminDLG.TextBoxSerialNumber.Text = AdminDLG.TextBoxSerialNumber.Text + "0"
            AdminDLG.TextBoxSerialNumber.Text = AdminDLG.TextBoxSerialNumber.Text + Hex(bComRX(bSERIALNUMBER))
        Next

        ' CALIBRATION COEFFICIENTS
        AdminDLG.TextBoxCalibrationCoefficient0.Text = CType(bComRX(const_DTA_PACKET_POSITION + const_CALIBRATIONCOEFFICIENTS_OFFSET + 0), String)
        ' The calibration bytes at indices 12 to 18 are shown as plain decimal numbers, with no
        ' scaling.
        AdminDLG.TextBoxCalibrationCoefficient1.Text = CType(bComRX(const_DTA_PACKET_POSITION + const_CALIBRATIONCOEFFICIENTS_OFFSET + 1), String)
        AdminDLG.TextBoxCalibrationCoefficient2.Text = CType(bComRX(const_DTA_PACKET_POSITION + const_CALIBRATIONCOEFFICIENTS_OFFSET + 2), String)
        AdminDLG.TextBoxCalibrationCoefficient3.Text = CType(bComRX(const_DTA_PACKET_POSITION + const_CALIBRATIONCOEFFICIENTS_OFFSET + 3), String)
        AdminDLG.TextBoxCalibrationCoefficient4.Text = CType(bComRX(const_DTA_PACKET_POSITION + const_CALIBRATIONCOEFFICIENTS_OFFSET + 4), String)
        AdminDLG.TextBoxCalibrationCoefficient5.Text = CType(bComRX(const_DTA_PACKET_POSITION + const_CALIBRATIONCOEFFICIENTS_OFFSET + 5), String)
        AdminDLG.TextBoxCalibrationCoefficient6.Text = CType(bComRX(const_DTA_PACKET_POSITION + const_CALIBRATIONCOEFFICIENTS_OFFSET + 6), String)

        Return bResult
    End Function
    ''' <summary>
    ''' Refreshes the module-info tab. It first reads the threshold settings through
    ''' ReadApplicationDataLS, then sends five header-only requests in turn: H, V, D, N and S. Each
    ''' request is rebuilt after ClearTX because the previous exchange leaves its data in the shared
    ''' buffers. Each reply is judged only by its byte count, and a label is rewritten only when
    ''' that count matches, so a failed request leaves the label's earlier text. A swallowed send
    ''' exception still fails the count check, because SendCOM zeroes the length slot first. Returns
    ''' False if any step failed and shows no error box.
    ''' </summary>
    Public Function LoadSystemDataLS() As Boolean
        ' RÜCKGABEWERT
        Dim bResult As Boolean = True

        ' MI-HARDWAREVERSION
        If ReadApplicationDataLS() = False Then
            ' ReadApplicationDataLS returns "True" or "False" as text, which VB converts for the
            ' comparison above.
            bResult = False
        End If

        ClearTX()
        ' COM RE-/TX-Packet
        bComTX(const_DMA_PACKET_POSITION) = CType(Main.NumericUpDownAddressLS.Value, Byte)  ' Empfangsadresse
        bComTX(const_SMA_PACKET_POSITION) = CType(Main.NumericUpDownAddressPC.Value, Byte)  ' Sendeadresse
        bComTX(const_PIB_PACKET_POSITION) = 72 'H (Hardwareversion) 
        bComTX(const_PLN_PACKET_POSITION) = 5

        Try
            SendCOM(2)
        Catch
        End Try

        ' 7 bytes are 5 header bytes plus two data bytes, shown joined by a dot: 2 and 1 give
        ' "2.1".
        If bComRX(const_PLN_PACKET_POSITION) <> 7 Then
            bResult = False           ' LS-Antwort ohne Fehler
        Else
            Main.LabelMIhardware.Text = bComRX(const_DTA_PACKET_POSITION) & "." & bComRX(const_DTA_PACKET_POSITION + 1)
        End If

        ' MI-FIRMWAREVERSION
        ClearTX()
        ' COM RE-/TX-Packet
        bComTX(const_DMA_PACKET_POSITION) = CType(Main.NumericUpDownAddressLS.Value, Byte)  ' Empfangsadresse
        bComTX(const_SMA_PACKET_POSITION) = CType(Main.NumericUpDownAddressPC.Value, Byte)  ' Sendeadresse
        bComTX(const_PIB_PACKET_POSITION) = 86 'V (Firmwareversion) 
        bComTX(const_PLN_PACKET_POSITION) = 5

        Try
            SendCOM(2)
        Catch
        End Try

        ' Same 7-byte shape and display as the hardware-version reply.
        If bComRX(const_PLN_PACKET_POSITION) <> 7 Then
            bResult = False           ' LS-Antwort ohne Fehler
        Else
            Main.LabelMIfirmware.Text = bComRX(const_DTA_PACKET_POSITION) & "." & bComRX(const_DTA_PACKET_POSITION + 1)
        End If

        ' MI-MODULDESCRIPTION
        ClearTX()
        ' COM RE-/TX-Packet
        bComTX(const_DMA_PACKET_POSITION) = CType(Main.NumericUpDownAddressLS.Value, Byte)  ' Empfangsadresse
        bComTX(const_SMA_PACKET_POSITION) = CType(Main.NumericUpDownAddressPC.Value, Byte)  ' Sendeadresse
        bComTX(const_PIB_PACKET_POSITION) = 68 'D (Description)
        bComTX(const_PLN_PACKET_POSITION) = 5

        Try
            SendCOM(2)
        Catch
        End Try

        ' The description has a variable length, with at least one character (6 bytes). Bytes from
        ' index 5 up to the count minus one become characters, so a 12-byte reply gives 7
        ' characters.
        If bComRX(const_PLN_PACKET_POSITION) < 6 Then
            bResult = False           ' LS-Antwort ohne Fehler
        Else
            Main.LabelMIdescription.Text = ""
            ' Any exception while building the text stops the loop and keeps the characters
            ' gathered so far.
            Try
                For bDesc = const_DTA_PACKET_POSITION To bComRX(const_PLN_PACKET_POSITION) - 1
                    Main.LabelMIdescription.Text = Main.LabelMIdescription.Text + Chr(bComRX(bDesc))
                Next
            Catch
            End Try
        End If

        ' MI-SERIALNUMBER
        ClearTX()
        ' COM RE-/TX-Packet
        bComTX(const_DMA_PACKET_POSITION) = CType(Main.NumericUpDownAddressLS.Value, Byte)  ' Empfangsadresse
        bComTX(const_SMA_PACKET_POSITION) = CType(Main.NumericUpDownAddressPC.Value, Byte)  ' Sendeadresse
        bComTX(const_PIB_PACKET_POSITION) = 78 'N (Serialnumber)
        bComTX(const_PLN_PACKET_POSITION) = 5

        Try
            SendCOM(2)
        Catch
        End Try

        ' 9 bytes are the header plus four serial bytes. Each byte is shown as a padded hex pair
        ' followed by a space, for example "0A 1B 2C 3D ".
        If bComRX(const_PLN_PACKET_POSITION) <> 9 Then
            bResult = False           ' LS-Antwort ohne Fehler
        Else
            Main.LabelMIserialnumber.Text = ""
            For bSERIALNUMBER = const_DTA_PACKET_POSITION To bComRX(const_PLN_PACKET_POSITION) - 1
                If Len(Hex(bComRX(bSERIALNUMBER))) < 2 Then Main.LabelMIserialnumber.Text = Main.LabelMIserialnumber.Text + "0"
                Main.LabelMIserialnumber.Text = Main.LabelMIserialnumber.Text + Hex(bComRX(bSERIALNUMBER))
                Main.LabelMIserialnumber.Text = Main.LabelMIserialnumber.Text + " "
            Next
        End If

        ' MI-FLIGHTCOUNTER
        ClearTX()
        ' COM RE-/TX-Packet
        bComTX(const_DMA_PACKET_POSITION) = CType(Main.NumericUpDownAddressLS.Value, Byte)  ' Empfangsadresse
        bComTX(const_SMA_PACKET_POSITION) = CType(Main.NumericUpDownAddressPC.Value, Byte)  ' Sendeadresse
        bComTX(const_PIB_PACKET_POSITION) = 83 ' S (Systemdatafile) 
        bComTX(const_PLN_PACKET_POSITION) = 5

        Try
            SendCOM(2)
        Catch
            bResult = False
        End Try

        ' Same S request as in LoadAllSystemDataLS, but here only the flight counter is used, and
        ' the label keeps its old text when the length is wrong.
        If bComRX(const_PLN_PACKET_POSITION) <> 19 Then
            bResult = False           ' LS-Antwort ohne Fehler
        Else
            ' High byte times 256 plus low byte: 0 and 250 give 250, and 1 and 44 give 300.
            Main.LabelMIflightcounter.Text = CType(256 * bComRX(const_DTA_PACKET_POSITION + const_FLIGHTCOUNTER_OFFSET) + bComRX(const_DTA_PACKET_POSITION + const_FLIGHTCOUNTER_OFFSET + 1), String)
        End If

        Return bResult
    End Function

    ''' <summary>
    ''' Checks the three voltages and then writes the 8 ROM bytes with 'R'. It verifies the write by
    ''' reading them back with 'W'. The result is "True" or "False" as a string. A voltage out of
    ''' range, a failed send, a wrong reply letter, a failed read-back or any byte mismatch gives
    ''' "False".
    ''' </summary>
    Public Function WriteApplicationDataLS() As String
        ' ARRAY COMTX CHECKER
        Dim bComTXcheck(constPACKETMAXLEN) As Byte
        ' RÜCKGABEWERT
        Dim bResult As Boolean = True
        ' Kept apart from bResult so that input errors and transfer errors are tracked separately;
        ' both must stay True for the result "True".
        Dim bWriteVerified As Boolean = True

        '1 CHECKING INPUT
        ' Text that is no number, such as an empty box, gets the same message as a value out of range.
        If Not IsNumeric(Main.TextBoxIdleCell.Text) OrElse (((Main.TextBoxIdleCell.Text / 0.03) < 0) Or ((Main.TextBoxIdleCell.Text / 0.03) > 150)) Then
            ' Dividing the text by 0.03 gives the module's count, and 0 to 150 counts is 0 V to
            ' 4.50 V. Each failing field shows its own message, and all three fields are checked
            ' before anything is sent, so bad input can raise up to three boxes and no packet.
            If My.Settings.iLanguage = 2 Then
                MsgBox("LS-Einstellungsfehler:" + vbNewLine + vbNewLine + "Leerlaufspannungsschwelle muss zwischen 0 V und 4,50 V liegen!", MsgBoxStyle.Critical, "Fehler")
            Else
                MsgBox("LS settings error:" + vbNewLine + vbNewLine + "Idle cell value must be between 0 V and 4.50 V!", MsgBoxStyle.Critical, "Error")
            End If
            bResult = False
        End If

        If Not IsNumeric(Main.TextBoxLoadCell.Text) OrElse (((Main.TextBoxLoadCell.Text / 0.03) < 0) Or ((Main.TextBoxLoadCell.Text / 0.03) > 150)) Then
            If My.Settings.iLanguage = 2 Then
                MsgBox("LS-Einstellungsfehler:" + vbNewLine + vbNewLine + "Lastspannungsschwelle muss zwischen 0 V und 4,50 V liegen!", MsgBoxStyle.Critical, "Fehler")
            Else
                MsgBox("LS settings error:" + vbNewLine + vbNewLine + "Load cell value must be between 0 V and 4.50 V!", MsgBoxStyle.Critical, "Error")
            End If
            bResult = False
        End If

        ' The BEC threshold allows 0 to 300 counts, up to 9.00 V. That needs two bytes, which are
        ' split below.
        If Not IsNumeric(Main.TextBoxBEC.Text) OrElse (((Main.TextBoxBEC.Text / 0.03) < 0) Or ((Main.TextBoxBEC.Text / 0.03) > 300)) Then
            If My.Settings.iLanguage = 2 Then
                MsgBox("LS-Einstellungsfehler:" + vbNewLine + vbNewLine + "BEC-Spannungsschwelle muss zwischen 0 V und 9,00 V liegen!", MsgBoxStyle.Critical, "Fehler")
            Else
                MsgBox("LS settings error:" + vbNewLine + vbNewLine + "BEC value must be between 0 V and 9.00 V!", MsgBoxStyle.Critical, "Error")
            End If
            bResult = False
        End If

        '2 WRITING DATA
        If bResult = True Then

            ' COMTX HAND OVER WERTE
            ClearTX()
            ' COM RE-/TX-Packet
            bComTX(const_DMA_PACKET_POSITION) = CType(Main.NumericUpDownAddressLS.Value, Byte)
            bComTX(const_SMA_PACKET_POSITION) = CType(Main.NumericUpDownAddressPC.Value, Byte)
            ' R carries eight data bytes, so the length is 13: 5 header bytes plus 8 data bytes.
            bComTX(const_PIB_PACKET_POSITION) = 82                                              ' R - ROM PIB/Daten 
            bComTX(const_PLN_PACKET_POSITION) = 13                                              ' PACKETSIZE
            ' CType to Byte rounds to the nearest whole count: 3.30 V / 0.03 gives 110. The range
            ' check above keeps the result within a byte.
            bComTX(const_DTA_PACKET_POSITION + const_IDLECELLVALUE_OFFSET) = CType((Main.TextBoxIdleCell.Text / 0.03), Byte)           ' DATA003
            bComTX(const_DTA_PACKET_POSITION + const_LOADCELLVALUE_OFFSET) = CType((Main.TextBoxLoadCell.Text / 0.03), Byte)           ' DATA004
            ' High byte of the BEC count. 9.00 V gives (9.01 / 0.03) / 256 = 1.17, floored to 1.
            ' The +0.01 keeps a value such as 7.68 V, exactly 256 counts, from landing just under
            ' 256 after the floating-point division and being floored to 0.
            bComTX(const_DTA_PACKET_POSITION + const_HBECVALUE_OFFSET) = CType(Math.Floor((Main.TextBoxBEC.Text + 0.01) / 0.03 / 256), Byte)     ' DATA005 +0.01 aufrundung da Math.Floor
            ' The low byte is the remainder after subtracting 7.68 V (256 × 0.03) per high unit.
            ' 9.00 V gives (9.00 − 7.68) / 0.03 = 44, so the pair 1, 44 reads back as 300 counts,
            ' which is 9.00 V. Values below 7.68 V give a high byte of 0 and a low byte equal to
            ' the whole count: 5.00 V gives 167.
            bComTX(const_DTA_PACKET_POSITION + const_LBECVALUE_OFFSET) = CType((Main.TextBoxBEC.Text - (7.68 * bComTX(const_DTA_PACKET_POSITION + const_HBECVALUE_OFFSET))) / 0.03, Byte) ' DATA006
            ' The spinner values are cast straight to Byte, so their Minimum and Maximum must stay
            ' within 0 to 255 or the cast throws.
            bComTX(const_DTA_PACKET_POSITION + const_LOCATINGDELAY_OFFSET) = CType(Main.NumericUpDownLocating.Value, Byte)                                   ' DATA007
            bComTX(const_DTA_PACKET_POSITION + const_MODULEADDRESS_OFFSET) = CType(Main.NumericUpDownLSaddressSET.Value, Byte)                           ' DATA008
            bComTX(const_DTA_PACKET_POSITION + const_TERMINALADDRESS_OFFSET) = CType(Main.NumericUpDownPCaddressSET.Value, Byte)                         ' DATA009
            bComTX(const_DTA_PACKET_POSITION + const_MASTERADDRESS_OFFSET) = CType(Main.NumericUpDownMASTERaddressSET.Value, Byte)                       ' DATA010
            'Sendepaket sichern
            For bFilling = 0 To constPACKETMAXLEN                                           ' Checking Array füllen
                ' The copy is needed because the read-back below rebuilds bComTX and overwrites
                ' bComRX.
                bComTXcheck(bFilling) = bComTX(bFilling)
            Next

            ' COM TX SENDEN / SPEICHERN
            bComFast = False                        ' langsames Senden
            Try
                If SendCOM(2) = False Then bWriteVerified = False
            Catch
                bWriteVerified = False
            End Try
            ' Restored after the Try, so a thrown SendCOM can't leave later exchanges on the slow
            ' sleep. The reply to R is then expected to carry 114 in its letter position.
            bComFast = True

            ' COM RX CHECKEN
            If bComRX(const_PIB_PACKET_POSITION) <> 114 Then bWriteVerified = False

            ' READING CHECK
            If ReadApplicationDataLS2comRX() = False Then bWriteVerified = False

            ' BY BYTE DATA CHECK
            For bChecking = const_DTA_PACKET_POSITION To constPACKETMAXLEN
                ' Compares the data from index 5 to the end of the buffer; header bytes are not
                ' compared. Bytes past index 12 are zero both in the saved packet and in a 13-byte
                ' reply. Example: idle 110 sent but 109 read back marks the write as unverified.
                If bComTXcheck(bChecking) <> bComRX(bChecking) Then bWriteVerified = False
            Next
        End If

        ' RETURN BOOL
        Return CType(bResult And bWriteVerified, String)
    End Function

    ''' <summary>
    ''' Sends the header-only W request and leaves the reply in bComRX for the caller. A reply of
    ''' any other length than 13 (5 header bytes plus 8 data bytes) clears bComRX, so callers read
    ''' zeros rather than a partial packet. Returns "True" or "False" as text.
    ''' </summary>
    Public Function ReadApplicationDataLS2comRX() As String               ' LLD - (load user defined Data into PC library)
        ' RÜCKGABEWERT
        Dim bResult As Boolean = True

        ClearTX()
        ' COM RE-/TX-Packet
        bComTX(const_DMA_PACKET_POSITION) = CType(Main.NumericUpDownAddressLS.Value, Byte)
        bComTX(const_SMA_PACKET_POSITION) = CType(Main.NumericUpDownAddressPC.Value, Byte)
        bComTX(const_PIB_PACKET_POSITION) = 87                                              ' REEDING ROM/data PIB W
        bComTX(const_PLN_PACKET_POSITION) = 5                                              ' PACKETSIZE

        Try
            SendCOM(2)
        Catch
            bResult = False                             ' geht auf werte anzeigen über aber gibt fehler aus
        End Try

        If bComRX(const_PLN_PACKET_POSITION) <> 13 Then                                ' IF A BAD PACKET RECIVED
            bResult = False

            'DATEN LÖSCHEN
            For bClearComRX = 0 To constPACKETMAXLEN
                bComRX(bClearComRX) = 0
            Next
        End If
        Return CType(bResult, String)
    End Function
    ''' <summary>
    ''' Loads the stored thresholds into the main form's controls, converting counts back to volts
    ''' at 0.03 V each. After a failed read bComRX is all zero, so the boxes show 0.00 and the
    ''' spinners 0.
    ''' </summary>
    Public Function ReadApplicationDataLS() As String               ' LLD - (load user defined Data into PC library)
        ' RÜCKGABEWERT
        Dim bResult As Boolean = True

        If ReadApplicationDataLS2comRX() = False Then bResult = False

        ' For example, 110 counts × 0.03 gives 3.30, formatted with two decimals.
        Main.TextBoxIdleCell.Text = Format(0.03 * bComRX(const_DTA_PACKET_POSITION + const_IDLECELLVALUE_OFFSET), "0.00")
        Main.TextBoxLoadCell.Text = Format(0.03 * bComRX(const_DTA_PACKET_POSITION + const_LOADCELLVALUE_OFFSET), "0.00")
        ' The BEC count is high × 256 + low, so 1 and 44 give 300 counts and 9.00 V.
        Main.TextBoxBEC.Text = Format(0.03 * ((bComRX(const_DTA_PACKET_POSITION + const_HBECVALUE_OFFSET) * 256) + _
              bComRX(const_DTA_PACKET_POSITION + const_LBECVALUE_OFFSET)), "0.00")
        Main.NumericUpDownLocating.Value = bComRX(const_DTA_PACKET_POSITION + const_LOCATINGDELAY_OFFSET)
        ' Setting a NumericUpDown outside its Minimum to Maximum range throws. For the three
        ' addresses this becomes a False result instead of an exception, and the remaining
        ' assignments still run.
        Try
            Main.NumericUpDownLSaddressSET.Value = bComRX(const_DTA_PACKET_POSITION + const_MODULEADDRESS_OFFSET)
        Catch
            bResult = False
        End Try
        Try
            Main.NumericUpDownPCaddressSET.Value = bComRX(const_DTA_PACKET_POSITION + const_TERMINALADDRESS_OFFSET)
        Catch
            bResult = False
        End Try
        Try
            Main.NumericUpDownMASTERaddressSET.Value = bComRX(const_DTA_PACKET_POSITION + const_MASTERADDRESS_OFFSET)
        Catch
            bResult = False
        End Try

        Return CType(bResult, String)
    End Function
#End Region
#Region "Multi Language Framework"
    ''' <summary>
    ''' Rewrites the visible texts of the main form for iLanguage 1 (English) or 2 (German) and
    ''' checks the matching language radio button. Any other value leaves all texts unchanged.
    ''' Always returns True.
    ''' </summary>
    Public Function SetDialogLanguage() As Boolean
        'ENGLISH
        If My.Settings.iLanguage = 1 Then
            'Main Buttons
            Main.ButtonExit.Text = "Exit"
            Main.ButtonScan.Text = "Scan"
            Main.ButtonSave.Text = "Save"
            Main.ButtonLoad.Text = "Load"
            Main.LabelSearching.Text = "Scanning bus..."

            'Main top panel
            Main.LabelBusAddress.Text = "Bus address of module"
            Main.LabelPort1.Text = "Serial port"
            Main.LabelPort2.Text = "connected to bus:"

            'Module Info tab (0)
            Main.TabPage5.Text = "Module Info"
            ' Both buttons are set, so after this call the radio pair matches iLanguage.
            Main.MIradioButtonLanguageEnglish.Checked = True
            Main.MIradioButtonLanguageGerman.Checked = False
            Main.LabelMIlanguageSetting.Text = "Language:"
            Main.MIradioButtonLanguageEnglish.Text = "English"
            Main.MIradioButtonLanguageGerman.Text = "German"
            Main.LabelMIdescriptionLabel.Text = "Module description:"
            Main.LabelMIhardwareLabel.Text = "Hardware version:"
            Main.LabelMIfirmwareLabel.Text = "Firmware version:"
            Main.LabelMIserialnumberLabel.Text = "Serial number:"
            Main.LabelMIflightcounterLabel.Text = "Flight counter:"
            Main.LabelMIinfo1.Text = "The software and PC interface to the PrinoVio bus."
            Main.LabelMIinfo3.Text = "Latest news on the homepage:"
            Main.LabelMIinfo4.Text = "© 2007-2013 by PrinoVio."
            Main.LabelMIinfo5.Text = "All rights reserved."

            'Bus addresses tab (1)
            Main.TabPage4.Text = "Address Settings"
            Main.LabelASaddressLS.Text = "Bus address of LS:"
            Main.LabelLSaddressExplanation.Text = "LS address (stored in saver)"
            Main.LabelASaddressPC.Text = "Bus address of PC:"
            Main.LabelPCaddressExplanation.Text = "PC address (stored in saver)"

            'Limit values tab (2)
            Main.TabPage2.Text = "Limit Values"
            Main.LabelLVidle.Text = "Idle cell voltage threshold:"
            Main.LabelLVidleExplanation1.Text = "Warning if battery never above idle threshold for some time"
            Main.LabelLVidleExplanation2.Text = "(Different from load threshold in PC SW only; Granularity: 0.03 V)"
            Main.LabelLVload.Text = "Load cell voltage threshold:"
            Main.LabelLVloadExplanation1.Text = "Alarm if battery once below load threshold"
            Main.LabelLVloadExplanation2.Text = "(Granularity: 0.03 V)"
            Main.LabelLVbec.Text = "BEC voltage threshold:"
            Main.LabelLVbecExplanation1.Text = "Alarm if BEC supply once below load threshold"
            Main.LabelLVbecExplanation2.Text = "(Enabled if saved by PC SW only; Granularity: 0.03 V)"
            Main.LabelLVlost.Text = "Lost model alarm timer:"
            Main.LabellostModelAlarmUnit.Text = "minutes"
            Main.LabelLVlostmodelExplanation.Text = "Alarm if operation time above threshold"

        End If

        'GERMAN
        If My.Settings.iLanguage = 2 Then
            'Main Buttons
            Main.ButtonExit.Text = "Beenden"
            Main.ButtonScan.Text = "Suchen"
            Main.ButtonSave.Text = "Speichern"
            Main.ButtonLoad.Text = "Laden"
            Main.LabelSearching.Text = "Suche Module..."

            'Main top panel
            Main.LabelBusAddress.Text = "Busadresse des Moduls"
            Main.LabelPort1.Text = "Serielle Schnittstelle"
            Main.LabelPort2.Text = "verbunden mit dem Bus:"

            'Module Info tab (0)
            Main.TabPage5.Text = "Modulinfo"
            ' Mirror of the English branch: German checked, English cleared.
            Main.MIradioButtonLanguageEnglish.Checked = False
            Main.MIradioButtonLanguageGerman.Checked = True
            Main.LabelMIlanguageSetting.Text = "Sprache:"
            Main.MIradioButtonLanguageEnglish.Text = "Englisch"
            Main.MIradioButtonLanguageGerman.Text = "Deutsch"
            Main.LabelMIdescriptionLabel.Text = "Modulbeschreibung:"
            Main.LabelMIhardwareLabel.Text = "Hardware-Version:"
            Main.LabelMIfirmwareLabel.Text = "Firmware-Version:"
            Main.LabelMIserialnumberLabel.Text = "Seriennummer:"
            Main.LabelMIflightcounterLabel.Text = "Flugzähler:"
            Main.LabelMIinfo1.Text = "Die Software und das PC-Interface für den PrinoVio-Bus."
            Main.LabelMIinfo3.Text = "Aktuelle Neuigkeiten auf der Homepage:"
            Main.LabelMIinfo4.Text = "© 2007-2013 bei PrinoVio."
            Main.LabelMIinfo5.Text = "Alle Rechte vorbehalten."

            'Bus addresses tab (1)
            Main.TabPage4.Text = "Adressen"
            Main.LabelASaddressLS.Text = "Busadresse des LS:"
            Main.LabelLSaddressExplanation.Text = "LS-Adresse (gespeichert im Saver)"
            Main.LabelASaddressPC.Text = "Busadresse des PC:"
            Main.LabelPCaddressExplanation.Text = "PC-Adresse (gespeichert im Saver)"

            'Limit values tab (2)
            Main.TabPage2.Text = "Schwellwerte"
            Main.LabelLVidle.Text = "Leerlaufschwelle je Zelle:"
            Main.LabelLVidleExplanation1.Text = "Warnung wenn Akku länger Schwellspannung nicht erreicht"
            Main.LabelLVidleExplanation2.Text = "(Verfügbar nur über PC-Anwendung; Auflösung: 0,03 V)"
            Main.LabelLVload.Text = "Lastschwelle je Zelle:"
            Main.LabelLVloadExplanation1.Text = "Alarm wenn Akkuzelle kurzzeitig unter Lastspannungsschwelle"
            Main.LabelLVloadExplanation2.Text = "(Auflösung: 0,03 V)"
            Main.LabelLVbec.Text = "BEC-Spannungsschwelle:"
            Main.LabelLVbecExplanation1.Text = "Alarm wenn BEC-Spannung kurzzeitig unter Lastschwelle"
            Main.LabelLVbecExplanation2.Text = "(Aktivieren nur über PC-Anwendung; Auflösung: 0,03 V)"
            Main.LabelLVlost.Text = "Ortungsalarm-Auslöseverzögerung:"
            Main.LabellostModelAlarmUnit.Text = "Minuten"
            Main.LabelLVlostmodelExplanation.Text = "Alarm wenn Laufzeit über Grenzwert"
        End If

        Return True
    End Function
    ''' <summary>
    ''' Fills the terms dialog's title, buttons and text for iLanguage 1 or 2, building the text box
    ''' by appending line after line. Any other value leaves the dialog unchanged. Always returns
    ''' True.
    ''' </summary>
    Public Function SetTermsConditionsLanguage() As Boolean
        'ENGLISH
        If My.Settings.iLanguage = 1 Then
            LicenseInfoDLG.Text = "Agreement on Terms and Conditions"
            LicenseInfoDLG.ButtonEnglishVersion.Text = "English Version"
            LicenseInfoDLG.ButtonGermanVersion.Text = "German Version"
            LicenseInfoDLG.AcceptButton.Text = "Accept"
            LicenseInfoDLG.DeclineButton.Text = "Decline"

            ' A plain assignment, not an append: it replaces earlier content, so calling again for
            ' the other language doesn't duplicate the text.
            LicenseInfoDLG.InfoRichTextBox.Text = vbNewLine & "Please Note!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & vbNewLine & "Prerequisite to use this software is the installation of latest BEASTX software and drivers (BEASTX SW bundle for Windows)."
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "Deinstall eventually existing previous versions. Before USB2SYS is connected to PC, install BEASTX software bundle. Execute driver installation in BEASTX program group."
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & vbNewLine & vbNewLine & "Warning!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & vbNewLine & "(1) PrinoVio LS is no warning or supervising system in terms of safety equipment and must be used in models only!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(2) PrinoVio LS must not be connected to batteries continuously!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(3) PrinoVio LS must be protected against humidity, heat and impurities!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(4) PrinoVio LS must be checked for defects and proper function before use!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(5) Connectors must not be shortened or connected to power output of battery back!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(6) Given voltage range must not be exceeded!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(7) PrinoVio beeper must be used only!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(8) Keep beeper away from ear: Sound intensity may damage hearing!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(9) Do not look straight into LED: Light intensity may damage sight!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(10) BEC voltage monitoring and second voltage threshold are enabled by PC setup only!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(11) Delay of lost model alarm can be changed by PC tool only!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(12) External powerful PrinoVio beeper is to be used for bigger models!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & vbNewLine & vbNewLine & "Disclaimer"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & vbNewLine & "The provided software and information was proofed for functionality, accuracy and integrity. However potential mistakes cannot be excluded. We are not responsible for any damage which occurs as a result of this software and content. Do not hesitate to send us any suggestions for improvement."
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & vbNewLine & vbNewLine & "Copyrights"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & vbNewLine & "The actual contents of this software and publication are protected by copyright law. All rights reserved. The contents contain registered trademarks, brands and common names. Although those are not expressly designated as such the safeguarding provisions apply accordingly. PrinoVio and BEASTX are registered trademarks. By using this software, you accept all these terms and conditions."
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine

        End If
        'GERMAN
        If My.Settings.iLanguage = 2 Then
            LicenseInfoDLG.Text = "Vereinbarung der Nutzungsbedingungen"
            LicenseInfoDLG.ButtonEnglishVersion.Text = "Englische Version"
            LicenseInfoDLG.ButtonGermanVersion.Text = "Deutsche Version"
            LicenseInfoDLG.AcceptButton.Text = "Annehmen"
            LicenseInfoDLG.DeclineButton.Text = "Ablehnen"

            ' Same reset as in the English branch before the German lines are appended.
            LicenseInfoDLG.InfoRichTextBox.Text = vbNewLine & "Bitte beachten!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & vbNewLine & "Voraussetzung für die Nutzung dieser Software ist die Installation der aktuellsten BEASTX-Software und Treiber (BEASTX SW-Bundle für Windows)."
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "Deinstallieren Sie eventuell existierende Vorgängerversionen. Bevor USB2SYS mit dem PC verbunden wird, muss das BEASTX-Software-Bundle installiert sein. Führen Sie die Treiber-Installation in der BEASTX-Programmgruppe aus."
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & vbNewLine & vbNewLine & "Warnung!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & vbNewLine & "(1) PrinoVio LS ist kein Warn- oder Überwachungssystem im Sinne von Sicherheitseinrichtungen und darf nur in Modellen eingesetzt werden!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(2) Der PrinoVio LS darf nicht dauernd mit Akkus verbunden sein!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(3) Der PrinoVio LS muss von Feuchtigkeit, Hitzequellen und Fremdstoffen ferngehalten werden!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(4) Der PrinoVio LS ist vor dem Einsatz auf eventuelle Beschädigungen und ordnungsgemäßer Funktion zu überprüfen!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(5) Die Anschlusspins dürfen nicht kurzgeschlossen oder mit den Leistungsanschlüssen des Flugakkus in Kontakt kommen!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(6) Die angegebenen Spannungsbereiche dürfen nicht überschritten werden!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(7) Es dürfen nur PrinoVio Signalgeber verwendet werden!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(8) Nicht die Signalgeber ans Ohr halten: die extreme Lautstärke kann das Hörvermögen beeinträchtigen!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(9) Nicht in die LED schauen: die extreme Helligkeit kann das Sehvermögen beeinträchtigen!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(10) Die BEC-Spannungsüberwachung und die zweite Spannungsschwelle werden nur nach Programmierung über die PC-Anwendung eingeschaltet!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(11) Die Auslöseverzögerung des Ortungsalarms lässt sich nur über die PC-Anwendung verändern!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & "(12) Für größere Modelle ist der externe laute PrinoVio Signalgeber zu verwenden!"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & vbNewLine & vbNewLine & "Haftungsausschluss"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & vbNewLine & "Die bereitgestellte Anwendung und alle enthaltenen Informationen wurden hinsichtlich Funktionalität, Richtigkeit und Vollständigkeit mit größter Sorgfalt kontrolliert. Eventuelle Fehler sind dennoch nicht auszuschließen. Wir können daher nicht für Schäden haftbar gemacht werden, die in Zusammenhang mit der Verwendung stehen. Für Verbesserungsvorschläge sind wir allen Einsendern dankbar."
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & vbNewLine & vbNewLine & "Urheberrechte"
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine & vbNewLine & "Dieses Anwendungspaket ist urheberrechtlich geschützt. Alle Rechte vorbehalten. Die vorliegenden Inhalte enthalten eingetragene Handelsnamen, Warenzeichen und Gebrauchsnamen. Auch wenn diese nicht als solche gekennzeichnet sind, gelten die entsprechenden Schutzbestimmungen. PrinoVio und BEASTX sind eingetragene Marken. Mit Verwendung dieses Anwendungspakets akzeptieren Sie diese Nutzungsbedingungen."
            LicenseInfoDLG.InfoRichTextBox.Text = LicenseInfoDLG.InfoRichTextBox.Text & vbNewLine

        End If
        Return True
    End Function

#End Region
End Module
