''' <summary>
''' Scans every bus address from 0 to 255 with a description request as soon as the dialog's handle
''' exists, and lists each module that answers, so the list is full before the dialog is seen. OK
''' copies the chosen address into the main window's LS address, and Cancel leaves that address as
''' it was.
''' </summary>
Public Class ScanDLG


  Private Sub ScanDLG_HandleCreated(sender As Object, e As System.EventArgs) Handles Me.HandleCreated
    Dim sDescription As String
    Dim iAddress As Integer
    '
    ListViewModules.Items.Clear()
    Main.LabelSearching.Visible = True
    Main.ProgressBarBus.Visible = True
    '
    For iAddress = 0 To 255 Step 1
      Main.ProgressBarBus.Value = iAddress
      Main.ProgressBarBus.Refresh()
      ' The same description request as LoadSystemDataLS, sent to each bus address in turn.
      ClearTX()
      bComTX(const_DMA_PACKET_POSITION) = CType(iAddress, Byte)
      bComTX(const_SMA_PACKET_POSITION) = CType(Main.NumericUpDownAddressPC.Value, Byte)
      bComTX(const_PIB_PACKET_POSITION) = 68 'D (Description)
      bComTX(const_PLN_PACKET_POSITION) = 5
      '
      Try
        SendCOM(2)
      Catch
      End Try
      '
      If bComRX(const_PLN_PACKET_POSITION) >= 6 Then
        sDescription = ""
        Try
          For bDesc = const_DTA_PACKET_POSITION To bComRX(const_PLN_PACKET_POSITION) - 1
            sDescription = sDescription + Chr(bComRX(bDesc))
          Next
        Catch
        End Try
        ListViewModules.Items.Add(CStr(iAddress)).SubItems.Add(sDescription)
      End If
    Next
    '
    If ListViewModules.Items.Count > 0 Then ListViewModules.Items(0).Selected = True
    Main.LabelSearching.Visible = False
    Main.ProgressBarBus.Visible = False

  End Sub

  Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
    ' The selected module becomes the one that Load, Save and the admin dialog talk to.
    If ListViewModules.SelectedItems.Count > 0 Then
      ' The item text was made from the address with CStr, so CDec reads the same number back.
      Main.NumericUpDownAddressLS.Value = CDec(ListViewModules.SelectedItems(0).Text)
    End If
    Me.Close()
  End Sub

  Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
    Me.Close()
  End Sub
End Class
