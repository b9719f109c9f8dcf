' Handles control events on the reader demo form. Stopping scan mode packs the scan options from
' the form into an 11-byte array and sends it with StaticClassReaderA.SetScanMode. Choosing a
' parse or modulation option sends a single mode byte with SetParseMode. Both calls use the shared
' readerAddr and portIndex, and each result is logged through AddCmdLog. The other handlers accept
' only hex keystrokes in the input boxes, and turn buttons and groups on or off as selections
' change.
Imports System.Text
Imports ReaderA

Partial Public Class FrmDL810DemoEN
    Inherits System.Windows.Forms.Form

    Private WithEvents btnUserWriteSingleBlock As System.Windows.Forms.Button
    Private WithEvents btnUserReadSingleBlock As System.Windows.Forms.Button

    ''' <summary>
    ''' The timer stops first, so it cannot run while the command is being built and sent. On
    ''' failure it is turned back on.
    ''' </summary>
    Private Sub btnStopScanMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopScanMode.Click
        Dim btScanParam As Byte()
        Dim returnValue As Integer
        ReDim btScanParam(10)

        returnValue = communicationErr
        timerScanMode.Enabled = False
        btScanParam(0) = 0
        ' Byte 1 holds one flag per option, from bit 0 to bit 7. For example, address, UID and
        ' buzzer give &H01 Or &H02 Or &H40 = &H43. Each Else branch clears its own bit with a mask
        ' that has every other bit set.
        If rdbScanModeWithComAddr.Checked Then
            btScanParam(1) = &H1
        Else
            btScanParam(1) = &H0
        End If

        If rdbScanModeWithUID.Checked Then
            btScanParam(1) = btScanParam(1) Or &H2
        Else
            btScanParam(1) = btScanParam(1) And &HFD
        End If

        If rdbScanModeIncludeSpecifyBlock.Checked Then
            btScanParam(1) = btScanParam(1) Or &H4
        Else
            btScanParam(1) = btScanParam(1) And &HFB
        End If

        If rdbScanModeWithSecWord.Checked Then
            btScanParam(1) = btScanParam(1) Or &H8
        Else
            btScanParam(1) = btScanParam(1) And &HF7
        End If

        If rdbScanModeHex.Checked Then
            btScanParam(1) = btScanParam(1) Or &H10
        Else
            btScanParam(1) = btScanParam(1) And &HEF
        End If

        If rdbScanModeSwitchRF.Checked Then
            btScanParam(1) = btScanParam(1) Or &H20
        Else
            btScanParam(1) = btScanParam(1) And &HDF
        End If

        If rdbScanModeBuzzerOn.Checked Then
            btScanParam(1) = btScanParam(1) Or &H40
        Else
            btScanParam(1) = btScanParam(1) And &HBF
        End If

        If rdbScanModeLedFlicker.Checked Then
            btScanParam(1) = btScanParam(1) Or &H80
        Else
            btScanParam(1) = btScanParam(1) And &H7F
        End If


        ' Each list needs a selection. SelectedIndex is -1 otherwise, and -1 does not fit a Byte,
        ' which throws OverflowException.
        btScanParam(2) = cbbScanModeStartBlock.SelectedIndex
        btScanParam(3) = cbbScanModeBlockCount.SelectedIndex
        btScanParam(4) = cbbScanModeStartByte.SelectedIndex
        btScanParam(5) = cbbScanModeByteCount.SelectedIndex

        If ckbScanModeCoustomSpaceMark.Checked = False Then
            ' The preset mark is sent one-hot, so index 3 gives &H08. The index must stay under 8
            ' or the Byte overflows.
            btScanParam(6) = &H1 << cbbScanModeSpaceMark.SelectedIndex
        Else
            ' &H80 marks a custom separator, and the byte that follows holds its character.
            btScanParam(6) = &H80

            ' This takes the first byte of the ASCII encoding, so empty text throws. Characters
            ' outside ASCII encode as "?".
            btScanParam(7) = ASCIIEncoding.ASCII.GetBytes(tbScanModeCoustomSpaceMark.Text)(0)
        End If

        If ckbScanModeCoustomEndMark.Checked = False Then
            ' The end mark follows the same layout as the separator: a one-hot preset in byte 8,
            ' or &H80 with the custom character in byte 9.
            btScanParam(8) = &H1 << cbbScanModeEndMark.SelectedIndex
        Else
            btScanParam(8) = &H80

            btScanParam(9) = ASCIIEncoding.ASCII.GetBytes(tbScanModeCoustomEndMark.Text)(0)
        End If
        btScanParam(10) = 0
        ' A zero return means success. The form then leaves scan mode, and the settings group can
        ' be edited again.
        returnValue = StaticClassReaderA.SetScanMode(readerAddr, btScanParam, portIndex)
        If returnValue = 0 Then
            fIsScanMode = False

            timerScanMode.Enabled = False

            btnStopScanMode.Enabled = False
            btnStartScanMode.Enabled = True

            btnDisplayOn.Enabled = False
            btnDisplayOff.Enabled = False
            gbpScanModeSetting.Enabled = True
        Else
            timerScanMode.Enabled = True
            fIsScanMode = False
        End If

        AddCmdLog("ExitScanMode", returnValue)
    End Sub

    ''' <summary>
    ''' Picking a block number enables the block buttons, which need a block to work on.
    ''' </summary>
    Private Sub cbbUserBlockNumber_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbUserBlockNumber.SelectedIndexChanged
        btnUserReadSingleBlock.Enabled = True
        btnUserWriteSingleBlock.Enabled = True
        btnUserReadMultiBlock.Enabled = True
    End Sub

    Private Sub cbbBlockNumToOperation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbBlockNumToOperation.SelectedIndexChanged
        btnReadSingleBlock.Enabled = True
        btnWriteSingleBlock.Enabled = True
        btnReadMultiBlock.Enabled = True
        btnLcokBlock.Enabled = True
    End Sub

    Private Sub tbReaderAddr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles tbReaderAddr.KeyPress, tbUserDataToWrite.KeyPress, _
    tbDataToWrite.KeyPress, tbDSFID.KeyPress, tbAddressToWrite.KeyPress, tbAFI.KeyPress, tbUserAFI.KeyPress
        ' This filter allows only hex digits and backspace. ToUpper lets lowercase letters
        ' through, but they stay lowercase in the box. Setting Handled to True drops the key.
        If ("0123456789ABCDEF" & vbBack).IndexOf(Char.ToUpper(e.KeyChar)) < 0 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub tbCmdTransparentRead_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles tbCmdTransparentRead.KeyPress, tbCmdTransparentWrite.KeyPress, tbCmdTransparentSpecifyResponeTime.KeyPress
        ' This filter also allows a space, so hex bytes can be typed in separate groups.
        If ("0123456789ABCDEF" & vbBack & " ").IndexOf(Char.ToUpper(e.KeyChar)) < 0 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all four radio buttons. The mode byte is rebuilt from both groups each
    ''' time, whichever button was clicked.
    ''' </summary>
    Private Sub rdbModulation100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles rdbParseModeWPPM.Click, rdbParseModeDPPM.Click, rdbModulation100.Click, rdbModulation10.Click
        Dim returnValue As Integer

        Dim parseMode As Byte
        ' Bit 7 selects 100% modulation and bit 0 selects DPPM. DPPM with 100% gives &H81. If no
        ' pair matches, parseMode keeps its default of 0.
        If rdbParseModeDPPM.Checked = True And rdbModulation10.Checked = True Then
            parseMode = 1
        ElseIf rdbParseModeDPPM.Checked = True And rdbModulation100.Checked = True Then
            parseMode = &H81
        ElseIf rdbParseModeWPPM.Checked = True And rdbModulation10.Checked = True Then
            parseMode = 0
        ElseIf rdbParseModeWPPM.Checked = True And rdbModulation100.Checked = True Then
            parseMode = &H80
        End If

        returnValue = StaticClassReaderA.SetParseMode(readerAddr, parseMode, portIndex)

        ' On success, the clicked option is disabled and its partner is enabled, so the mode that
        ' is already active cannot be sent again.
        If returnValue = 0 Then
            If sender Is rdbParseModeDPPM Then
                rdbParseModeDPPM.Enabled = False
                rdbParseModeWPPM.Enabled = True
            ElseIf sender Is rdbParseModeWPPM Then
                rdbParseModeDPPM.Enabled = True
                rdbParseModeWPPM.Enabled = False
            ElseIf sender Is rdbModulation10 Then
                rdbModulation10.Enabled = False
                rdbModulation100.Enabled = True
            ElseIf sender Is rdbModulation100 Then
                rdbModulation10.Enabled = True
                rdbModulation100.Enabled = False
            End If
        End If
        AddCmdLog("SetParseMode", returnValue)
    End Sub

    Private Sub cbbUIDListforInfo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbUIDListforInfo.SelectedIndexChanged
        ' The system info button is enabled unless the reader type box reads "DL810_01Lite".
        If tbReaderInfoType.Text <> "DL810_01Lite" And tbReaderInfoType.Text <> "DL810_01Lite" Then
            btnGetSystemInfo.Enabled = True
        End If
        gbpOtherCmd.Enabled = True
    End Sub

    Private Sub cbbWriteType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbWriteType.SelectedIndexChanged
        ' An empty write type list disables the AFI and DSFID groups and the system info button.
        If cbbWriteType.Items.Count = 0 Then
            gbpAFI.Enabled = False
            gbpDSFID.Enabled = False
            btnGetSystemInfo.Enabled = False
        Else
            gbpAFI.Enabled = True
            gbpDSFID.Enabled = True
            btnGetSystemInfo.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Select mode turns off the UID list. Both address modes turn it on.
    ''' </summary>
    Private Sub rdbSelectMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbSelectMode.Click
        cbbUIDListforInfo.Enabled = False
    End Sub

    Private Sub rdbAddressMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbAddressMode.Click
        cbbUIDListforInfo.Enabled = True
    End Sub

    Private Sub rdbNonAddressMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbNonAddressMode.Click
        cbbUIDListforInfo.Enabled = True
    End Sub

End Class
