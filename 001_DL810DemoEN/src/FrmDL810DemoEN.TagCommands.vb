' Handles the form's tag-command buttons for a reader reached through ReaderA.StaticClassReaderA.
' Each handler reads its inputs from form controls, calls one reader function with readerAddr and
' portIndex, shows any result and passes the return code to AddCmdLog. The inventory and scan
' handlers fill the UID combo boxes and list, and later commands read the UID chosen in
' cbbUIDListforInfo, so in address mode an inventory has to run before addressed commands.
' GetSystemInfo identifies the tag's vendor through GetTagInfo and fills the write-type,
' block-size and maximum-block lists. The maximum-block change handler then fills the block-number
' lists that block reads use. The GetState overloads turn address mode, write type and block size
' into the state byte sent with a command, and in test mode scan results accumulate in
' DSFIDAndUIDList and drive lvTestMode instead of the combo boxes.
Option Explicit On 
Imports System
Imports System.Windows.Forms.MessageBox

Imports System.Windows.Forms
Imports System.Data
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices


Partial Public Class FrmDL810DemoEN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the chosen scan time to the reader after converting the combo's text implicitly to a
    ''' Byte. On a zero return, btnGetReaderInfo_Click is run with Nothing arguments so the
    ''' displayed reader information shows the new value. The command is logged whatever the result.
    ''' </summary>
    Private Sub btnWriteInventoryScanTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWriteInventoryScanTime.Click
        Dim tempInventoryScanTime As Byte
        Dim iRet As Integer
        tempInventoryScanTime = cbbInventoryScanTimeToWrite.SelectedItem.ToString

        iRet = ReaderA.StaticClassReaderA.WriteInventoryScanTime(readerAddr, tempInventoryScanTime, portIndex)
        If iRet = 0 Then '刷新列表
            btnGetReaderInfo_Click(Nothing, Nothing)
        End If
        AddCmdLog("Write InvnetoryScanTime", iRet)
    End Sub

    ''' <summary>
    ''' Sends the access time from cbbAccessTimeToSet, implicitly converted to a Byte, and logs the
    ''' return code without refreshing any display.
    ''' </summary>
    Private Sub btnSetAccessTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetAccessTime.Click
        Dim tempAccessTime As Byte
        Dim iRet As Integer
        tempAccessTime = cbbAccessTimeToSet.SelectedItem.ToString
        iRet = ReaderA.StaticClassReaderA.SetAccessTime(readerAddr, tempAccessTime, portIndex)
        AddCmdLog("SetAccessTime", iRet)
    End Sub

    Private Sub btnGetAccessTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGetAccessTime.Click
        ' Cleared first so a failed read leaves the box empty rather than showing an earlier
        ' value.
        tbAccessTimeGetted.Text = ""
        Dim tempAccessTime As Byte
        Dim iRet As Integer
        iRet = ReaderA.StaticClassReaderA.GetAccessTime(readerAddr, tempAccessTime, portIndex)
        If iRet = 0 Then
            tbAccessTimeGetted.Text = tempAccessTime.ToString
        End If
        AddCmdLog("GetAccessTime", iRet)
    End Sub

    ''' <summary>
    ''' Parses hex text into bytes, two characters per byte, after removing spaces; for example "E0
    ''' 04 01" gives {&amp;HE0, &amp;H04, &amp;H01}. The array's upper bound is half the cleaned
    ''' length minus one, so a 16-character UID string becomes 8 bytes.
    ''' </summary>
    Private Function HexStringToByteArray(ByVal s As String) As Byte()
        s = s.Replace(" ", "")
        Dim buffer((s.Length / 2) - 1) As Byte
        For i As Integer = 0 To s.Length - 2 Step 2
            buffer(i / 2) = Convert.ToByte(s.Substring(i, 2), 16)
        Next
        Return buffer
    End Function

    ''' <summary>
    ''' Formats each byte as two uppercase hex digits followed by a space, e.g. {&amp;HA, &amp;H1F}
    ''' gives "0A 1F ". Callers strip the spaces with Replace to get the compact form that
    ''' HexStringToByteArray and the Substring offsets rely on.
    ''' </summary>
    Private Function ByteArrayToHexString(ByVal data() As Byte) As String
        Dim sb As New System.Text.StringBuilder(data.Length * 3)
        For Each b As Byte In data
            sb.Append(Convert.ToString(b, 16).PadLeft(2, "0"c).PadRight(3, " "c))
        Next
        Return sb.ToString().ToUpper()
    End Function
    ''' <summary>
    ''' State byte for commands with no variants: 0 in address mode, where a UID is sent, and 1
    ''' otherwise.
    ''' </summary>
    Private Function GetState() As Byte
        Return IIf(rdbAddressMode.Checked, &H0, &H1)
    End Function

    ''' <summary>
    ''' Adds 8 to the base state when the write type contains no "A": "B" gives 8 or 9, while "A"
    ''' and "A/B" give 0 or 1. An empty text also counts as lacking "A". The low bit again reflects
    ''' address mode.
    ''' </summary>
    Private Function GetState(ByVal writeType As String) As Byte
        If writeType.IndexOf("A") < 0 Then
            Return IIf(rdbAddressMode.Checked, &H8, &H9)
        Else
            Return IIf(rdbAddressMode.Checked, &H0, &H1)
        End If
    End Function


    ''' <summary>
    ''' Builds the state from three parts: 1 when not in address mode, 4 when the block size is not
    ''' 4, and 8 when write-type checking is on and the type lacks "A". For example, an 8-byte block
    ''' with type "B", checking on, in address mode gives 4 + 8 = 12. With isCheckWriteType False
    ''' the write type is ignored. The four branches cover every combination, so a value is always
    ''' returned.
    ''' </summary>
    Private Function GetState(ByVal blocSize As Byte, ByVal writeType As String, ByVal isCheckWriteType As Boolean) As Byte
        If blocSize <> 4 And Not isCheckWriteType Then
            Return IIf(rdbAddressMode.Checked, &H4, &H5)
        ElseIf blocSize = 4 And Not isCheckWriteType Then
            Return IIf(rdbAddressMode.Checked, &H0, &H1)
        ElseIf blocSize <> 4 And isCheckWriteType Then
            If writeType.IndexOf("A") < 0 Then
                Return IIf(rdbAddressMode.Checked, 12, 13)
            Else
                Return IIf(rdbAddressMode.Checked, &H4, &H5)
            End If
        ElseIf blocSize = 4 And isCheckWriteType Then
            If writeType.IndexOf("A") < 0 Then
                Return IIf(rdbAddressMode.Checked, &H8, &H9)
            Else
                Return IIf(rdbAddressMode.Checked, &H0, &H1)
            End If
        End If
    End Function

    ''' <summary>
    ''' Unlike the addressed commands below, this requires a selected UID even when address mode is
    ''' off. The UID is converted and sent in either mode, with GetState() supplying 0 or 1.
    ''' </summary>
    Private Sub btnResetToReady_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResetToReady.Click
        Dim state As Byte
        Dim uidtmp() As Byte
        Dim tempUID() As Byte = {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0}
        Dim errorCode As Byte
        Dim iRet As Byte
        uidtmp = tempUID

        If cbbUIDListforInfo.SelectedItem = Nothing Then
            MessageBox.Show("Select a UID", "Information")
            Return
        Else
            uidtmp = HexStringToByteArray(cbbUIDListforInfo.SelectedItem.ToString)
            state = GetState()
            iRet = ReaderA.StaticClassReaderA.ResetToReady(readerAddr, state, uidtmp, errorCode, portIndex)
            AddCmdLog("ResetToReady", iRet)
        End If
    End Sub

    '添加一般的标签命令的例子，以 Invenory命令为例。中文调试模式下，所有例子完全相同
    Private Sub btnInventoryNoAFI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInventoryWithAFI.Click, btnInventoryNoAFI.Click, btnUserInventoryWithAFI.Click, btnUserInventoryNoAFI.Click
        ' Single inventory for four buttons: the no-AFI buttons send state 0 with AFI 0, and the
        ' with-AFI buttons send state 1 with the AFI from their own page.
        Dim iRet As Integer = communicationErr
        Dim tempAFI As Byte = 0
        Dim CardNum As Byte = 0
        ' Nine bytes: one leading byte followed by the 8-byte UID. This gives the 18-character hex
        ' string that is split below.
        Dim uidtmp(8) As Byte
        Dim uidStr As String = "" '用以再16进制显示UID
        Dim inventoryState As Byte = 0

        ' Every UID list and block list is emptied before the command, so a failed inventory
        ' leaves nothing selectable from an earlier run.
        cbbUIDListforInfo.Items.Clear()
        cbbUserUidList.Items.Clear()
        lbUIDList.Items.Clear()
        labelCardNum.Text = "0"

        tbSystemInfoData.Text = ""
        tbSystemInfo.Text = ""

        cbbWriteType.Items.Clear()
        cbbEndBlockNum.Items.Clear()
        cbbBeginBlok.Items.Clear()
        cbbBlockNumToOperation.Items.Clear()

        If sender Is btnInventoryWithAFI Then
            If tbAFI.Text = "" Then
                MessageBox.Show("Input AFI", "Information")
                Return
            End If
            tempAFI = Convert.ToByte(tbAFI.Text, 16)
            ' inventoryState is 1 only when an AFI is supplied.
            inventoryState = 1
        End If

        If sender Is btnUserInventoryWithAFI Then
            If tbUserAFI.Text = "" Then
                MessageBox.Show("Input AFI", "Information")
                Return
            End If
            tempAFI = Convert.ToByte(tbUserAFI.Text, 16)
            inventoryState = 1
        End If

        iRet = ReaderA.StaticClassReaderA.Inventory(readerAddr, inventoryState, tempAFI, uidtmp, CardNum, portIndex)

        If iRet = 0 Then
            ' Characters 2 to 17 of the 18-character string are the UID offered to later commands.
            ' The whole string, leading byte included, goes to lbUIDList.
            uidStr = ByteArrayToHexString(uidtmp).Replace(" ", "")
            cbbUIDListforInfo.Items.Add(uidStr.Substring(2, 16))
            cbbUIDListforInfo.SelectedIndex = 0

            cbbUserUidList.Items.Add(uidStr.Substring(2, 16))
            cbbUserUidList.SelectedIndex = 0

            lbUIDList.Items.Add(uidStr.Substring(0, 18)) '可以显示标签的卡片类型
            labelCardNum.Text = CardNum.ToString()
        End If
        AddCmdLog("Invenory(Single)", iRet)
    End Sub

    ''' <summary>
    ''' Runs a scan-style inventory that can return several tags at once, 9 bytes per tag. Return
    ''' codes &amp;HA, &amp;HB and &amp;HE are treated as carrying a tag list, and any other code is
    ''' only logged. In test mode results accumulate across calls; otherwise the lists show only
    ''' this call's tags.
    ''' </summary>
    Private Sub btnNewInventoryScanNoAFI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewInventoryScanNoAFI.Click, btnContinueInventoryScanNoAFI.Click, btnNewInventoryScanWithAFI.Click, btnContinueInventoryScanWithAFI.Click, btnUserNewInventoryScanNoAFI.Click, btnUserContinueInventoryScanNoAFI.Click, btnUserNewInventoryScanWithAFI.Click, btnUserContinueInventoryScanWithAFI.Click
        Dim iRet As Integer = communicationErr
        ' The state starts at 6, a new scan without AFI. Continue without AFI is 2, new with AFI
        ' is 7, and continue with AFI is 3. The user page's buttons take the states of their
        ' counterparts. Buttons that match no branch below keep 6.
        Dim inventoryState As Byte = 6
        Dim tempAFI As Byte = 0
        ' Receive buffer of 2351 bytes, room for 261 nine-byte records. It is trimmed to the
        ' reported count after the call.
        Dim tempUIDList(2350) As Byte
        Dim tagNum As Byte = 0
        Dim Lvi As New ListViewItem
        Dim uidstr As String = ""
        Dim firmName As String = ""
        Dim uidtmp As String = ""
        Dim tempBlockSize As Byte = 0
        Dim tempBlockNum As Byte = 0
        Dim tagTypeStr As String = ""

        cbbUIDListforInfo.Items.Clear()
        cbbUserUidList.Items.Clear()
        lbUIDList.Items.Clear()
        labelCardNum.Text = "0"

        tbSystemInfoData.Text = ""
        tbSystemInfo.Text = ""

        cbbWriteType.Items.Clear()
        cbbEndBlockNum.Items.Clear()
        cbbBeginBlok.Items.Clear()
        cbbBlockNumToOperation.Items.Clear()
        cbbMaxBlockNum.Items.Clear()
        cbbBlockSize.Items.Clear()

        If sender Is btnContinueInventoryScanNoAFI Or sender Is btnUserContinueInventoryScanNoAFI Then
            inventoryState = &H2
        ElseIf sender Is btnNewInventoryScanWithAFI Or sender Is btnUserNewInventoryScanWithAFI Then
            ' The customized block length page takes the AFI from tbUserAFI, and any other tab takes
            ' it from tbAFI.
            If TabControl1.SelectedTab Is tpCustomizeBlockLength Then '用户自定义页
                If tbUserAFI.Text = "" Then
                    MessageBox.Show("Input AFI", "Information")
                    Return
                End If
                tempAFI = Convert.ToByte(tbUserAFI.Text, 16)
            Else '例子页
                If tbAFI.Text = "" Then
                    MessageBox.Show("Input AFI", "Information")
                    Return
                End If
                tempAFI = Convert.ToByte(tbAFI.Text, 16)
            End If
            inventoryState = &H7
        ElseIf sender Is btnContinueInventoryScanWithAFI Or sender Is btnUserContinueInventoryScanWithAFI Then
            If TabControl1.SelectedTab Is tpCustomizeBlockLength Then '用户自定义页
                If tbUserAFI.Text = "" Then
                    MessageBox.Show("Input AFI", "Information")
                    Return
                End If
                tempAFI = Convert.ToByte(tbUserAFI.Text, 16)
            Else '例子页
                If tbAFI.Text = "" Then
                    MessageBox.Show("Input AFI", "Information")
                    Return
                End If
                tempAFI = Convert.ToByte(tbAFI.Text, 16)
            End If
            inventoryState = &H3
        End If

        iRet = ReaderA.StaticClassReaderA.Inventory(readerAddr, inventoryState, tempAFI, tempUIDList, tagNum, portIndex)

        If iRet = &HA Or iRet = &HB Or iRet = &HE Then
            ' Trimmed to tagNum records so the hex string has exactly 18 characters per tag; for 3
            ' tags the array is 27 bytes and the string 54 characters.
            Array.Resize(tempUIDList, tagNum * 9)
            uidtmp = ByteArrayToHexString(tempUIDList).Replace(" ", "")
            If fIsTestMode Then  '测试模式
                ' DSFIDAndUIDList is kept between calls and only grows here, so totalCardNumber
                ' counts every distinct record it holds, not just this scan's tags.
                DeleteRepeatUID(uidtmp, DSFIDAndUIDList)
                totalCardNumber = CByte(DSFIDAndUIDList.Length / 18)
                If iRet = &HE Then
                    ' Only an &HE return refreshes the test grid. Rows are added with three empty
                    ' subitems, or removed from the end, until the row count equals
                    ' totalCardNumber, and then each row is rewritten from its 18-character
                    ' record.
                    While lvTestMode.Items.Count < totalCardNumber
                        Lvi = lvTestMode.Items.Add((lvTestMode.Items.Count + 1).ToString())
                        Lvi.SubItems.Add("")
                        Lvi.SubItems.Add("")
                        Lvi.SubItems.Add("")
                    End While

                    While (lvTestMode.Items.Count > totalCardNumber)
                        lvTestMode.Items.Remove(lvTestMode.Items(lvTestMode.Items.Count - 1))
                    End While

                    For m As Integer = 0 To totalCardNumber - 1
                        Lvi = lvTestMode.Items(m)

                        ' Offsets 14 and 16 are UID bytes 6 and 7, because the UID starts after
                        ' the 2-character leading byte. These are the same bytes GetSystemInfo
                        ' passes as tempUid(6) and tempUid(7). For an unknown code, tempBlockSize,
                        ' tempBlockNum and tagTypeStr keep the previous tag's values.
                        GetTagInfo(Convert.ToByte(DSFIDAndUIDList.Substring(18 * m + 14, 2), 16), Convert.ToByte(DSFIDAndUIDList.Substring(18 * m + 16, 2), 16), firmName, tempBlockSize, tempBlockNum, tagTypeStr)
                        ChangeSubItem(Lvi, 1, firmName)
                        ' Subitem 2 gets the 16-character UID and subitem 3 the leading byte of
                        ' the same record.
                        uidstr = DSFIDAndUIDList.Substring(18 * m + 2, 16)
                        ChangeSubItem(Lvi, 2, uidstr)
                        uidstr = DSFIDAndUIDList.Substring(18 * m, 2)
                        ChangeSubItem(Lvi, 3, uidstr)

                    Next
                End If

                '如果 第一次有新卡 then下一次 进行 继续查询
                If iRet = &HB Then
                    ' On &HB the handler calls itself as the continue-without-AFI button, so the
                    ' next scan uses state 2. This repeats, each call clearing the lists again,
                    ' until a return other than &HB arrives. The nested call logs with the
                    ' continue button's text, and this call still logs afterwards.
                    btnNewInventoryScanNoAFI_Click(btnContinueInventoryScanNoAFI, Nothing)
                End If
            Else '非测试模式

                ' Outside test mode only &HE and &HB fill the lists, and &HA leaves them empty.
                ' Each record adds its UID to both combo boxes and its full 18 characters, leading
                ' byte included, to lbUIDList.
                If iRet = &HE Or iRet = &HB Then
                    For k As Integer = 0 To tagNum - 1
                        uidstr = uidtmp.Substring(18 * k + 2, 16)
                        cbbUIDListforInfo.Items.Add(uidstr)
                        cbbUserUidList.Items.Add(uidstr)
                        lbUIDList.Items.Add(uidtmp.Substring(18 * k, 18))
                        labelCardNum.Text = tagNum.ToString
                    Next
                    ' Selecting index 0 in both combo boxes gives later commands a UID without the
                    ' user choosing one.
                    If tagNum > 0 Then '默认选择第一个 有关UID的，其他组合框也绑定这个组合框
                        cbbUIDListforInfo.SelectedIndex = 0
                        cbbUserUidList.SelectedIndex = 0
                    End If
                End If

            End If  '非测试模式
        End If


        ' In test mode any accumulated tag makes the log record a code of 0, whatever this scan
        ' returned. The log text is the clicked button's caption.
        If fIsTestMode = True And totalCardNumber <> 0 Then ' 测试模式下记录日志显示的图标
            AddCmdLog(CType(sender, Button).Text, 0)
        Else
            AddCmdLog(CType(sender, Button).Text, iRet)
        End If

    End Sub

    ''' <summary>
    ''' Writes the subitem only when its text differs, so unchanged cells in the test grid are not
    ''' reassigned on each scan.
    ''' </summary>
    Private Sub ChangeSubItem(ByVal ListItem As ListViewItem, ByVal subItemIndex As Integer, ByVal ItemText As String)
        If Not (ListItem.SubItems(subItemIndex).Text = ItemText) Then ListItem.SubItems(subItemIndex).Text = ItemText '改变条目信息
    End Sub

    ''' <summary>
    ''' Appends each 18-character record of tempUIDString to unipueUIDString unless that text
    ''' already appears in it. For example, with R1 already held and input R1R2, only R2 is
    ''' appended, leaving 36 characters. The result goes back to the caller through ByRef.
    ''' </summary>
    Private Sub DeleteRepeatUID(ByVal tempUIDString As String, ByRef unipueUIDString As String)
        Dim tempstr As String
        For i As Integer = 0 To tempUIDString.Length / 18 - 1
            tempstr = tempUIDString.Substring(18 * i, 18)
            If unipueUIDString.IndexOf(tempstr) < 0 Then '原来的字符中不包含对象字符
                unipueUIDString = unipueUIDString + tempstr
            End If
        Next

    End Sub

    ''' <summary>
    ''' Maps the vendor code to a fixed block size, block count, tag type and vendor name. Only the
    ''' &amp;H5 case looks at OtherCode, giving 250 blocks for &amp;HE0 and 58 otherwise. For an
    ''' unlisted code only FirmName is set, to empty.
    ''' </summary>
    Private Sub GetTagInfo(ByVal FirmCode As Byte, ByVal OtherCode As Byte, ByRef FirmName As String, ByRef BlockSize As Byte, ByRef BlockNum As Byte, ByRef TagType As String)
        Select Case FirmCode
            Case &H2 '旋风
                BlockSize = 4
                BlockNum = 16
                TagType = "B"
                FirmName = "STMicroelectronics"
            Case &H4 '飞利浦/恩智浦
                BlockSize = 4
                BlockNum = 28
                TagType = "B"
                FirmName = "Philips Semiconductors"
            Case &H5 '英飞凌
                BlockSize = 4

                If OtherCode = &HE0 Then '复旦
                    BlockNum = 250
                ElseIf OtherCode = &H60 Then '英飞凌 SRIX4K
                    BlockNum = 58
                Else
                    BlockNum = 58
                End If
                TagType = "B"
                FirmName = "Infineon"
            Case &H7 '仪器
                BlockSize = 4
                BlockNum = 64
                TagType = "A"
                FirmName = "Texas Instruments"
            Case &H8
                BlockSize = 8
                BlockNum = 250
                TagType = "A/B"
                FirmName = "Fujitsu"
            Case &H16 'EM MICRO
                BlockSize = 4
                BlockNum = 14
                TagType = "A"
                FirmName = "EM Microelectronic"
            Case Else
                FirmName = ""
        End Select
    End Sub

    ''' <summary>
    ''' Reads system information for the selected UID, or with state 1 when address mode is off, and
    ''' rebuilds the block-related lists from the tag's vendor code.
    ''' </summary>
    Private Sub btnGetSystemInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGetSystemInfo.Click
        Dim iRet As Integer = communicationErr
        Dim errorCode As Byte = 0
        Dim TempDSFID As Byte = 0
        Dim TempAFI As Byte = 0
        Dim TempBlockSize As Byte = 0
        Dim TempBlockNum As Byte = 0
        Dim TempInfoFlag As Byte
        Dim tempICReference As Byte = 0
        Dim tempMemorySize(1) As Byte
        ' tempUid0 is the UID sent to the reader and keeps its initial contents outside address
        ' mode. tempUid receives the UID the reader reports.
        Dim tempUid0(7) As Byte
        Dim tempUid(7) As Byte
        Dim tempFirmNameInfo As String = "" '在状态行显示厂商信息
        Dim tagTypeStr As String = ""

        tempUid = New Byte(7) {} '用于保存UDI根据读写器状态 仍然可以为零值
        tempMemorySize = New Byte(1) {}
        TempBlockSize = 0
        TempBlockNum = 0
        tagTypeStr = ""

        Dim state As Byte = 0

        If (rdbAddressMode.Checked And (cbbUIDListforInfo.Items.Count = 0 Or cbbUIDListforInfo.SelectedItem Is Nothing)) Then
            MessageBox.Show("Select a UID", "Information")
            Return
        End If

        state = GetState()
        If rdbAddressMode.Checked Then
            tempUid0 = HexStringToByteArray(cbbUIDListforInfo.SelectedItem.ToString)
        End If
        iRet = ReaderA.StaticClassReaderA.GetSystemInformation(readerAddr, state, tempUid0, TempInfoFlag, tempUid, TempDSFID, TempAFI, tempMemorySize, tempICReference, errorCode, portIndex)

        ' The displays are cleared after the call regardless of its result, so a failure leaves
        ' the write-type, block-size and block lists empty.
        tbSystemInfoData.Text = ""
        tbSystemInfo.Text = ""
        cbbWriteType.Items.Clear()
        cbbEndBlockNum.Items.Clear()
        cbbBeginBlok.Items.Clear()
        cbbBlockNumToOperation.Items.Clear()
        cbbMaxBlockNum.Items.Clear()
        cbbBlockSize.Items.Clear()

        If iRet = 0 Then
            tbSystemInfoData.Text = ByteArrayToHexString(tempUid).Replace(" ", "")
            tbSystemInfo.Text = "UID0: " + ByteArrayToHexString(tempUid).Replace(" ", "")
            ' Each set bit of the info flag appends one field, in order: &H1 DSFID, &H2 AFI, &H4
            ' memory size, &H8 IC reference. With flag &H3, for instance, tbSystemInfoData holds
            ' the UID, DSFID and AFI separated by spaces, and tbSystemInfo holds the same values
            ' with labels.
            If (TempInfoFlag And &H1) = &H1 Then
                tbSystemInfoData.Text = tbSystemInfoData.Text + " " + Convert.ToString(TempDSFID, 16).PadLeft(2, "0"c).ToUpper()
                tbSystemInfo.Text = tbSystemInfo.Text + " DSFID: " + Convert.ToString(TempDSFID, 16).PadLeft(2, "0"c).ToUpper()
            End If
            If (TempInfoFlag And &H2) = &H2 Then
                tbSystemInfoData.Text = tbSystemInfoData.Text + " " + Convert.ToString(TempAFI, 16).PadLeft(2, "0"c).ToUpper()
                tbSystemInfo.Text = tbSystemInfo.Text + " AFI: " + Convert.ToString(TempAFI, 16).PadLeft(2, "0"c).ToUpper()
            End If
            If (TempInfoFlag And &H4) = &H4 Then
                tbSystemInfoData.Text = tbSystemInfoData.Text + " " + ByteArrayToHexString(tempMemorySize).Replace(" ", "")
                tbSystemInfo.Text = tbSystemInfo.Text + " MemorySize: " + ByteArrayToHexString(tempMemorySize).Replace(" ", "")
            End If
            If (TempInfoFlag And &H8) = &H8 Then
                tbSystemInfoData.Text = tbSystemInfoData.Text + " " + Convert.ToString(tempICReference, 16).PadLeft(2, "0"c).ToUpper()
                tbSystemInfo.Text = tbSystemInfo.Text + " ICReference: " + Convert.ToString(tempICReference, 16).PadLeft(2, "0"c).ToUpper()
            End If

            '更新block list 和block size list
            GetTagInfo(tempUid(6), tempUid(7), tempFirmNameInfo, TempBlockSize, TempBlockNum, tagTypeStr)

            ' The write type defaults to "B" whenever the tag type contains B, so "A/B" tags also
            ' start on "B". GetState(writeType) then adds 8 to the state for the write and lock
            ' commands.
            cbbWriteType.Items.Add("A")
            cbbWriteType.Items.Add("B")
            If tagTypeStr.IndexOf("B") <> -1 Then  '包含 B
                cbbWriteType.SelectedIndex = 1
            Else
                cbbWriteType.SelectedIndex = 0
            End If

            cbbBlockSize.Items.Add("4")
            cbbBlockSize.Items.Add("8")

            ' Any block size other than 8 selects 4, including the 0 left by an unknown vendor.
            If TempBlockSize = &H8 Then
                cbbBlockSize.SelectedIndex = 1
            Else
                cbbBlockSize.SelectedIndex = 0
            End If

            ' Items 0 to 255 make each index equal to its number, so the max-block index is also
            ' the highest block number.
            For mi As Integer = 0 To 255
                cbbMaxBlockNum.Items.Add(mi.ToString)
            Next
            ' Setting the index fires cbbMaxBlockNum_SelectedIndexChanged, which fills the
            ' block-number lists. A 28-block tag gives index 27, so blocks 0 to 27 become
            ' selectable. An unknown vendor leaves TempBlockNum at 0, the index becomes -1, and no
            ' maximum is selected.
            cbbMaxBlockNum.SelectedIndex = TempBlockNum - 1

            ' Example text: "Texas Instruments,Type A, 4 Bytes/Block, 64 Blocks".
            StatusBar1.Panels(2).Text = tempFirmNameInfo + ",Type " + tagTypeStr + ", " + TempBlockSize.ToString + " Bytes/Block, " + TempBlockNum.ToString + " Blocks"
        End If
        AddCmdLog("GetSystemInfomation", iRet, errorCode)
    End Sub

    ''' <summary>
    ''' Writes the hex AFI from tbAFI; Convert.ToByte throws if the text is not a hex value that
    ''' fits a byte. The UID check and conversion apply only in address mode.
    ''' </summary>
    Private Sub btnWriteAFI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWriteAFI.Click
        Dim iRet As Integer = communicationErr
        Dim state As Byte = 0
        Dim tempUID() As Byte = {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0}
        Dim tempAFI As Byte = 0
        Dim errorCode As Byte = 0

        If rdbAddressMode.Checked And (cbbUIDListforInfo.Items.Count = 0 Or cbbUIDListforInfo.SelectedItem Is Nothing) Then
            MessageBox.Show("Select a UID", "Information")
            Return
        End If
        If tbAFI.Text = "" Then
            MessageBox.Show("Input AFI", "Information")
            Return
        End If
        tempAFI = Convert.ToByte(tbAFI.Text, 16)
        If rdbAddressMode.Checked Then
            tempUID = HexStringToByteArray(cbbUIDListforInfo.SelectedItem.ToString)
        End If
        ' cbbWriteType.Text decides whether 8 is added to the state; see
        ' GetState(writeType).
        state = GetState(cbbWriteType.Text)
        iRet = ReaderA.StaticClassReaderA.WriteAFI(readerAddr, state, tempUID, tempAFI, errorCode, portIndex)
        AddCmdLog("Wrtite AFI", iRet, errorCode)
    End Sub

    Private Sub btnLockAFI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLockAFI.Click
        Dim iRet As Integer = communicationErr
        Dim state As Byte = 0
        Dim tempUID() As Byte = {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0}
        Dim errorCode As Byte = 0
        ' Confirmation comes before the UID check, so cancelling skips all validation and nothing
        ' is logged.
        If MessageBox.Show(Me, "Lock AFI ?", "Lock", MessageBoxButtons.OKCancel) = DialogResult.Cancel Then
            Exit Sub
        End If
        If rdbAddressMode.Checked And (cbbUIDListforInfo.Items.Count = 0 Or cbbUIDListforInfo.SelectedItem Is Nothing) Then
            MessageBox.Show("Select a UID", "Information")
            Return
        End If
        If rdbAddressMode.Checked Then
            tempUID = HexStringToByteArray(cbbUIDListforInfo.SelectedItem.ToString)
        End If
        state = GetState(cbbWriteType.Text)
        iRet = ReaderA.StaticClassReaderA.LockAFI(readerAddr, state, tempUID, errorCode, portIndex)
        AddCmdLog("Lock AFI", iRet, errorCode)
    End Sub

    ''' <summary>
    ''' Follows the same steps as btnWriteAFI_Click with the DSFID from tbDSFID, and the write type
    ''' again selects state 0/1 or 8/9.
    ''' </summary>
    Private Sub btnWriteDSFID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWriteDSFID.Click
        Dim iRet As Integer = communicationErr
        Dim state As Byte = 0
        Dim tempUID() As Byte = {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0}
        Dim tempDSFID As Byte = 0
        Dim errorCode As Byte = 0

        If rdbAddressMode.Checked And (cbbUIDListforInfo.Items.Count = 0 Or cbbUIDListforInfo.SelectedItem Is Nothing) Then
            MessageBox.Show("Select a UID", "Information")
            Return
        End If
        If tbDSFID.Text = "" Then
            MessageBox.Show("Input DSFID", "Information")
            Return
        End If
        tempDSFID = Convert.ToByte(tbDSFID.Text, 16)
        If rdbAddressMode.Checked Then
            tempUID = HexStringToByteArray(cbbUIDListforInfo.SelectedItem.ToString)
        End If
        state = GetState(cbbWriteType.Text)
        iRet = ReaderA.StaticClassReaderA.WriteDSFID(readerAddr, state, tempUID, tempDSFID, errorCode, portIndex)
        AddCmdLog("Write DSFID", iRet, errorCode)

    End Sub

    ''' <summary>
    ''' Asks for confirmation first, then sends the lock with the same state rules as the DSFID
    ''' write.
    ''' </summary>
    Private Sub btnLockDSFID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLockDSFID.Click
        Dim iRet As Integer = communicationErr
        Dim state As Byte = 0
        Dim tempUID() As Byte = {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0}
        Dim errorCode As Byte = 0
        If MessageBox.Show(Me, "Lock DSFID ?", "Lock", MessageBoxButtons.OKCancel) = DialogResult.Cancel Then
            Exit Sub
        End If
        If rdbAddressMode.Checked And (cbbUIDListforInfo.Items.Count = 0 Or cbbUIDListforInfo.SelectedItem Is Nothing) Then
            MessageBox.Show("Select a UID", "Information")
            Return
        End If
        If rdbAddressMode.Checked Then
            tempUID = HexStringToByteArray(cbbUIDListforInfo.SelectedItem.ToString)
        End If
        state = GetState(cbbWriteType.Text)
        iRet = ReaderA.StaticClassReaderA.LockDSFID(readerAddr, state, tempUID, errorCode, portIndex)
        AddCmdLog("Lock DSFID", iRet, errorCode)
    End Sub

    ''' <summary>
    ''' Select and StayQuiet always need a UID and take no state byte, so address mode has no effect
    ''' on them.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Dim iRet As Integer = communicationErr
        Dim errorCode As Byte = 0
        Dim tempUID(7) As Byte
        If cbbUIDListforInfo.Items.Count = 0 Or cbbUIDListforInfo.SelectedItem Is Nothing Then
            MessageBox.Show("Select a UID", "Information")
            Return
        End If
        tempUID = HexStringToByteArray(cbbUIDListforInfo.SelectedItem.ToString)
        iRet = ReaderA.StaticClassReaderA.Select(readerAddr, tempUID, errorCode, portIndex)
        AddCmdLog("Select", iRet, errorCode)
    End Sub

    Private Sub btnStayQuite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStayQuite.Click
        Dim iRet As Integer = communicationErr
        Dim errorCode As Byte = 0
        Dim tempUID(7) As Byte
        If (cbbUIDListforInfo.Items.Count = 0 Or cbbUIDListforInfo.SelectedItem Is Nothing) Then
            MessageBox.Show("Select a UID", "Information")
            Return
        End If
        tempUID = HexStringToByteArray(cbbUIDListforInfo.SelectedItem.ToString)
        iRet = ReaderA.StaticClassReaderA.StayQuiet(readerAddr, tempUID, errorCode, portIndex)
        AddCmdLog("StayQuiet", iRet, errorCode)
    End Sub

    ''' <summary>
    ''' One bit per antenna: ANT1 &amp;H1, ANT2 &amp;H2, ANT3 &amp;H4, ANT4 &amp;H8. If no button is
    ''' checked, 0 is sent.
    ''' </summary>
    Private Sub bntSetActiveANT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntSetActiveANT.Click
        Dim iRet As Integer = communicationErr
        Dim antSetting As Byte = 0
        If rbANT1.Checked = True Then
            antSetting = &H1
        ElseIf rbANT2.Checked = True Then
            antSetting = &H2
        ElseIf rbANT3.Checked = True Then
            antSetting = &H4
        ElseIf rbANT4.Checked = True Then
            antSetting = &H8
        End If
        iRet = ReaderA.StaticClassReaderA.SetActiveANT(readerAddr, antSetting, portIndex)
        AddCmdLog("Set Active Antenna", iRet)
    End Sub
    Private Sub btnSetReceiveChannel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetReceiveChannel.Click
        Dim iRet As Integer = communicationErr
        Dim channelSetting As Byte = 0
        ' Bit 1 comes from checkBSetRTXChannel and bit 0 from checkBSetRXChannel, so both checked
        ' gives 3 and only RX gives 1.
        channelSetting = IIf(checkBSetRTXChannel.Checked, 1, 0) * 2 + IIf(checkBSetRXChannel.Checked, 1, 0)
        '1 -- 设置 0 -- 不选择
        '光标置1，设置为收发通道；checkBSetRTXChannel
        'checkBSetRXChannel 光标置1，设置为收通道。
        iRet = ReaderA.StaticClassReaderA.SetReceiveChannel(readerAddr, channelSetting, portIndex)
        AddCmdLog("Set Receive Channel", iRet)
    End Sub

    '根据最大可选地址，更新 起始地址、结束地址、操作地址等组合框的项目
    Private Sub cbbMaxBlockNum_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbMaxBlockNum.SelectedIndexChanged
        ' The lists are refilled from 0 to the chosen maximum on every change.
        Dim CmaxBlockNum As Byte = cbbMaxBlockNum.SelectedIndex
        cbbBlockNumToOperation.Items.Clear()
        cbbBeginBlok.Items.Clear()
        cbbEndBlockNum.Items.Clear()
        ' SelectedIndex equals the maximum block number because cbbMaxBlockNum holds 0 to 255 in
        ' order. The loop is inclusive, so a maximum of 27 yields 28 entries.
        For i As Integer = 0 To CmaxBlockNum

            ' Two lists hold Integer items and cbbEndBlockNum holds strings. The block read uses
            ' SelectedIndex, which equals the block number in every list.
            cbbBlockNumToOperation.Items.Add(i)
            cbbBeginBlok.Items.Add(i)
            cbbEndBlockNum.Items.Add(i.ToString)
        Next
        ' Each list starts on block 0.
        cbbBlockNumToOperation.SelectedIndex = 0
        cbbBeginBlok.SelectedIndex = 0
        cbbEndBlockNum.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Reads one block of 4 or 8 bytes, as picked in cbbBlockSize. The block number is the selected
    ''' index of cbbBlockNumToOperation.
    ''' </summary>
    Private Sub btnReadSingleBlock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReadSingleBlock.Click
        Dim iRet As Integer = communicationErr
        Dim state As Byte = 0
        Dim errorCode As Byte = 0
        Dim currentBlockNum As Byte
        Dim securityStatus As Byte = 0
        Dim TempDataRead() As Byte
        Dim tempUID() As Byte = {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0}
        If (rdbAddressMode.Checked And (cbbUIDListforInfo.Items.Count = 0 Or cbbUIDListforInfo.SelectedItem Is Nothing)) Then
            MessageBox.Show("Select a UID", "Information")
            Return
        End If
        tbDataReaded.Text = ""
        If cbbBlockNumToOperation.SelectedIndex < 0 Then
            MessageBox.Show("Block number error", "Information")
            Return
        End If
        currentBlockNum = cbbBlockNumToOperation.SelectedIndex
        ' Index 0 of cbbBlockSize means 4 bytes and index 1 means 8, so the size passed is 4 or 8
        ' and the buffer's upper bound 3 or 7. With write-type checking off, the state is 0/1 for
        ' 4-byte blocks and 4/5 for 8-byte blocks.
        state = GetState(cbbBlockSize.SelectedIndex * 4 + 4, "", False)
        ReDim TempDataRead(cbbBlockSize.SelectedIndex * 4 + 3)
        If rdbAddressMode.Checked Then
            tempUID = HexStringToByteArray(cbbUIDListforInfo.SelectedItem.ToString)
        End If

        iRet = ReaderA.StaticClassReaderA.ReadSingleBlock(readerAddr, state, tempUID, currentBlockNum, securityStatus, TempDataRead, errorCode, portIndex)
        If iRet = 0 Then
            ' Shows the security status as two lowercase hex digits, then the block data as
            ' uppercase hex; e.g. status 1 with data 12 34 AB CD displays as "01 1234ABCD".
            tbDataReaded.Text = securityStatus.ToString("x2") + " " + ByteArrayToHexString(TempDataRead).Replace(" ", "")
        End If
        AddCmdLog("ReadSingleBlock", iRet, errorCode)
    End Sub

End Class
