' Implements the reader-level commands of the demo form: opening and closing serial ports,
' querying reader information, changing the reader address, and reading or setting outputs,
' inputs, relay, antenna and receive-channel state through StaticClassReaderA. The shared fields
' readerAddr and portIndex carry the selected reader and port into every command call, so a port
' must be opened and selected before the other buttons reach a reader. Selecting an entry in the
' opened-port list sets both fields and re-runs btnGetReaderInfo_Click, which rebuilds the tabs
' and controls for the reported model. Each command ends by writing its result code as text to the
' status bar through AddCmdLog.
Imports ReaderA
Partial Public Class FrmDL810DemoEN
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Queries the reader and, on success, fills the info boxes, restores the optional tabs, runs
    ''' the model-specific enabling routine, reads the parse mode where supported and relabels the
    ''' output controls. It is also called with Nothing arguments after a port is selected and after
    ''' the address is rewritten, so it must not depend on sender or e.
    ''' </summary>
    Private Sub btnGetReaderInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetReaderInfo.Click

        If tbReaderAddr.Text = "" Then
            MessageBox.Show("Input ReaderAddress", "Information")
            Exit Sub
        End If

        ' The text is read as hex, so "1A" becomes "&H1A", which is 26. Text that is not hex, or
        ' is above FF, makes CByte throw.
        readerAddr = CByte("&H" + tbReaderAddr.Text)
        ' verInfo, readerType, trType and inventoryScanTime are read below as the reader's
        ' version, type code, protocol bytes and scan time once this call reports success.
        Dim result As Integer = StaticClassReaderA.GetReaderInformation(readerAddr, verInfo, readerType, trType, inventoryScanTime, portIndex)


        ' The boxes are cleared before the result is checked, so a failed query leaves them empty
        ' instead of showing the previous reader's data.
        tbReaderInfoInventoryScanTime.Clear()
        tbReaderInfoProtocol.Clear()
        tbReaderInfoType.Clear()
        tbReaderInfoVersion.Clear()
        tbReadInfoAddr.Clear()
        If result = 0 Then
            ' Hex gives no leading zero, so address 5 shows as "5" and is padded to "05".
            tbReadInfoAddr.Text = Hex(readerAddr).PadLeft(2, "0")
            ' The major number is padded on the left and the minor on the right, so verInfo {6, 1}
            ' shows as "06.10".
            tbReaderInfoVersion.Text = verInfo(0).ToString().PadLeft(2, "0") + "." + verInfo(1).ToString().PadRight(2, "0")
            tbReaderInfoInventoryScanTime.Text = inventoryScanTime.ToString()
            tbReaderInfoType.Text = GetReaderType(readerType)
            ' The protocol box is filled only when the second protocol byte equals 8; any other
            ' value leaves it empty.
            If (trType(1) = &H8) Then
                tbReaderInfoProtocol.Text = "ISO/IEC 15693"
            End If

            ' Tabs removed earlier (the transparent-command tab can be removed further down) are
            ' put back at fixed positions 1 to 4. Inserting in increasing order lets each tab land
            ' after the previous one.
            If TabControl1.TabPages.IndexOf(tpTestMode) < 0 Then
                TabControl1.TabPages.Insert(1, tpTestMode)
            End If
            If TabControl1.TabPages.IndexOf(tpScanMode) < 0 Then
                TabControl1.TabPages.Insert(2, tpScanMode)
            End If
            If TabControl1.TabPages.IndexOf(tpCustomizeBlockLength) < 0 Then
                TabControl1.TabPages.Insert(3, tpCustomizeBlockLength)
            End If
            If TabControl1.TabPages.IndexOf(tpTransparentCmd) < 0 Then
                TabControl1.TabPages.Insert(4, tpTransparentCmd)
            End If

            '''' Special Process On Some Reader '''''''''''''''''
            Select Case tbReaderInfoType.Text
                ' The model name produced by GetReaderType picks the enabling routine. Names with
                ' no case here, such as "DL810_38" or an empty string for an unknown code, get no
                ' model-specific enabling. The 92T, 92A, 02T and 02A models also disable the
                ' antenna 3 and 4 options before their routine runs.
                Case "DL810_37"
                    DL810_37SREnable()
                    Exit Select
                Case "DL810_36", "DL810_36SC", "DL810_36CF"
                    DL810_36SREnable()
                    Exit Select
                Case "DL810_96A", "DL810_96"
                    DL810_96AEnable()
                    Exit Select
                Case "DL810_93T", "DL810_93T"
                    DL810_93TEnanle()
                    Exit Select
                Case "DL810_92T", "DL810_92T"
                    rbANT3.Enabled = False
                    rbANT4.Enabled = False
                    DL810_92TEnanle()
                    Exit Select
                Case "DL810_91T", "DL810_91T"
                    DL810_91TEnanle()
                    Exit Select
                Case "DL810_93A", "DL810_93A"
                    DL810_93AEnable()
                    Exit Select
                Case "DL810_92A", "DL810_92A"
                    rbANT3.Enabled = False
                    rbANT4.Enabled = False
                    DL810_92AEnable()
                    Exit Select
                Case "DL810_91F", "DL810_91F"
                    DL810_91FEnable()
                    Exit Select
                Case "DL810_91", "DL810_91"
                    DL810_91Enable()
                    Exit Select
                Case "DL810_03T", "DL810_03T"
                    DL810_03TEnable()
                    Exit Select
                Case "DL810_02T", "DL810_02T"
                    rbANT3.Enabled = False
                    rbANT4.Enabled = False
                    DL810_02TEnable()
                    Exit Select
                Case "DL810_01T", "DL810_01T"
                    DL810_01TEnable()
                    Exit Select
                Case "DL810_03A", "DL810_03A"
                    DL810_03AEnable()
                    Exit Select
                Case "DL810_02A", "DL810_02A"
                    rbANT3.Enabled = False
                    rbANT4.Enabled = False
                    DL810_02AEnable()
                    Exit Select
                Case "DL810_01Lite", "DL810_01Lite"
                    DL810_01LiteEnable()
                    Exit Select
                Case "DL810_01", "DL810_01"
                    DL810_01Enable()
                    Exit Select
            End Select


            ' The parse mode is read when the version text sorts after "06.00" or the model is one
            ' of those listed. For example, "06.10" compares greater and qualifies, while "05.90"
            ' qualifies only through the model list.
            If (String.Compare(tbReaderInfoVersion.Text, "06.00") > 0 Or tbReaderInfoType.Text = "DL810_01T" Or tbReaderInfoType.Text = "DL810_02T" Or tbReaderInfoType.Text = "DL810_03T" Or tbReaderInfoType.Text = "DL810_91T" Or tbReaderInfoType.Text = "DL810_93T" Or tbReaderInfoType.Text = "DL810_93T" Or tbReaderInfoType.Text = "DL810_92T" _
               Or tbReaderInfoType.Text = "DL810_01T" Or tbReaderInfoType.Text = "DL810_02T" Or tbReaderInfoType.Text = "DL810_03T" Or tbReaderInfoType.Text = "DL810_91T" Or tbReaderInfoType.Text = "DL810_92T" Or tbReaderInfoType.Text = "DL810_93T" Or tbReaderInfoType.Text = "DL810_96" _
               Or tbReaderInfoType.Text = "DL810_96A" Or tbReaderInfoType.Text = "DL810_01TSC" Or tbReaderInfoType.Text = "DL810_91TSC") Then
                GetParseMode()
            End If

            ' The block read, write and lock buttons are switched off on every successful info
            ' query.
            btnReadMultiBlock.Enabled = False
            btnReadSingleBlock.Enabled = False
            btnWriteSingleBlock.Enabled = False
            btnLcokBlock.Enabled = False


            ' For the 96A the channel status is read through its button handler, which fills
            ' tbReceiveChannelStatus. A status of 1 ("RXOnly") removes the transparent-command
            ' tab, and the insertion above brings it back on the next query.
            If (tbReaderInfoType.Text = "DL810_96A") Then
                btnGetReceiveChannelStatus_Click(Nothing, Nothing)
                If (tbReceiveChannelStatus.Text = "RXOnly") Then
                    If TabControl1.TabPages.IndexOf(tpTransparentCmd) >= 0 Then
                        TabControl1.TabPages.Remove(tpTransparentCmd)
                    End If
                End If
            End If

            ' The 37 and 36 families relabel the two outputs as LED and Buzzer with On/Off and
            ' Green/Red choices, while other models show Output1/Output2 with Low/High. In both
            ' cases, the selected indexes become the bits sent by btnSetOutputStatus_Click.
            If (tbReaderInfoType.Text = "DL810_37" Or tbReaderInfoType.Text = "DL810_37SC" Or tbReaderInfoType.Text = "DL810_36" Or tbReaderInfoType.Text = "DL810_36SC" Or tbReaderInfoType.Text = "DL810_36CF") Then
                label16.Text = "LED"
                label15.Text = "Buzzer"
                cbbOutput1Status.Items.Clear()
                cbbOutput1Status.Items.Add("On")
                cbbOutput1Status.Items.Add("Off")
                cbbOutput1Status.SelectedIndex = 0

                cbbOutput2Status.Items.Clear()
                cbbOutput2Status.Items.Add("Green")
                cbbOutput2Status.Items.Add("Red")
                cbbOutput2Status.SelectedIndex = 0
            Else
                label16.Text = "Output2"
                label15.Text = "Output1"
                cbbOutput1Status.Items.Clear()
                cbbOutput1Status.Items.Add("Low")
                cbbOutput1Status.Items.Add("High")
                cbbOutput1Status.SelectedIndex = 0

                cbbOutput2Status.Items.Clear()
                cbbOutput2Status.Items.Add("Low")
                cbbOutput2Status.Items.Add("High")
                cbbOutput2Status.SelectedIndex = 0
            End If


            ' Relies on an entry being selected in the opened-port list, which the port handlers
            ' keep true while a port is open.
            StatusBar1.Panels(1).Text = cbbAlreadyOpenedPortList.SelectedItem.ToString()
        End If
        ' Logged whether or not the query succeeded, so a failure still shows its return code.
        AddCmdLog("Get Reader Information", result)
    End Sub

    ''' <summary>
    ''' Reads the parse mode byte. Bit 0 chooses DPPM (set) or WPPM (clear), and bit 7 chooses 100
    ''' (set) or 10 (clear), so &amp;H81 checks DPPM and 100. The chosen options are also disabled.
    ''' A failed call or any other value leaves the radio buttons as they were.
    ''' </summary>
    Private Sub GetParseMode()
        Dim result As Integer
        Dim parseMode As Byte = 0
        result = StaticClassReaderA.GetParseMode(readerAddr, parseMode, portIndex)
        If (result = 0) Then
            If (parseMode = &H1) Then
                rdbParseModeDPPM.Checked = True
                rdbParseModeDPPM.Enabled = False
                rdbModulation10.Checked = True
                rdbModulation10.Enabled = False
            End If
            If (parseMode = &H81) Then
                rdbParseModeDPPM.Checked = True
                rdbParseModeDPPM.Enabled = False
                rdbModulation100.Checked = True
                rdbModulation100.Enabled = False
            End If
            If (parseMode = &H0) Then
                rdbParseModeWPPM.Checked = True
                rdbParseModeWPPM.Enabled = False
                rdbModulation10.Checked = True
                rdbModulation10.Enabled = False
            End If
            If (parseMode = &H80) Then
                rdbParseModeWPPM.Checked = True
                rdbParseModeWPPM.Enabled = False
                rdbModulation100.Checked = True
                rdbModulation100.Enabled = False
            End If
        End If

        AddCmdLog("GetParseMode", result)
    End Sub
    ''' <summary>
    ''' Maps the reader type byte to a model name. Several codes share a name, for example &amp;H45
    ''' and &amp;HA1 both give "DL810_01". Unknown codes return "", which matches no model case in
    ''' btnGetReaderInfo_Click and falls into the Output1/Output2 branch there.
    ''' </summary>
    Private Function GetReaderType(ByVal readerType As Byte) As String
        Select Case readerType
            Case &H45
                Return ("DL810_01")
            Case &H55
                Return ("DL810_36")
            Case &H58
                Return ("DL810_38")
            Case &H5C
                Return ("DL810_36SC")
            Case &H46
                Return ("DL810_01Lite")
            Case &H47
                Return ("DL810_03A")
            Case &H71
                Return ("DL810_03AD")
            Case &H48
                Return ("DL810_36CF")
            Case &HA1
                Return ("DL810_01")
            Case &HA2
                Return ("DL810_03A")
            Case &HA6
                Return ("DL810_01Lite")
            Case &H80
                Return ("DL810_91D")
            Case &H5B
                Return ("DL810_37")
            Case &H5D
                Return ("DL810_37SC")
            Case &H90
                Return ("DL810_91")
            Case &H30
                Return ("DL810_91F")
            Case &H3A
                Return ("DL810_96")
            Case &H3B
                Return ("DL810_96A")
            Case &HA7
                Return ("DL810_01D")
            Case &H4B
                Return ("DL810_02AD")
            Case &HA3
                Return ("DL810_02AD")
            Case &H81
                Return ("DL810_92A")
            Case &H82
                Return ("DL810_93A")
            Case &H93
                Return ("DL810_91F")
            Case &H91
                Return ("DL810_92A")
            Case &H92
                Return ("DL810_93A")
            Case &H70
                Return ("DL810_01D")
            Case &H8B
                Return ("DL810_03AGD")
            Case &H72
                Return ("DL810_03AD")
            Case &H97
                Return ("DL810_91D")
            Case &H7E, &H7F
                Return ("DL810_01T")
            Case &H8E, &H8F
                Return ("DL810_91T")
            Case &H83
                Return ("DL810_92T")
            Case &H84
                Return ("DL810_93T")
            Case &H74
                Return ("DL810_02T")
            Case &H73
                Return ("DL810_03T")
            Case &H98
                Return ("DL810_02T")
            Case &H99
                Return ("DL810_03T")
            Case &H9A
                Return ("DL810_92T")
            Case &H9B
                Return ("DL810_93T")
            Case &H8A
                Return ("DL810_03AGD")
            Case &H50
                Return ("DL810_01TSC")
            Case &H51
                Return ("DL810_91T")
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Opens either the port chosen in the list or, when the first entry is selected, whichever
    ''' port the library finds. The button is disabled for the duration and re-enabled in Finally,
    ''' which also runs on the early Exit Sub.
    ''' </summary>
    Private Sub btnOpenComPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenComPort.Click
        Dim port As Integer = -1
        ' communicationErr is logged by the Finally block when neither open call returns. This
        ' happens when an exception is thrown or the method exits before opening.
        Dim result As Integer = communicationErr

        Try
            btnOpenComPort.Enabled = False
            If tbReaderAddr.Text = "" Then
                MessageBox.Show("Input ReaderAddr", "Information")
                Exit Sub
            End If
            readerAddr = CByte("&H" + tbReaderAddr.Text)
            Cursor = Cursors.WaitCursor

            InitializeBtnEnable()
            If cbbComPortList.SelectedIndex = 0 Then
                ' port is passed in and read back afterwards to name the list entry, so the port
                ' found by the automatic search is the one shown as "COMn".
                result = StaticClassReaderA.AutoOpenComPort(port, readerAddr, portIndex)
            Else

                Dim strtmp As String = cbbComPortList.SelectedItem.ToString()
                ' Entries have the form "COMn": "COM12" gives Substring(3, 2) = "12", which is 12.
                port = CInt(strtmp.Substring(3, strtmp.Length - 3))
                result = StaticClassReaderA.OpenComPort(port, readerAddr, portIndex)

            End If
            If (result = 0) Then
                cbbAlreadyOpenedPortList.Items.Add(("COM" + port.ToString()))
                ' Selecting the new entry raises SelectedValueChanged, whose handler sets
                ' portIndex from the entry, resets readerAddr to &HFF and queries the reader
                ' information.
                cbbAlreadyOpenedPortList.SelectedIndex = cbbAlreadyOpenedPortList.Items.Count - 1
                StatusBar1.Panels(1).Text = ("COM" + port.ToString())
            Else
                MessageBox.Show("OpenComPort failed", "Communication")
            End If


        Finally
            AddCmdLog("OpenComPort", result)
            btnOpenComPort.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Closes the port named by the selected entry of the opened-port list and updates the list and
    ''' status bar from what remains.
    ''' </summary>
    Private Sub btnCloseComPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseComPort.Click
        Dim port As Integer = -1
        Dim result As Integer

        If ((cbbAlreadyOpenedPortList.Items.Count = 0) Or (cbbAlreadyOpenedPortList.SelectedItem Is DBNull.Value)) Then
            MessageBox.Show("Select a Port", "Port")
            Exit Sub
        End If

        Dim strtmp As String = cbbAlreadyOpenedPortList.SelectedItem.ToString()
        ' The port number is taken from the "COMn" text of the selected entry, as when opening.
        port = CInt(strtmp.Substring(3, strtmp.Length - 3))
        result = StaticClassReaderA.CloseSpecComPort(port)
        If (result = 0) Then
            ' When this was the last open port, portIndex goes back to -1 and the buttons and
            ' displayed data are reset. Otherwise, selecting the first remaining entry raises
            ' SelectedValueChanged, which switches to that port and re-queries its reader.
            cbbAlreadyOpenedPortList.Items.Remove(cbbAlreadyOpenedPortList.SelectedItem)
            If (cbbAlreadyOpenedPortList.Items.Count = 0) Then

                portIndex = -1
                StatusBar1.Panels(1).Text = "Port Closed"
                InitiButton()
                ClearLastInfo()
            Else
                cbbAlreadyOpenedPortList.SelectedIndex = 0
                StatusBar1.Panels(1).Text = cbbAlreadyOpenedPortList.SelectedItem.ToString()
            End If
            ' The UID lists are cleared on every successful close, including when other ports stay
            ' open.
            lbUIDList.Items.Clear()
            cbbUIDListforInfo.Items.Clear()
            cbbUserUidList.Items.Clear()
        End If
        AddCmdLog("CloseComPort", result)
    End Sub
    ''' <summary>
    ''' Wipes the reader info, system info, transparent-command boxes, block selections, UID lists
    ''' and test-mode results, so nothing read from a closed port stays on screen.
    ''' </summary>
    Private Sub ClearLastInfo()
        tbReaderInfoInventoryScanTime.Text = ""
        tbReaderInfoProtocol.Text = ""
        tbReaderInfoType.Text = ""
        tbReaderInfoVersion.Text = ""
        tbReadInfoAddr.Text = ""


        tbSystemInfo.Text = ""
        tbSystemInfoData.Text = ""

        tbCmdTransparentRead.Text = ""
        tbResponeTransparentRead.Text = ""

        tbCmdTransparentSpecifyResponeTime.Text = ""
        tbResponeTransparentSpecifyResponeTime.Text = ""

        tbCmdTransparentWrite.Text = ""
        tbResponeTransparentWrite.Text = ""

        cbbWriteType.Items.Clear()
        cbbBlockNumToOperation.Items.Clear()
        cbbMaxBlockNum.Items.Clear()
        cbbBlockSize.Items.Clear()
        lbUIDList.Items.Clear()
        cbbUIDListforInfo.Items.Clear()
        cbbUserUidList.Items.Clear()
        lvTestMode.Items.Clear()

        cbbEndBlockNum.Items.Clear()
        cbbBeginBlok.Items.Clear()
        tbDataReaded.Text = ""
        tbDataToWrite.Text = ""

    End Sub
    Private Sub cbbAlreadyOpenedPortList_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbAlreadyOpenedPortList.SelectedValueChanged
        ' Removing the last port from the list also raises this event, with no port left to read.
        If cbbAlreadyOpenedPortList.SelectedItem Is Nothing Then Exit Sub
        ' Switching ports first resets the button states, then points portIndex at the number in
        ' the entry ("COM3" gives 3) and queries the reader there.
        InitializeBtnEnable()
        Dim strtmp As String = cbbAlreadyOpenedPortList.SelectedItem.ToString()
        portIndex = CInt(strtmp.Substring(3, strtmp.Length - 3))
        StatusBar1.Panels(1).Text = strtmp
        ' readerAddr is overwritten with &HFF before the query, replacing whatever address was
        ' typed or written earlier.
        readerAddr = &HFF
        btnGetReaderInfo_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Shared by two buttons, both of which send the same RF-on command to the current reader and
    ''' port.
    ''' </summary>
    Private Sub btnOpenRF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenRF.Click, button2.Click
        Dim result As Integer = StaticClassReaderA.OpenRf(readerAddr, portIndex)

        AddCmdLog("Open RF", result)

    End Sub

    Private Sub btnCloseRF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseRF.Click, button1.Click
        Dim result As Integer = StaticClassReaderA.CloseRf(readerAddr, portIndex)
        AddCmdLog("Close RF", result)

    End Sub

    ''' <summary>
    ''' Writes a new reader address, parsed as hex like the address box. Only on success does the
    ''' shared readerAddr switch to the new value, so the follow-up info query and later commands go
    ''' to the reader's new address.
    ''' </summary>
    Private Sub btnWriteAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteAddress.Click
        Dim newAddr As Byte
        If tbAddressToWrite.Text = "" Then
            MessageBox.Show("Input ReaderAddr", "Information")
            Exit Sub
        End If
        newAddr = CByte("&H" + tbAddressToWrite.Text)

        Dim result As Integer = StaticClassReaderA.WriteComAdr(readerAddr, newAddr, portIndex)
        If (result = 0) Then
            readerAddr = newAddr
            btnGetReaderInfo_Click(Nothing, Nothing)
        End If

        AddCmdLog("Write Reader Address", result)
    End Sub

    Private Sub btnSetOutputStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetOutputStatus.Click
        ' The two combo indexes form a two-bit value, with output 1 in bit 0 and output 2 in bit
        ' 1. Output1 at index 1 and Output2 at index 0 give 1, and both at index 1 give 3.
        Dim outPutControl As Byte = cbbOutput1Status.SelectedIndex + cbbOutput2Status.SelectedIndex * 2
        Dim result As Integer = StaticClassReaderA.SetGeneralOutput(readerAddr, outPutControl, portIndex)

        AddCmdLog("SetGeneralOutput", result)
    End Sub

    Private Sub btnGetInputStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetInputStatus.Click
        tbInputStatus.Text = ""
        Dim inputStatus As Byte
        Dim result As Integer = StaticClassReaderA.GetGeneralInput(readerAddr, inputStatus, portIndex)
        If (result = 0) Then
            ' A successful call returning any value other than 0 or 1 leaves the box empty.
            If (inputStatus = 0) Then
                tbInputStatus.Text = "Low"
            ElseIf (inputStatus = 1) Then
                tbInputStatus.Text = "High"
            End If
        End If
        AddCmdLog("GetGeneralInput", result)

    End Sub

    ''' <summary>
    ''' Also called by btnGetReaderInfo_Click for the 96A, which then reads tbReceiveChannelStatus.
    ''' The text therefore has to stay "RXOnly" for status 1 to keep that check working.
    ''' </summary>
    Private Sub btnGetReceiveChannelStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetReceiveChannelStatus.Click
        tbReceiveChannelStatus.Text = ""
        Dim receiveChannelStatus As Byte
        Dim result As Integer = StaticClassReaderA.GetReceiveChannelStatus(readerAddr, receiveChannelStatus, portIndex)
        If (result = 0) Then
            If (receiveChannelStatus = 1) Then
                tbReceiveChannelStatus.Text = "RXOnly"
            ElseIf (receiveChannelStatus = 2) Then
                tbReceiveChannelStatus.Text = "TX/RX"
            ElseIf (receiveChannelStatus = 3) Then
                tbReceiveChannelStatus.Text = "TX/RX + RXOnly"
            End If
        End If
        AddCmdLog("GetReceiveChannelStatus", result)
    End Sub

    Private Sub btnGetCurrentANT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetCurrentANT.Click

        tbANTCurrentUsed.Text = ""

        Dim antState As Byte
        Dim result As Integer = StaticClassReaderA.GetANTStatus(readerAddr, antState, portIndex)
        If (result = 0) Then
            ' The antenna state has one bit per antenna: 1, 2, 4 and 8 show ANT1 to ANT4. Any
            ' other value, such as 3, leaves the box empty.
            If (antState = 1) Then
                tbANTCurrentUsed.Text = "ANT1"
            ElseIf (antState = 2) Then
                tbANTCurrentUsed.Text = "ANT2"
            ElseIf (antState = 4) Then
                tbANTCurrentUsed.Text = "ANT3"
            ElseIf (antState = 8) Then
                tbANTCurrentUsed.Text = "ANT4"
            End If
        End If
        AddCmdLog("Set Antenna", result)
    End Sub
    ''' <summary>
    ''' Turns a library return code into status-bar text. A code matching none of the constants
    ''' yields "", so the log line ends after the command name.
    ''' </summary>
    Private Function DL810_00GetReturnCodeDesc(ByVal cmdRet As Integer) As String
        Select Case (cmdRet)
            Case (lengthError)
                Return "Command operand length error"
            Case (operationNotSupport)
                Return "Command not supported"
            Case (dataRangError)
                Return "Operation data range error"
            Case (rfClosed)
                Return "RF field is inactive"
            Case (EEPROM)
                Return "EEPROM operation error"
            Case (timeOut)
                Return "Inventoryscantime overflow"
            Case (moreUID)
                Return "Not all tag's UID are collected."
            Case (ISOError)
                Return "ISO error"
            Case (noElectronicTag)
                Return "No Tags"
            Case (operationError)
                Return "Operation error"
            Case (communicationErr)
                Return "Communication Error"
            Case (retCRCErr)
                Return "CRC checksummat Error"
            Case (communicationBusy)
                Return "Communication busy"
            Case (cmdNotOperation)
                Return "CMD can't execute at current"
            Case (comPortOpened)
                Return "Port Opend"
            Case (comPortClose)
                Return "Port Already Closed"
            Case (invalidHandle)
                Return "Invalid PortHandle"
            Case (invalidPort)
                Return "Invalid Port"
            Case (OK)
                Return "successfully"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Turns a reader error byte into text. Both lock-related codes share the same message, and
    ''' unknown codes give "".
    ''' </summary>
    Private Function DL810_00GetErrorCodeDesc(ByVal errorCode As Byte) As String

        Select Case (errorCode)
            Case (cmdNotSupport)
                Return "Commands  not supported "
            Case (cmdNotIdentify)
                Return "Unknown Command "
            Case (errOperationNotSupport)
                Return "Operation not supported "
            Case (unknownError)
                Return "Unknown error "
            Case (blockError)
                Return "Block can't be used or does not exist "
            Case (blockLockedCntLock), (blockLockedCntWrite)
                Return "Block is locked"
            Case (blockCntOperate)
                Return "Block can't be operated normally"
            Case (blockCntLock)
                Return "Block can't be locked normally"


            Case Else
                Return ""
        End Select

    End Function
    ''' <summary>
    ''' Used where a reader error byte accompanies the return code; it appends both descriptions.
    ''' Unlike the two-argument overload, it does not check fIsAppClose.
    ''' </summary>
    Private Sub AddCmdLog(ByVal cmdStr As String, ByVal cmdRet As Integer, ByVal errorCode As Byte)
        Try
            StatusBar1.Panels(0).Text = ""
            StatusBar1.Panels(0).Text = (DateTime.Now.ToLongTimeString() + " " + cmdStr + ": " + DL810_00GetReturnCodeDesc(cmdRet) + " " + DL810_00GetErrorCodeDesc(errorCode))
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Writes the time, command name and return-code text to the first status-bar panel, replacing
    ''' the previous entry.
    ''' </summary>
    Private Sub AddCmdLog(ByVal cmdStr As String, ByVal cmdRet As Integer)
        Try
            ' Skips the status-bar write once fIsAppClose is set.
            If (Not (Me.fIsAppClose)) Then
                StatusBar1.Panels(0).Text = ""
                StatusBar1.Panels(0).Text = (DateTime.Now.ToLongTimeString() + " " + cmdStr + ": " + DL810_00GetReturnCodeDesc(cmdRet))
            End If
        Finally

        End Try
    End Sub



    Private Sub btnSetRelay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetRelay.Click
        ' The relay control byte is the selected combo index itself, so the order of the items in
        ' cbbRelayControl decides the value sent.
        Dim relayControl As Byte = cbbRelayControl.SelectedIndex
        Dim result As Integer = StaticClassReaderA.SetRelay(readerAddr, relayControl, portIndex)
        AddCmdLog("Set Realy", result)
    End Sub

End Class
