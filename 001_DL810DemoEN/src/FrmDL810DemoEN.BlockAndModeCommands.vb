' Handles this form's buttons, timers and tab changes for block reads and writes, block lock, test
' mode, user-defined block length, transparent commands and scan mode. Each handler turns control
' values into arguments for a StaticClassReaderA call on the shared readerAddr and portIndex, then
' passes the return code to AddCmdLog, and results are shown only when that code is 0. Test mode
' and scan mode each poll on a timer that disables itself while it works and re-arms only while
' fIsTestMode or fIsScanMode is set and fIsAppClose is not, so clearing those flags ends the
' polling. The user-block handlers depend on UserDefineBlockSize, which btnGetUserBlockSize_Click
' stores from the reader. Scan settings go out as an 11-byte array that GetScanModeSetting decodes
' back into the same controls.
Imports ReaderA
Imports System.IO.Ports

Partial Public Class FrmDL810DemoEN
    Inherits System.Windows.Forms.Form

#Region "ISO15693 Iventory Opertion"

#Region "7.6 Single Block"

    ''' <summary>
    ''' Locks one block after the user confirms. In addressed mode the selected UID text is
    ''' converted to bytes; otherwise the all-zero 8-byte uidlng is passed as it is. This handler
    ''' uses the one-argument GetState, which gets only the write-type text, while the block write
    ''' also passes a byte count and a flag.
    ''' </summary>
    Private Sub btnLcokBlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLcokBlock.Click
        Dim ret As Integer
        Dim uidpara As Byte = 0
        Dim uidlng() As Byte = {0, 0, 0, 0, 0, 0, 0, 0}
        Dim errorCode As Byte = 0
        Dim blknum As Byte = 0     'block No.(0~59) 
        ret = communicationErr

        ' The Cancel check comes before any validation, so nothing is logged when the user
        ' declines.
        If (MessageBox.Show(Me, "Lock Block ?", "Lock", MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.Cancel) Then
            Exit Sub
        End If
        ' Addressed mode needs a selected UID, and this check runs before that item is converted
        ' below, so SelectedItem is never Nothing at that point.
        If rdbAddressMode.Checked = True And (cbbUIDListforInfo.Items.Count = 0 Or cbbUIDListforInfo.SelectedItem Is Nothing) Then
            MessageBox.Show("Select a UID", "Information")
            Exit Sub
        End If

        If rdbAddressMode.Checked = True Then
            uidlng = HexStringToByteArray(cbbUIDListforInfo.SelectedItem.ToString)
        End If
        uidpara = GetState(cbbWriteType.Text)
        ' The combo index is the block number. With nothing selected, -1 does not fit a Byte, so
        ' the user is asked for a block.
        If cbbBlockNumToOperation.SelectedIndex < 0 Then
            MessageBox.Show("Block number error", "Information")
            Exit Sub
        End If
        blknum = cbbBlockNumToOperation.SelectedIndex

        '{$ Communication with Reader
        ret = StaticClassReaderA.LockBlock(readerAddr, uidpara, uidlng, blknum, errorCode, portIndex)

        AddCmdLog("Lock Block", ret, errorCode)


    End Sub

    ''' <summary>
    ''' Writes one block whose size comes from cbbBlockSize. Index 0 means 4 bytes and index 1 means
    ''' 8 bytes, so the text must have exactly twice that many hex characters, e.g. 16 for an 8-byte
    ''' block. cbbBlockSize_SelectedIndexChanged caps the text box with the same formula, so the two
    ''' must change together.
    ''' </summary>
    Private Sub btnWriteSingleBlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteSingleBlock.Click
        ' 功能：写一个指定的数据块
        Dim uidpara As Byte = 0
        Dim errorCode As Byte = 0
        Dim ret As Integer = communicationErr
        Dim byteBlockNo As Byte = 0
        Dim uidlng() As Byte = {0, 0, 0, 0, 0, 0, 0, 0}
        Dim writedata() As Byte


        '{$ 1. Check Block Length and Empty
        If tbDataToWrite.Text.Length <> (cbbBlockSize.SelectedIndex * 4 + 4) * 2 Then
            MessageBox.Show("Input correct data", "Information")
            Exit Sub
        End If
        If rdbAddressMode.Checked = True And (cbbUIDListforInfo.Items.Count = 0 Or cbbUIDListforInfo.SelectedItem Is Nothing) Then
            MessageBox.Show("Select a UID", "Information")
            Exit Sub
        End If

        '{$ 2. Copy Data to Write
        ReDim writedata((cbbBlockSize.SelectedIndex * 4 + 3))
        writedata = HexStringToByteArray(tbDataToWrite.Text)

        '{UID Parameter
        If rdbAddressMode.Checked = True Then
            uidlng = HexStringToByteArray(cbbUIDListforInfo.SelectedItem.ToString)
        End If
        If cbbBlockNumToOperation.SelectedIndex < 0 Then
            MessageBox.Show("Block number error", "Information")
            Exit Sub
        End If
        byteBlockNo = cbbBlockNumToOperation.SelectedIndex

        ' GetState gets the byte count, the write-type text and True here, while the multi-block
        ' read passes the count, an empty string and False.
        uidpara = GetState(cbbBlockSize.SelectedIndex * 4 + 4, cbbWriteType.Text, True)


        '{$ Communication with Reader
        ret = StaticClassReaderA.WriteSingleBlock(readerAddr, uidpara, uidlng, byteBlockNo, writedata, errorCode, portIndex)

        '{$ Display
        AddCmdLog("Write Single Block", ret, errorCode)

    End Sub

    ''' <summary>
    ''' Keeps tbDataToWrite.MaxLength equal to the length the write handler demands, e.g. index 0
    ''' gives 8 characters and index 1 gives 16.
    ''' </summary>
    Private Sub cbbBlockSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbBlockSize.SelectedIndexChanged
        tbDataToWrite.MaxLength = (cbbBlockSize.SelectedIndex * 4 + 4) * 2
    End Sub

#End Region

#Region "7.7 Multiple Block"

    ''' <summary>
    ''' Reads a run of blocks from cbbBeginBlok to cbbEndBlockNum inclusive, e.g. begin 2 and end 5
    ''' read 4 blocks starting at block 2. Before the buffers are sized, the count is capped at 28
    ''' for 4-byte blocks and at 15 for larger ones. On success a new frmMultipleBlockDataList gets
    ''' one row per block and is shown without waiting, and the log entry is written on success or
    ''' failure.
    ''' </summary>
    Private Sub btnReadMultiBlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadMultiBlock.Click
        ' 功能：读取一串指定的数据块
        Dim uidpara As Byte = 0
        Dim errorCode As Byte = 0
        Dim ret As Integer = communicationErr

        '{$ Multi-Block Parameter 
        Dim byBlockNo As Byte = 0 'firstblknum
        Dim byteActualBlockNum As Byte = 0          'readlen
        Dim byteTotalPerBlockLength As Byte = 0     'BlockLen

        Dim uidlng() As Byte = {0, 0, 0, 0, 0, 0, 0, 0}
        Dim blockData() As Byte
        Dim securityStatus() As Byte

        '{$ Check Address Mode
        If rdbAddressMode.Checked = True And (cbbUIDListforInfo.Items.Count = 0 Or cbbUIDListforInfo.SelectedItem Is Nothing) Then
            MessageBox.Show("Select a UID", "Information")
            Exit Sub
        End If

        '{$ Check Block Numbers
        If cbbBeginBlok.SelectedIndex < 0 Or cbbEndBlockNum.SelectedIndex < cbbBeginBlok.SelectedIndex Then
            MessageBox.Show("Block number error", "Information")
            Exit Sub
        End If
        ' The checks above ensure the start index is set and the end is not before it, so the
        ' count is at least 1 and both buffers below get a valid upper bound.
        byBlockNo = cbbBeginBlok.SelectedIndex '0~59
        byteActualBlockNum = cbbEndBlockNum.SelectedIndex - byBlockNo + 1         '1~60

        If (cbbBlockSize.SelectedIndex = 0) Then   '4Bytes per Block(Here can't over 28 blocks)
            If byteActualBlockNum > 28 Then
                MessageBox.Show("Block count can't over 28", "Information")
                Exit Sub
            End If
        Else
            If byteActualBlockNum > 15 Then
                MessageBox.Show("Block count can't over 15", "Information")
                Exit Sub
            End If
        End If

        '{$ Check Block Length
        byteTotalPerBlockLength = cbbBlockSize.SelectedIndex * 4 + 4

        '{$ Initial Output Parameter
        ReDim blockData((byteTotalPerBlockLength * byteActualBlockNum) - 1)
        ' Output buffers are sized before the call. blockData holds exactly blockLen * count bytes
        ' (e.g. 8 * 4 = 32), and securityStatus holds one entry per block.
        ReDim securityStatus(byteActualBlockNum - 1)

        '{$ Parameters for Read Parameter
        uidpara = GetState(byteTotalPerBlockLength, "", False)
        If rdbAddressMode.Checked = True Then
            uidlng = HexStringToByteArray(cbbUIDListforInfo.SelectedItem.ToString)
        End If

        '{$ Communication with Reader
        ret = StaticClassReaderA.ReadMultipleBlock(readerAddr, uidpara, uidlng, byBlockNo, byteActualBlockNum, securityStatus, blockData, errorCode, portIndex)

        Dim tmpData As String
        ' The result window is created only on success. Its title is the selected UID whenever one
        ' is selected, even when the read ran in non-addressed mode.
        If ret = 0 Then
            Dim frmMultiBlock As New frmMultipleBlockDataList
            If cbbUIDListforInfo.SelectedItem IsNot Nothing Then
                frmMultiBlock.Text = cbbUIDListforInfo.SelectedItem.ToString
            End If
            ' Spaces are removed so that character offsets map straight onto bytes, two characters
            ' per byte.
            tmpData = ByteArrayToHexString(blockData).Replace(" ", "")
            ' The loop variable runs over absolute block numbers, and i - byBlockNo turns each one
            ' into a zero-based row and array index, so ListView row r pairs with
            ' securityStatus(r).
            For i As Integer = byBlockNo To cbbEndBlockNum.SelectedIndex + 1 - 1 'zero based
                frmMultiBlock.ListView1.Items.Add(i.ToString)
                ' Each row shows the matching securityStatus entry as two hex digits, then
                ' that block's slice of tmpData. The slice is blockLen * 2 characters at offset
                ' row * blockLen * 2, e.g. with 8-byte blocks row 1 covers characters 16 to 31.
                frmMultiBlock.ListView1.Items(i - byBlockNo).SubItems.Add(Convert.ToString(securityStatus(i - byBlockNo), 16).PadLeft(2, "0"c) & " " & tmpData.Substring((i - byBlockNo) * (byteTotalPerBlockLength) * 2, (byteTotalPerBlockLength) * 2))
            Next
            frmMultiBlock.Show()
        End If
        AddCmdLog("ReadMultipleBlocks", ret, errorCode)
    End Sub

#End Region

#Region "7.3 Test Mode"

    ''' <summary>
    ''' Starts test mode by setting fIsTestMode and arming timerTestMode, whose tick runs the
    ''' inventory handler. Only Stop is left enabled.
    ''' </summary>
    Private Sub btnStartTestMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartTestMode.Click
        btnStartTestMode.Enabled = False
        btnStopTestMode.Enabled = True
        fIsTestMode = True
        timerTestMode.Enabled = True
    End Sub

    ''' <summary>
    ''' Each tick first disables the timer so a slow inventory call cannot overlap the next tick. It
    ''' clears the shared DSFIDAndUIDList and totalCardNumber so every pass starts empty, then calls
    ''' btnNewInventoryScanNoAFI_Click directly. The timer is re-armed only if test mode is still on
    ''' and the form is not closing, so clearing either flag ends the loop after the current pass.
    ''' </summary>
    Private Sub timerTestMode_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerTestMode.Tick
        timerTestMode.Enabled = False
        DSFIDAndUIDList = ""
        totalCardNumber = 0
        btnNewInventoryScanNoAFI_Click(btnNewInventoryScanNoAFI, Nothing)
        If fIsTestMode = True And fIsAppClose = False Then
            timerTestMode.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Disables the timer at once and clears fIsTestMode, which also stops a tick already in
    ''' progress from re-arming it.
    ''' </summary>
    Private Sub btnStopTestMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopTestMode.Click
        timerTestMode.Enabled = False
        fIsTestMode = False
        btnStartTestMode.Enabled = True
        btnStopTestMode.Enabled = False
    End Sub

#End Region

#Region "7.5 Customized Block Length Cmd"

    ''' <summary>
    ''' Sends the block length as the combo index plus one, so index 0 means 1 byte and index 7
    ''' means 8 bytes. This handler does not touch UserDefineBlockSize; btnGetUserBlockSize_Click
    ''' refreshes that value from the reader.
    ''' </summary>
    Private Sub btnSetUserBlockSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetUserBlockSize.Click
        ' 功能：设置block大小
        Dim ret As Integer = communicationErr
        Dim ulen As Byte = 0

        ulen = cbUserBlockSizeSet.SelectedIndex + 1

        '{$ Communication with Reader
        ret = StaticClassReaderA.SetUserDefinedBlockLength(readerAddr, ulen, portIndex)

        AddCmdLog("Set Defined Block Length", ret)
    End Sub

    ''' <summary>
    ''' Reads the block length from the reader. On success it shows the length as two decimal
    ''' digits, e.g. 4 as " 04", stores it in UserDefineBlockSize for the other user-block handlers
    ''' and limits the write box to two hex characters per byte. On failure the box stays empty and
    ''' UserDefineBlockSize keeps its old value. TabControl1_Selecting calls this handler with
    ''' Nothing arguments, which works because neither argument is used.
    ''' </summary>
    Private Sub btnGetUserBlockSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetUserBlockSize.Click
        'function:获得block大小
        Dim ret As Integer = communicationErr
        Dim ulen As Byte = 0
        tbUserBlockSizeGet.Text = ""

        '{$ Communication with Reader
        ret = StaticClassReaderA.GetUserDefinedBlocklength(readerAddr, ulen, portIndex)

        If ret = 0 Then
            tbUserBlockSizeGet.Text = " " & Convert.ToString(ulen, 10).PadLeft(2, "0"c)
            UserDefineBlockSize = ulen
            tbUserDataToWrite.MaxLength = UserDefineBlockSize * 2
        End If
        AddCmdLog("Get Defined Block Length", ret)
    End Sub

    ''' <summary>
    ''' Reads one block of the user-defined length. uidparam takes one value in addressed mode and
    ''' another otherwise, and the UID text is parsed only in addressed mode. blockData starts with
    ''' 9 bytes for the call and is then cut to UserDefineBlockSize + 1, so the display is only
    ''' right after btnGetUserBlockSize_Click has stored the current length.
    ''' </summary>
    Private Sub btnUserReadSingleBlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserReadSingleBlock.Click
        'function : 读取指定的ISO15693 block
        Dim uidparam As Byte = 0
        Dim errorCode As Byte = 0
        Dim ret As Integer = communicationErr

        '{$ initial variable
        Dim blknum As Byte = 0
        Dim uid() As Byte = {0, 0, 0, 0, 0, 0, 0, 0}
        Dim blockData(8) As Byte

        '{$ Check and set output display
        Try

            tbUserDataGetted.Text = ""

            If rdbUserAddressMode.Checked = True And (cbbUserUidList.Items.Count = 0 Or cbbUserUidList.SelectedItem Is Nothing) Then
                MessageBox.Show("Select a UID", "Information")
                Exit Sub
            End If

            blknum = cbbUserBlockNumber.SelectedIndex
            uidparam = &HA0
            If rdbUserAddressMode.Checked = False Then
                uidparam = &HA1
            End If

            If rdbUserAddressMode.Checked = True Then
                uid = HexStringToByteArray(cbbUserUidList.SelectedItem.ToString)
            End If

            '{$ Communication with Reader
            ret = StaticClassReaderA.CustomizedReadSingleBlock(readerAddr, uidparam, uid, blknum, blockData, errorCode, portIndex)

            If ret = 0 Then
                ' The result keeps one byte more than the block size. The display then puts a
                ' space after the first byte so it stands apart from the block data, e.g. size 4
                ' gives 5 bytes shown as "XX XXXXXXXX".
                System.Array.Resize(blockData, UserDefineBlockSize + 1)
                tbUserDataGetted.Text = ByteArrayToHexString(blockData).Replace(" ", "").Insert(2, " ")
            End If

        Catch
        End Try

        ' If an exception is caught before the reader call, ret is still communicationErr, and that
        ' is logged.
        AddCmdLog("Read Single Block", ret, errorCode)
    End Sub

    ''' <summary>
    ''' Writes one block of UserDefineBlockSize bytes, and the hex text must be exactly twice that
    ''' length, e.g. 8 characters for a 4-byte block. The write-type index picks one of two pairs of
    ''' uidparam values, and addressed mode picks the value within the pair. The length is passed to
    ''' the reader along with the data. Any exception is swallowed, and if the reader call never
    ''' ran, the log shows communicationErr.
    ''' </summary>
    Private Sub btnUserWriteSingleBlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserWriteSingleBlock.Click
        ' 功能：写一个指定的数据块
        Dim uidparam As Byte = 0
        Dim errorCode As Byte = 0
        Dim ret As Integer = communicationErr

        '{$ initial variable
        Dim blknum As Byte = 0
        Dim uid() As Byte = {0, 0, 0, 0, 0, 0, 0, 0}
        Dim blockData() As Byte

        '{$Check Data Length
        Try
            If tbUserDataToWrite.Text.Length <> UserDefineBlockSize * 2 Then
                MessageBox.Show("Input correct data", "Information")
                Exit Sub
            End If

            If rdbUserAddressMode.Checked = True And (cbbUserUidList.Items.Count = 0 Or cbbUserUidList.SelectedItem Is Nothing) Then
                MessageBox.Show("Select a UID", "Information")
                Exit Sub
            End If

            ReDim blockData(UserDefineBlockSize)
            blockData = HexStringToByteArray(tbUserDataToWrite.Text)
            If rdbUserAddressMode.Checked = True Then
                uid = HexStringToByteArray(cbbUserUidList.SelectedItem.ToString)
            End If

            '{$ UID Parameter
            blknum = cbbUserBlockNumber.SelectedIndex
            If cbbUserWriteType.SelectedIndex = 0 Then
                uidparam = &HA0
                If rdbUserAddressMode.Checked = False Then
                    uidparam = &HA1
                End If
            Else
                uidparam = &HA8
                If rdbUserAddressMode.Checked = False Then
                    uidparam = &HA9
                End If
            End If

            '{$ Communication with Reader
            ret = StaticClassReaderA.CustomizedWriteSingleBlock(readerAddr, uidparam, uid, blknum, blockData, UserDefineBlockSize, errorCode, portIndex)

        Catch
        End Try

        '{$ Display
        AddCmdLog("Write Single Block", ret, errorCode)

    End Sub

    ''' <summary>
    ''' Reads UserDefineBlockSize-byte blocks from the start combo to the end combo inclusive. Each
    ''' block comes back as blockLen + 1 bytes in one flat buffer, so row r takes the (blockLen + 1)
    ''' * 2 hex characters at offset r * (blockLen + 1) * 2 and puts a space after the first byte.
    ''' For example, with 4-byte blocks each row is 10 characters and row 2 starts at character 20.
    ''' </summary>
    Private Sub btnUserReadMultiBlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserReadMultiBlock.Click
        ' 功能：读取一串指定的数据块
        Dim uidparam As Byte = 0
        Dim errorCode As Byte = 0
        Dim ret As Integer = communicationErr

        '{$ Multi-Block Parameter 
        Dim byBlockNo As Byte = 0 'firstblknum
        Dim byteActualBlockNum As Byte = 0          'readlen
        Dim byteTotalPerBlockLength As Byte = 0     'BlockLen

        Dim uid() As Byte = {0, 0, 0, 0, 0, 0, 0, 0}
        Dim blockData() As Byte
        Dim securityStatus() As Byte

        '{$ Check Address Mode
        If rdbUserAddressMode.Checked = True And (cbbUserUidList.Items.Count = 0 Or cbbUserUidList.SelectedItem Is Nothing) Then
            MessageBox.Show("Select a UID", "Information")
            Exit Sub
        End If

        '{$ Check Block Numbers
        byBlockNo = cbbUserStartBlockNumber.SelectedIndex '0~59
        ' The end index may not be before the start, so the count is at least 1, e.g. start 3 and
        ' end 3 read one block.
        If cbbUserEndBlockNumber.SelectedIndex < byBlockNo Then
            MessageBox.Show("Block number error", "Information")
            Exit Sub
        End If
        byteActualBlockNum = cbbUserEndBlockNumber.SelectedIndex - byBlockNo + 1         '1~60

        '{$ Check Block Length
        byteTotalPerBlockLength = UserDefineBlockSize

        '{$ Initial Output Parameter
        ReDim blockData((byteTotalPerBlockLength + 1) * byteActualBlockNum)
        ReDim securityStatus(byteActualBlockNum)

        '{$ Parameters for Read Parameter
        uidparam = &HA0
        If rdbUserAddressMode.Checked = False Then
            uidparam = &HA1
        End If

        If rdbUserAddressMode.Checked = True Then
            uid = HexStringToByteArray(cbbUserUidList.SelectedItem.ToString)
        End If

        '{$ Communication with Reader
        ret = StaticClassReaderA.CustomizedReadMultipleBlock(readerAddr, uidparam, uid, byBlockNo, byteActualBlockNum, blockData, errorCode, portIndex)

        Dim tmpData As String
        Dim tmpstr As String
        If ret = 0 Then
            Dim frmMultiBlock As New frmMultipleBlockDataList
            tmpData = ByteArrayToHexString(blockData).Replace(" ", "")
            For i As Integer = byBlockNo To cbbUserEndBlockNumber.SelectedIndex + 1 - 1 'zero based
                tmpstr = tmpData.Substring((i - byBlockNo) * (byteTotalPerBlockLength + 1) * 2, (byteTotalPerBlockLength + 1) * 2)
                frmMultiBlock.ListView1.Items.Add(i.ToString)
                frmMultiBlock.ListView1.Items(i - byBlockNo).SubItems.Add(tmpstr.Insert(2, " "))
            Next
            frmMultiBlock.Show()
        End If
        AddCmdLog("ReadMultipleBlocks", ret, errorCode)
    End Sub

    ''' <summary>
    ''' Rebuilds the three block-number lists from 0 up to the chosen index inclusive, so index 27
    ''' gives 28 entries, then selects entry 0 in each. The handlers above read only SelectedIndex
    ''' from these lists, so it makes no difference that the end list holds strings while the others
    ''' hold integers. Any exception is swallowed, and the lists stay as far as they were filled.
    ''' </summary>
    Private Sub cbbUserMaxBlockNum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbUserMaxBlockNum.SelectedIndexChanged
        Try
            Dim max_block As Byte = cbbUserMaxBlockNum.SelectedIndex
            cbbUserBlockNumber.Items.Clear()
            cbbUserStartBlockNumber.Items.Clear()
            cbbUserEndBlockNumber.Items.Clear()
            For blockNo As Integer = 0 To max_block
                cbbUserBlockNumber.Items.Add(blockNo)
                cbbUserStartBlockNumber.Items.Add(blockNo)
                cbbUserEndBlockNumber.Items.Add(blockNo.ToString)
            Next
            cbbUserBlockNumber.SelectedIndex = 0
            cbbUserStartBlockNumber.SelectedIndex = 0
            cbbUserEndBlockNumber.SelectedIndex = 0
        Catch
        End Try
    End Sub

#End Region

#Region "7.10 Transparent Command"

    ''' <summary>
    ''' Sends a raw command typed as hex, with spaces ignored. The first byte is the command code
    ''' and the rest become parameters, e.g. "AA BB CC" sends code AA with parameters BB CC. The
    ''' 256-byte response buffer is cut to the reported reslen, and the text is shown only when ret
    ''' is 0.
    ''' </summary>
    Private Sub btnTransparentRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransparentRead.Click
        ' 功能：读卡器透明传输命令 用于调试
        Dim resbuf(255) As Byte
        Dim ret As Integer = communicationErr
        Dim errorCode As Byte = 0
        Dim cmdCode As Byte = 0
        Dim reslen As Byte = 0

        Dim uIcharCmdPara() As Byte
        Dim buftmp As String

        tbResponeTransparentRead.Text = ""
        If tbCmdTransparentRead.Text = "" Then
            MessageBox.Show("Input Command", "Information")
            Exit Sub
        End If
        ' Spaces are removed first so the length check and the two-character slicing count hex
        ' digits only.
        buftmp = tbCmdTransparentRead.Text.Replace(" ", "")
        If buftmp.Length < 2 Then
            MessageBox.Show("Command Too Short", "Information")
            Exit Sub
        End If

        '{$ Initial Command
        ReDim uIcharCmdPara(CInt(buftmp.Length / 2 - 1))

        '{ Set Parameter
        cmdCode = Convert.ToByte(buftmp.Substring(0, 2), 16)  '1 Byte
        buftmp = buftmp.Remove(0, 2)
        uIcharCmdPara = HexStringToByteArray(buftmp)

        '{$ Communication with Reader
        ret = StaticClassReaderA.TransparentRead(readerAddr, cmdCode, uIcharCmdPara.Length, uIcharCmdPara, reslen, resbuf, errorCode, portIndex)

        '{ Get Command Field
        System.Array.Resize(resbuf, reslen)

        '{$ Display
        If ret = 0 Then
            tbResponeTransparentRead.Text = ByteArrayToHexString(resbuf)
        End If

        AddCmdLog("TransparentRead", ret, errorCode)

    End Sub

    ''' <summary>
    ''' Works like the transparent read, but a 2-byte response time comes first. The first four hex
    ''' characters give responetime, the next two give the command code and the rest give the
    ''' parameters, e.g. "AABB CC DD" yields time AA BB, code CC and parameter DD. The six-character
    ''' minimum ensures the code byte is present.
    ''' </summary>
    Private Sub btnTransparentSpecifyResponeTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransparentSpecifyResponeTime.Click
        'function: transparent command with specified response time

        Dim resbuf(256) As Byte
        Dim responetime(2) As Byte
        Dim ret As Integer = communicationErr
        Dim errorCode As Byte = 0
        Dim cmdCode As Byte = 0
        Dim reslen As Byte = 0

        Dim uIcharCmdPara() As Byte
        Dim buftmp As String

        tbResponeTransparentSpecifyResponeTime.Text = ""


        '{$ Initial Transparent Command String
        If tbCmdTransparentSpecifyResponeTime.Text = "" Then
            MessageBox.Show("Input Command", "Information")
            Exit Sub
        End If
        buftmp = tbCmdTransparentSpecifyResponeTime.Text.Replace(" ", "")
        If buftmp.Length < 6 Then
            MessageBox.Show("Command Too Short", "Information")
            Exit Sub
        End If

        responetime = HexStringToByteArray(buftmp.Substring(0, 4))
        cmdCode = Convert.ToByte(buftmp.Substring(4, 2), 16)
        uIcharCmdPara = HexStringToByteArray(buftmp.Substring(6, buftmp.Length - 6))

        '{$ Communication with Reader
        ret = StaticClassReaderA.TransparentCustomizedCmd(readerAddr, responetime, cmdCode, uIcharCmdPara.Length, uIcharCmdPara, reslen, resbuf, errorCode, portIndex)

        '{$ Get Command Field
        System.Array.Resize(resbuf, reslen)

        '{$ display
        If ret = 0 Then
            tbResponeTransparentSpecifyResponeTime.Text = ByteArrayToHexString(resbuf)
        End If

        AddCmdLog("TransparentCustomizedCmd", ret, errorCode)

    End Sub

    ''' <summary>
    ''' Expects a 4-byte ID in the first eight hex characters, the command code in the next two and
    ''' the parameters after that. For example, "11223344 55 66" yields ID 11 22 33 44, code 55 and
    ''' parameter 66. The ten-character minimum ensures the ID and code are complete before slicing.
    ''' </summary>
    Private Sub btnTransparentWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransparentWrite.Click
        'Function: 透明升级方法

        Dim resbuf(256) As Byte
        Dim ID(4) As Byte
        Dim ret As Integer = communicationErr
        Dim errorCode As Byte = 0
        Dim cmdCode As Byte = 0
        Dim reslen As Byte = 0
        Dim uIcharCmdPara() As Byte

        '{$ initial variable
        Dim buftmp As String

        tbResponeTransparentWrite.Text = ""
        If tbCmdTransparentWrite.Text = "" Then
            MessageBox.Show("Input Command", "Information")
            Exit Sub
        End If
        buftmp = tbCmdTransparentWrite.Text.Replace(" ", "")
        If buftmp.Length < 10 Then
            MessageBox.Show("Command Too Short", "Information")
            Exit Sub
        End If

        '{$ Set Parameter
        ID = HexStringToByteArray(buftmp.Substring(0, 8))

        ' ------ Command Code ------
        cmdCode = Convert.ToByte(buftmp.Substring(8, 2), 16)  '1 Byte
        uIcharCmdPara = HexStringToByteArray(buftmp.Substring(10, buftmp.Length - 10))

        '{$ Communication with Reader
        ret = StaticClassReaderA.TransparentWrite(readerAddr, ID, cmdCode, uIcharCmdPara.Length, uIcharCmdPara, reslen, resbuf, errorCode, portIndex)

        '{$ get command field
        System.Array.Resize(resbuf, reslen)

        '{$ display
        If ret = 0 Then
            tbResponeTransparentWrite.Text = ByteArrayToHexString(resbuf)
        End If

        AddCmdLog("TransparentWrite", ret, errorCode)

    End Sub

#End Region
#Region "7.2 Scan Mode"

    ''' <summary>
    ''' Setting fIsAppClose and clearing both mode flags lets each timer tick see that the form is
    ''' closing and stop re-arming, so no further reader polling is scheduled.
    ''' </summary>
    Private Sub FrmDL810_00Demo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        fIsTestMode = False
        fIsScanMode = False
        fIsAppClose = True
    End Sub
    ''' <summary>
    ''' Builds the 11-byte ScanParam array and sends it with SetScanMode. Byte 0 turns scan mode on.
    ''' Byte 1 packs eight options, one per bit from the address option at bit 0 to the LED option
    ''' at bit 7, each set when its option is chosen and cleared otherwise. For example, choosing
    ''' address, UID and hex gives 1 + 2 + 16 = 19. Bytes 2 to 5 carry combo indexes for the block
    ''' and byte ranges, and GetScanModeSetting reads the same layout back.
    ''' </summary>
    Private Sub btnStartScanMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStartScanMode.Click
        Dim ret As Integer
        Dim ScanParam(10) As Byte
        ret = communicationErr

        ScanParam(0) = 1 '1.  Turn on Scan Mode

        If rdbScanModeWithComAddr.Checked = True Then
            ScanParam(1) = 1
        Else
            ScanParam(1) = 0
        End If

        If rdbScanModeWithUID.Checked = True Then '2. Add UID 
            ScanParam(1) = ScanParam(1) Or 2
        Else
            ScanParam(1) = ScanParam(1) And 253
        End If


        If rdbScanModeIncludeSpecifyBlock.Checked = True Then
            ScanParam(1) = ScanParam(1) Or 4
        Else
            ScanParam(1) = ScanParam(1) And 251
        End If

        If rdbScanModeWithSecWord.Checked = True Then
            ScanParam(1) = ScanParam(1) Or 8    '00001000
        Else
            ScanParam(1) = ScanParam(1) And 247   '11110111
        End If

        If rdbScanModeHex.Checked = True Then
            ScanParam(1) = ScanParam(1) Or 16
        Else
            ScanParam(1) = ScanParam(1) And 239
        End If

        If rdbScanModeSwitchRF.Checked = True Then   'BIT5
            ScanParam(1) = ScanParam(1) Or 32
        Else
            ScanParam(1) = ScanParam(1) And 223
        End If

        If rdbScanModeBuzzerOn.Checked = True Then
            ScanParam(1) = ScanParam(1) Or 64
        Else
            ScanParam(1) = ScanParam(1) And 191
        End If

        If rdbScanModeLedFlicker.Checked = True Then
            ScanParam(1) = ScanParam(1) Or 128
        Else
            ScanParam(1) = ScanParam(1) And 127
        End If

        ScanParam(2) = cbbScanModeStartBlock.SelectedIndex

        ScanParam(3) = cbbScanModeBlockCount.SelectedIndex

        ScanParam(4) = cbbScanModeStartByte.SelectedIndex

        ScanParam(5) = cbbScanModeByteCount.SelectedIndex

        ' Separator and end marks use one bit per preset, 1 << index, so indexes 0 to 5 give 1 to
        ' 32, or 128 for a custom mark. A custom mark's character goes in the next byte (7 or 9),
        ' and that byte stays 0 when no custom mark is used.
        If ckbScanModeCoustomSpaceMark.Checked = False Then
            ScanParam(6) = 1 << cbbScanModeSpaceMark.SelectedIndex '1 2 4 8 16 32 
        Else
            ScanParam(6) = 128       '1000 0000
            ' Only the first ASCII byte of the text is sent, so an empty box is asked for.
            If tbScanModeCoustomSpaceMark.Text = "" Then
                MessageBox.Show("Input correct data", "Information")
                Exit Sub
            End If
            ScanParam(7) = System.Text.Encoding.ASCII.GetBytes(tbScanModeCoustomSpaceMark.Text)(0) '自定义的标识符
        End If

        If ckbScanModeCoustomEndMark.Checked = False Then
            ScanParam(8) = 1 << cbbScanModeEndMark.SelectedIndex '1 2 4 8 16 32     
        Else
            ScanParam(8) = 128       '1000 0000
            If tbScanModeCoustomEndMark.Text = "" Then
                MessageBox.Show("Input correct data", "Information")
                Exit Sub
            End If
            ScanParam(9) = System.Text.Encoding.ASCII.GetBytes(tbScanModeCoustomEndMark.Text)(0) '自定义的标识符
        End If

        ScanParam(10) = 0

        '{$ Communication with Reader
        ret = StaticClassReaderA.SetScanMode(readerAddr, ScanParam, portIndex)

        ' Only after the reader accepts the settings does polling start, the settings group lock
        ' and Display Off become available, since display is already running.
        If ret = 0 Then
            timerScanMode.Enabled = True
            btnStopScanMode.Enabled = True
            btnStartScanMode.Enabled = False
            btnDisplayOn.Enabled = False
            btnDisplayOff.Enabled = True
            gbpScanModeSetting.Enabled = False
            fIsScanMode = True
        End If

        AddCmdLog("SetScanMode", ret)
    End Sub
    ''' <summary>
    ''' Polls the reader once for scan output into a 40K buffer. On ret 0 the buffer is cut to
    ''' ReadLen and appended as hex or ASCII, depending on the hex radio button at that moment. On
    ''' ret 1 a time-stamped "No New Data" note is written. Every call, whatever the return code,
    ''' ends with a new line.
    ''' </summary>
    Private Sub DisplayScanModeData()
        Dim ret As Integer
        Dim RecStr As String
        Dim ReadBuf(40 * 1024) As Byte '40K
        Dim ReadLen As Integer = 0
        ret = communicationErr
        ret = StaticClassReaderA.ReadScanModeData(ReadBuf, ReadLen, portIndex)
        If ret = 0 Then
            System.Array.Resize(ReadBuf, ReadLen)
            If rdbScanModeHex.Checked = True Then
                RecStr = ByteArrayToHexString(ReadBuf)
            Else
                RecStr = System.Text.Encoding.ASCII.GetChars(ReadBuf)
            End If

            tbScanModeData.AppendText(RecStr)
        End If
        If ret = 1 Then
            tbScanModeData.AppendText(System.DateTime.Now.ToLongTimeString & "  No New Data .")
        End If
        tbScanModeData.AppendText(Environment.NewLine)
    End Sub
    ''' <summary>
    ''' The timer disables itself during the read so a slow poll cannot overlap the next tick. It
    ''' re-arms only while scan mode is on and the form is not closing.
    ''' </summary>
    Private Sub timerScanMode_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerScanMode.Tick
        timerScanMode.Enabled = False

        If fIsScanMode = True And fIsAppClose = False Then
            DisplayScanModeData()

            timerScanMode.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Resumes polling only; no command is sent to the reader.
    ''' </summary>
    Private Sub btnDisplayOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplayOn.Click
        timerScanMode.Enabled = True
        btnDisplayOn.Enabled = False
        btnDisplayOff.Enabled = True
    End Sub

    ''' <summary>
    ''' Pauses display polling only. The reader's scan mode is left as it is and fIsScanMode stays
    ''' set, so Display On can resume it.
    ''' </summary>
    Private Sub btnDisplayOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplayOff.Click
        timerScanMode.Enabled = False
        btnDisplayOn.Enabled = True
        btnDisplayOff.Enabled = False
    End Sub

    Private Sub btnCleanScanModeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCleanScanModeData.Click
        tbScanModeData.Text = ""
    End Sub
    ''' <summary>
    ''' Changing tabs clears fIsTestMode and fIsScanMode, so both polling timers stop at their next
    ''' tick, and two status panels are emptied. The tab-specific setup runs only when
    ''' cbbAlreadyOpenedPortList has at least one entry. Test mode gets an empty list with only
    ''' Start enabled, scan mode reloads its settings from the reader, and the user-block tab
    ''' disables its three buttons and reads the block length.
    ''' </summary>
    Private Sub TabControl1_Selecting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl1.Selecting
        fIsTestMode = False
        fIsScanMode = False

        StatusBar1.Panels(0).Text = ""
        StatusBar1.Panels(2).Text = ""
        If cbbAlreadyOpenedPortList.Items.Count <> 0 Then
            If TabControl1.SelectedTab Is tpTestMode Then
                lvTestMode.Items.Clear()
                btnStartTestMode.Enabled = True
                btnStopTestMode.Enabled = False
            ElseIf TabControl1.SelectedTab Is tpScanMode Then

                btnDisplayOff.Enabled = False
                btnDisplayOn.Enabled = False
                btnStartScanMode.Enabled = True
                btnStopScanMode.Enabled = False
                GetScanModeSetting()
            ElseIf TabControl1.SelectedTab Is tpCustomizeBlockLength Then
                btnUserReadMultiBlock.Enabled = False
                btnUserReadSingleBlock.Enabled = False
                btnUserWriteSingleBlock.Enabled = False
                btnGetUserBlockSize_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stops polling first, then reads the reader's scan settings and mirrors them into the
    ''' controls. Each bit of byte 1 selects one radio button of a pair, bytes 2 to 5 restore the
    ''' combo indexes, and bytes 6 to 9 restore the mark presets or custom characters. If byte 0 is
    ''' 1, the value btnStartScanMode_Click sends to switch scan mode on, polling resumes with the
    ''' running-state buttons; otherwise the idle state is set. On failure polling stays stopped and
    ''' the controls are left as they were, and the status is logged either way.
    ''' </summary>
    Private Sub GetScanModeSetting()
        Dim ret As Integer
        Dim ScanParams(10) As Byte
        ret = communicationErr

        fIsScanMode = False
        timerScanMode.Enabled = False

        ret = StaticClassReaderA.GetScanModeStatus(readerAddr, ScanParams, portIndex)


        If ret = 0 Then
            If (ScanParams(1) And 1) = 1 Then
                rdbScanModeWithComAddr.Checked = True
            Else
                rdbScanModeNoComAddr.Checked = True
            End If

            If (ScanParams(1) And 2) = 2 Then
                rdbScanModeWithUID.Checked = True
            Else
                rdbScanModeNoUID.Checked = True
            End If

            If (ScanParams(1) And 4) = 4 Then
                rdbScanModeIncludeSpecifyBlock.Checked = True
            Else
                rdbScanModeExcludeSpecifyBlock.Checked = True
            End If

            If (ScanParams(1) And 8) = 8 Then
                rdbScanModeWithSecWord.Checked = True
            Else
                rdbScanModeNoSecWord.Checked = True
            End If

            If (ScanParams(1) And 16) = 16 Then
                rdbScanModeHex.Checked = True
            Else
                rdbScanModeAscii.Checked = True
            End If

            If (ScanParams(1) And 32) = 32 Then
                rdbScanModeSwitchRF.Checked = True
            Else
                rdbScanModeNotSwitchRF.Checked = True
            End If

            If (ScanParams(1) And 64) = 64 Then
                rdbScanModeBuzzerOn.Checked = True
            Else
                rdbScanModeBuzzerOff.Checked = True
            End If

            If (ScanParams(1) And 128) = 128 Then
                rdbScanModeLedFlicker.Checked = True
            Else
                rdbScanModeLedNoFlicker.Checked = True
            End If

            cbbScanModeStartBlock.SelectedIndex = ScanParams(2)
            cbbScanModeBlockCount.SelectedIndex = ScanParams(3)
            cbbScanModeStartByte.SelectedIndex = ScanParams(4)
            cbbScanModeByteCount.SelectedIndex = ScanParams(5)
            If (ScanParams(6) And 128) = 128 Then
                ckbScanModeCoustomSpaceMark.Checked = True
                ' Convert.ToChar turns the stored byte back into the single character that
                ' btnStartScanMode_Click took from the text box.
                tbScanModeCoustomSpaceMark.Text = Convert.ToChar(ScanParams(7))
            Else
                ' Inverse of the 1 << index encoding in btnStartScanMode_Click: values below 16 give
                ' their bit number, e.g. 8 gives index 3. Values of 16 and above map through the high
                ' nibble, e.g. 16 gives index 4 and 32 gives index 5. Change both places together.
                If ScanParams(6) < 16 Then
                    cbbScanModeSpaceMark.SelectedIndex = CInt(Math.Log(ScanParams(6), 2))
                Else
                    cbbScanModeSpaceMark.SelectedIndex = (ScanParams(6) >> 4) + 3
                End If
            End If


            If (ScanParams(8) And 128) = 128 Then
                ckbScanModeCoustomEndMark.Checked = True
                tbScanModeCoustomEndMark.Text = Convert.ToChar(ScanParams(9))
            Else
                If ScanParams(8) < 16 Then
                    cbbScanModeEndMark.SelectedIndex = CInt(Math.Log(ScanParams(8), 2))
                Else
                    cbbScanModeEndMark.SelectedIndex = (ScanParams(8) >> 4) + 3
                End If
            End If

            If ScanParams(0) = 1 Then
                fIsScanMode = True
                timerScanMode.Enabled = True
                btnStartScanMode.Enabled = False
                btnDisplayOff.Enabled = True
                btnDisplayOn.Enabled = False
                btnStopScanMode.Enabled = True
            Else
                fIsScanMode = False
                timerScanMode.Enabled = False
                btnStartScanMode.Enabled = True
                btnDisplayOff.Enabled = False
                btnDisplayOn.Enabled = False
                btnStopScanMode.Enabled = False
            End If
        End If

        AddCmdLog("GetScanModeStatus", ret)

    End Sub
#End Region

#End Region

End Class
