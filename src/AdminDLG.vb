''' <summary>
''' Provides an administration dialog that exchanges command packets with a module through the
''' shared buffers bComTX and bComRX, using ClearTX, SendCOM and LoadAllSystemDataLS. Each handler
''' clears the transmit buffer and fills in the module address from Main.NumericUpDownAddressLS, the
''' PC address from Main.NumericUpDownAddressPC, a command letter and a length. It then sends the
''' packet and reads the module's answer out of bComRX, where a successful reply carries the
''' lowercase form of the command letter. Calibrate and Save both reload system data afterwards, and
''' Save checks the reloaded bytes against what it sent.
''' </summary>
Public Class AdminDLG


  ''' <summary>
  ''' The channel labels start as "[not tested]" until Test fills them in, and system data is loaded
  ''' as soon as the window handle exists.
  ''' </summary>
  Private Sub AdminDLG_HandleCreated(sender As Object, e As System.EventArgs) Handles Me.HandleCreated
    LabelChannelValue0.Text = "[not tested]"
    LabelChannelValue1.Text = "[not tested]"
    LabelChannelValue2.Text = "[not tested]"
    LabelChannelValue3.Text = "[not tested]"
    LabelChannelValue4.Text = "[not tested]"
    LabelChannelValue5.Text = "[not tested]"
    LabelChannelValue6.Text = "[not tested]"
    LabelChannelValue7.Text = "[not tested]"
    '
    If LoadAllSystemDataLS() = False Then
      CommunicationErrorMSG()
    End If

  End Sub

  Private Sub Exit_Button_Click(sender As System.Object, e As System.EventArgs) Handles Exit_Button.Click
    DialogResult = Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  ''' <summary>
  ''' Sends command "G" and expects "g" back. System data is reloaded whatever the reply was, so the
  ''' dialog shows the module's values after the attempt. A send exception and a failed reload both
  ''' end in a single communication error message.
  ''' </summary>
  Private Sub Calibrate_Click(sender As System.Object, e As System.EventArgs) Handles Calibrate_Button.Click
    Dim bResult As Boolean

    bResult = True
    ClearTX()
    bComTX(const_DMA_PACKET_POSITION) = Main.NumericUpDownAddressLS.Value
    bComTX(const_SMA_PACKET_POSITION) = Main.NumericUpDownAddressPC.Value
    bComTX(const_PIB_PACKET_POSITION) = Asc("G")
    bComTX(const_PLN_PACKET_POSITION) = 5
    '
    Try
      SendCOM(2)
    Catch
      bResult = False
    End Try

    If bComRX(const_PIB_PACKET_POSITION) <> Asc("g") Then
      MsgBox("Calibration error." & vbNewLine & vbNewLine & "Module did not respond to calibration request and is maybe locked.", MsgBoxStyle.Critical, "Error")
    End If
    '
    ' data retrieval
    '
    If LoadAllSystemDataLS() = False Then
      bResult = False
    End If
    '
    If bResult = False Then
      CommunicationErrorMSG()
    End If

  End Sub

  ''' <summary>
  ''' Sends command "L" with the debug lock, the flight counter, the serial number and seven
  ''' calibration coefficients. It then reloads the system data and checks that the module returns
  ''' the same bytes.
  ''' </summary>
  Private Sub Save_Button_Click(sender As System.Object, e As System.EventArgs) Handles Save_Button.Click
    Dim bValues(constPACKETMAXLEN) As Byte
    Dim bResult As Boolean
    Dim bChanged As Boolean
    Dim iLoop As Integer
    Dim sFlightCounter As String
    '
    bChanged = True
    bResult = True
    ClearTX()
    bComTX(const_DMA_PACKET_POSITION) = Main.NumericUpDownAddressLS.Value
    bComTX(const_SMA_PACKET_POSITION) = Main.NumericUpDownAddressPC.Value
    bComTX(const_PIB_PACKET_POSITION) = Asc("L")
    bComTX(const_PLN_PACKET_POSITION) = 19
    bComTX(const_DTA_PACKET_POSITION + const_DEBUGLOCK_OFFSET) = TextBoxDebugLock.Text
    ' The counter is stored one lower than entered, unless it is already zero. The entered value
    ' comes back if the module rejects the save, so a retry does not lower it again.
    sFlightCounter = TextBoxFlightCounter.Text
    ' Convert.ToUInt16 throws on empty, non-numeric or out-of-range text, and nothing here catches
    ' it.
    If Convert.ToUInt16(TextBoxFlightCounter.Text) > 0 Then
      TextBoxFlightCounter.Text = Convert.ToUInt16(TextBoxFlightCounter.Text) - 1
    End If
    ' The counter goes out high byte first: an entry of 1000 is stored as 999, giving a high byte
    ' of 3 (999 / 256, floored) and a low byte of 231 (999 - 768).
    bComTX(const_DTA_PACKET_POSITION + const_FLIGHTCOUNTER_OFFSET) = Math.Floor(CDbl(TextBoxFlightCounter.Text) / 256)
    bComTX(const_DTA_PACKET_POSITION + const_FLIGHTCOUNTER_OFFSET + 1) = CDbl(TextBoxFlightCounter.Text) - (Math.Floor(CDbl(TextBoxFlightCounter.Text) / 256) * 256)
    ' The serial number text is read as four two-digit hex pairs, so "0A1B2C3D" gives the bytes
    ' 0x0A, 0x1B, 0x2C and 0x3D. Shorter text makes Mid return empty pairs.
    bComTX(const_DTA_PACKET_POSITION + const_SERIALNUMBER_OFFSET + 0) = Val("&H" & Mid(TextBoxSerialNumber.Text, 1, 2))
    bComTX(const_DTA_PACKET_POSITION + const_SERIALNUMBER_OFFSET + 1) = Val("&H" & Mid(TextBoxSerialNumber.Text, 3, 2))
    bComTX(const_DTA_PACKET_POSITION + const_SERIALNUMBER_OFFSET + 2) = Val("&H" & Mid(TextBoxSerialNumber.Text, 5, 2))
    bComTX(const_DTA_PACKET_POSITION + const_SERIALNUMBER_OFFSET + 3) = Val("&H" & Mid(TextBoxSerialNumber.Text, 7, 2))
    bComTX(const_DTA_PACKET_POSITION + const_CALIBRATIONCOEFFICIENTS_OFFSET + 0) = TextBoxCalibrationCoefficient0.Text
    bComTX(const_DTA_PACKET_POSITION + const_CALIBRATIONCOEFFICIENTS_OFFSET + 1) = TextBoxCalibrationCoefficient1.Text
    bComTX(const_DTA_PACKET_POSITION + const_CALIBRATIONCOEFFICIENTS_OFFSET + 2) = TextBoxCalibrationCoefficient2.Text
    bComTX(const_DTA_PACKET_POSITION + const_CALIBRATIONCOEFFICIENTS_OFFSET + 3) = TextBoxCalibrationCoefficient3.Text
    bComTX(const_DTA_PACKET_POSITION + const_CALIBRATIONCOEFFICIENTS_OFFSET + 4) = TextBoxCalibrationCoefficient4.Text
    bComTX(const_DTA_PACKET_POSITION + const_CALIBRATIONCOEFFICIENTS_OFFSET + 5) = TextBoxCalibrationCoefficient5.Text
    bComTX(const_DTA_PACKET_POSITION + const_CALIBRATIONCOEFFICIENTS_OFFSET + 6) = TextBoxCalibrationCoefficient6.Text
    '
    For iLoop = 0 To constPACKETMAXLEN Step 1
      bValues(iLoop) = bComTX(iLoop)
    Next
    ' In the expected readback, bit 0 of the debug lock byte is set on top of whatever was
    ' entered.
    bValues(const_DTA_PACKET_POSITION + const_DEBUGLOCK_OFFSET) = bValues(const_DTA_PACKET_POSITION + const_DEBUGLOCK_OFFSET) Or CByte(1)
    '
    bComFast = False
    Try
      SendCOM(2)
    Catch
      bResult = False
    End Try
    bComFast = True
    '
    If bComRX(const_PIB_PACKET_POSITION) <> Asc("l") Then
      ' The counter text is put back to the value originally entered, so the next attempt starts
      ' from the same number.
      TextBoxFlightCounter.Text = sFlightCounter
      MsgBox("Save and lock error." & vbNewLine & vbNewLine & "Module did not respond to load request of system setup data because it is maybe locked.", MsgBoxStyle.Critical, "Error")
    Else
      ' load system data
      If LoadAllSystemDataLS() = False Then
        bResult = False
      End If
      ' The comparison starts at the data position, so differences in the header bytes are
      ' ignored. It compares against whatever bComRX holds once LoadAllSystemDataLS returns.
      For iLoop = const_DTA_PACKET_POSITION To constPACKETMAXLEN Step 1
        If bValues(iLoop) <> bComRX(iLoop) Then
          bChanged = False
        End If
      Next
      If bChanged = False Then
        MsgBox("Save and lock error." & vbNewLine & vbNewLine & "Returned values do not correspond with data saved:" & vbNewLine & "Repeat flash, calibration, save+lock procedure.", MsgBoxStyle.Critical, "Error")
      End If
    End If
    '
    If bResult = False Then
      CommunicationErrorMSG()
    End If

  End Sub

  ''' <summary>
  ''' Reads eight channels with command "I", sending the channel index as the data byte. It then
  ''' shows each reading, sends command "O", and checks channels 0 to 6 against fixed target
  ''' voltages.
  ''' </summary>
  Private Sub Test_Button_Click(sender As System.Object, e As System.EventArgs) Handles Test_Button.Click
    Dim bResult As Boolean
    Dim bResultWaveform As Boolean
    Dim dCalibration(8) As Double
    Dim iLoop As Integer
    '
    bResult = True
    bResultWaveform = True
    For iLoop = 0 To 7 Step 1
      ClearTX()
      bComTX(const_DMA_PACKET_POSITION) = Main.NumericUpDownAddressLS.Value
      bComTX(const_SMA_PACKET_POSITION) = Main.NumericUpDownAddressPC.Value
      bComTX(const_PIB_PACKET_POSITION) = Asc("I")
      bComTX(const_PLN_PACKET_POSITION) = 6
      bComTX(const_DTA_PACKET_POSITION) = iLoop
      '
      Try
        SendCOM(2)
      Catch
        bResult = False
      End Try
      ' Only a reply with length 7 counts as a reading. Otherwise the channel keeps 0, which later
      ' shows as "[not connected]".
      If bComRX(const_PLN_PACKET_POSITION) <> 7 Then
        bResult = False
      Else
        ' The two data bytes form a 16-bit value with the high byte first, scaled by 0.03. For
        ' example, 0x01 and 0x7A give 378, which becomes 11.34 V.
        dCalibration(iLoop) = 0.03 * ((256 * bComRX(const_DTA_PACKET_POSITION)) + bComRX(const_DTA_PACKET_POSITION + 1))
      End If
    Next

    If (dCalibration(0) > 0.5) And (dCalibration(0) < 27) Then
      LabelChannelValue0.Text = Format(dCalibration(0), "0.00") & " V"
    Else
      LabelChannelValue0.Text = "[not connected]"
    End If
    If (dCalibration(1) > 0.5) And (dCalibration(1) < 27) Then
      ' Channels 1 to 5 show the step from the previous channel's reading, while channels 0, 6 and
      ' 7 show their reading as it is. Only readings strictly between 0.5 and 27 are shown as a
      ' voltage.
      LabelChannelValue1.Text = Format(dCalibration(1) - dCalibration(0), "0.00") & " V"
    Else
      LabelChannelValue1.Text = "[not connected]"
    End If
    If (dCalibration(2) > 0.5) And (dCalibration(2) < 27) Then
      LabelChannelValue2.Text = Format(dCalibration(2) - dCalibration(1), "0.00") & " V"
    Else
      LabelChannelValue2.Text = "[not connected]"
    End If
    If (dCalibration(3) > 0.5) And (dCalibration(3) < 27) Then
      LabelChannelValue3.Text = Format(dCalibration(3) - dCalibration(2), "0.00") & " V"
    Else
      LabelChannelValue3.Text = "[not connected]"
    End If
    If (dCalibration(4) > 0.5) And (dCalibration(4) < 27) Then
      LabelChannelValue4.Text = Format(dCalibration(4) - dCalibration(3), "0.00") & " V"
    Else
      LabelChannelValue4.Text = "[not connected]"
    End If
    If (dCalibration(5) > 0.5) And (dCalibration(5) < 27) Then
      LabelChannelValue5.Text = Format(dCalibration(5) - dCalibration(4), "0.00") & " V"
    Else
      LabelChannelValue5.Text = "[not connected]"
    End If
    If (dCalibration(6) > 0.5) And (dCalibration(6) < 27) Then
      LabelChannelValue6.Text = Format(dCalibration(6), "0.00") & " V"
    Else
      LabelChannelValue6.Text = "[not connected]"
    End If
    If (dCalibration(7) > 0.5) And (dCalibration(7) < 27) Then
      LabelChannelValue7.Text = Format(dCalibration(7), "0.00") & " V"
    Else
      LabelChannelValue7.Text = "[not connected]"
    End If

    ' Command "O" with data byte 16 is sent after the readings. Its reply is not examined, and
    ' only an exception from this send changes bResult.
    ClearTX()
    bComTX(const_DMA_PACKET_POSITION) = Main.NumericUpDownAddressLS.Value
    bComTX(const_SMA_PACKET_POSITION) = Main.NumericUpDownAddressPC.Value
    bComTX(const_PIB_PACKET_POSITION) = Asc("O")
    bComTX(const_PLN_PACKET_POSITION) = 6
    bComTX(const_DTA_PACKET_POSITION) = 16
    '
    Try
      SendCOM(2)
    Catch
      bResult = False
    End Try
    '
    If bResult = False Then
      CommunicationErrorMSG()
    End If
    '
    For iLoop = 0 To 5 Step 1
      ' Channel i must read 3.69 × (i + 1) within ±0.03. For channel 2 that is 11.07, so 11.04 to
      ' 11.10 passes. This check uses the raw readings, not the differences shown on the labels.
      If (dCalibration(iLoop) < ((iLoop * 3.69) - 0.03 + 3.69)) Or (dCalibration(iLoop) > ((iLoop * 3.69) + 0.03 + 3.69)) Then
        bResultWaveform = False
      End If
    Next
    ' bec calibration check
    If (dCalibration(6) < 5.97) Or (dCalibration(6) > 6.03) Then
      bResultWaveform = False
    End If
    If bResultWaveform = False Then
      MsgBox("Calibration check error." & vbNewLine & vbNewLine & "Live view of channels not equivalent to required value.", MsgBoxStyle.Critical, "Error")
    End If
    '
  End Sub
End Class
