''' <summary>
''' The jobs of the test mode, scan mode, customized block length and transparent command pages.
''' </summary>
Public Class PageJobTests

    <Fact>
    Public Sub TestModeListsEachTagWithItsMaker()
        Using d As New FormDriver()
            d.ShowTab("tpTestMode")
            d.Click("btnStartTestMode")
            Dim rows As ListView = d.Ctl(Of ListView)("lvTestMode")
            ' WaitFor pumps messages so the form's timer can keep adding rows. The wait ends once
            ' exactly three rows are in the list, or it gives up after five seconds and the assert
            ' fails.
            Assert.True(d.WaitFor(Function() rows.Items.Count = 3))
            ' Test mode is stopped before the remaining asserts. This keeps the list from growing
            ' while it is read, and it lets the start button come back enabled, which the last
            ' assert checks.
            d.Click("btnStopTestMode")
            ' Column 1 of each row holds the maker, and the rows keep the order in which they were
            ' added.
            Assert.Equal({"Philips Semiconductors", "Texas Instruments", "Fujitsu"}, rows.Items.Cast(Of ListViewItem)().Select(Function(row) row.SubItems(1).Text))
            ' Column 2 holds the UID as sixteen hex digits. Row 1 is the second tag in the list.
            Assert.Equal("02102030405007E0", rows.Items(1).SubItems(2).Text)
            Assert.True(d.Ctl(Of Button)("btnStartTestMode").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ScanModeShowsTagsUntilStopped()
        Using d As New FormDriver()
            d.ShowTab("tpScanMode")
            ' Opening the page asks the reader for its scan mode status at once, so the status bar
            ' already ends with that result before any click.
            Assert.EndsWith("GetScanModeStatus: successfully", d.Status())
            Dim data As TextBox = d.Ctl(Of TextBox)("tbScanModeData")
            ' A custom mark left empty is asked for before scan mode starts.
            d.Ctl(Of CheckBox)("ckbScanModeCoustomSpaceMark").Checked = True
            ' The custom mark box is checked but its text is empty, so the click raises a modal
            ' box that ClickConfirmed answers. The start button staying enabled shows that scan
            ' mode did not start.
            d.ClickConfirmed("btnStartScanMode")
            Assert.True(d.Ctl(Of Button)("btnStartScanMode").Enabled)
            d.Ctl(Of CheckBox)("ckbScanModeCoustomSpaceMark").Checked = False
            d.Click("btnStartScanMode")
            ' Each scanned tag is appended as spaced hex bytes. The expected line ends in 0D 0A
            ' because no custom mark is set now.
            Assert.True(d.WaitFor(Function() data.Text.Contains("03 10 20 30 40 50 08 E0 0D 0A")))
            ' Display off enables btnDisplayOn. Display is switched back on before stopping, so
            ' scan mode ends with display on.
            d.Click("btnDisplayOff")
            Assert.True(d.Ctl(Of Button)("btnDisplayOn").Enabled)
            d.Click("btnDisplayOn")
            d.Click("btnStopScanMode")
            Assert.EndsWith("ExitScanMode: successfully", d.Status())
            Assert.True(d.Ctl(Of GroupBox)("gbpScanModeSetting").Enabled)
            ' The data box is emptied to exactly an empty string, not just whitespace.
            d.Click("btnCleanScanModeData")
            Assert.Equal("", data.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ScanModeSettingsAreReadBackWhenThePageOpens()
        Using d As New FormDriver()
            d.ShowTab("tpScanMode")
            ' These choices take effect when scan mode starts: ASCII output with the reader
            ' address, space mark index 3 and end mark index 2.
            d.Ctl(Of RadioButton)("rdbScanModeAscii").Checked = True
            d.Ctl(Of RadioButton)("rdbScanModeWithComAddr").Checked = True
            d.Combo("cbbScanModeSpaceMark").SelectedIndex = 3
            d.Combo("cbbScanModeEndMark").SelectedIndex = 2
            d.Click("btnStartScanMode")
            Dim data As TextBox = d.Ctl(Of TextBox)("tbScanModeData")
            ' With these settings a tag arrives as address 00, a colon, the UID and a line feed.
            Assert.True(d.WaitFor(Function() data.Text.Contains("00:01102030405004E0" & vbLf)))
            ' The controls are changed while another page is shown. Reopening the page can then
            ' only restore index 3, index 2 and ASCII by reading them back from the reader, not
            ' because the controls kept their values.
            d.ShowTab("tpCmd")
            d.Ctl(Of RadioButton)("rdbScanModeHex").Checked = True
            d.Combo("cbbScanModeSpaceMark").SelectedIndex = 0
            d.ShowTab("tpScanMode")
            ' The values are captured before the controls are reset, because the asserts run only
            ' after scan mode has been stopped.
            Dim spaceMark As Integer = d.Combo("cbbScanModeSpaceMark").SelectedIndex
            Dim endMark As Integer = d.Combo("cbbScanModeEndMark").SelectedIndex
            Dim ascii As Boolean = d.Ctl(Of RadioButton)("rdbScanModeAscii").Checked
            Dim stopEnabled As Boolean = d.Ctl(Of Button)("btnStopScanMode").Enabled
            ' Hex, no address and index 0 are put back before stopping, so later tests start from
            ' these settings.
            d.Ctl(Of RadioButton)("rdbScanModeHex").Checked = True
            d.Ctl(Of RadioButton)("rdbScanModeNoComAddr").Checked = True
            d.Combo("cbbScanModeSpaceMark").SelectedIndex = 0
            d.Combo("cbbScanModeEndMark").SelectedIndex = 0
            d.Click("btnStopScanMode")
            Assert.Equal(3, spaceMark)
            Assert.Equal(2, endMark)
            Assert.True(ascii)
            Assert.True(stopEnabled)
        End Using
    End Sub

    <Fact>
    Public Sub UserBlockLengthIsSetAndRead()
        Using d As New FormDriver()
            d.ShowTab("tpCustomizeBlockLength")
            ' The page reads the block length as it opens. The form formats the text with a
            ' leading space, so " 04" must match exactly.
            Assert.Equal(" 04", d.Text("tbUserBlockSizeGet"))
            d.Combo("cbUserBlockSizeSet").SelectedIndex = 7
            ' Index 7 is read back as " 08". Index 3 is set afterwards so that the length is
            ' restored before the asserts run.
            d.Click("btnSetUserBlockSize")
            d.Click("btnGetUserBlockSize")
            Dim shown As String = d.Text("tbUserBlockSizeGet")
            d.Combo("cbUserBlockSizeSet").SelectedIndex = 3
            d.Click("btnSetUserBlockSize")
            Assert.Equal(" 08", shown)
            Assert.EndsWith("Set Defined Block Length: successfully", d.Status())
        End Using
    End Sub

    <Fact>
    Public Sub UserPageInventoriesUseTheirOwnAfi()
        Using d As New FormDriver()
            ' PickTag with "07" prepares a tag on the main page. Its AFI is then written as 42,
            ' and the main AFI box is changed to 77, so only tbUserAFI can make the user page
            ' match 42.
            TagJobTests.PickTag(d, "07")
            d.Click("btnGetSystemInfo")
            d.SetText("tbAFI", "42")
            d.Click("btnWriteAFI")
            d.SetText("tbAFI", "77")
            d.ShowTab("tpCustomizeBlockLength")
            d.Click("btnUserInventoryNoAFI")
            Assert.Equal(1, d.Combo("cbbUserUidList").Items.Count)
            ' On the same tags, the plain inventory lists one UID and the new inventory scan lists
            ' three.
            d.Click("btnUserNewInventoryScanNoAFI")
            Assert.Equal(3, d.Combo("cbbUserUidList").Items.Count)
            d.SetText("tbUserAFI", "42")
            ' Both AFI inventories leave only the one tag whose AFI was written as 42.
            d.Click("btnUserNewInventoryScanWithAFI")
            Assert.Equal({"02102030405007E0"}, d.Combo("cbbUserUidList").Items.Cast(Of String)())
            d.Click("btnUserInventoryWithAFI")
            Assert.Equal({"02102030405007E0"}, d.Combo("cbbUserUidList").Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub UserBlocksAreWrittenAndRead()
        Using d As New FormDriver()
            d.ShowTab("tpCustomizeBlockLength")
            d.Combo("cbUserBlockSizeSet").SelectedIndex = 7
            d.Click("btnSetUserBlockSize")
            d.Click("btnGetUserBlockSize")
            TagJobTests.PickTag(d, "04", "cbbUserUidList", "btnUserNewInventoryScanNoAFI")
            ' Selecting 255 first makes selecting 27 a real change, so the block number list is
            ' rebuilt with 28 entries, 0 to 27.
            d.Combo("cbbUserMaxBlockNum").SelectedIndex = 255
            d.Combo("cbbUserMaxBlockNum").SelectedIndex = 27
            Assert.Equal(28, d.Combo("cbbUserBlockNumber").Items.Count)
            d.Combo("cbbUserBlockNumber").SelectedIndex = 10
            ' Sixteen hex digits are eight bytes, which matches the block length of 08 set above.
            d.SetText("tbUserDataToWrite", "1122334455667788")
            d.Click("btnUserWriteSingleBlock")
            ' The status is saved now because every later click overwrites it.
            Dim written As String = d.Status()
            d.Click("btnUserReadSingleBlock")
            d.Combo("cbbUserStartBlockNumber").SelectedIndex = 9
            d.Combo("cbbUserEndBlockNumber").SelectedIndex = 10
            d.Click("btnUserReadMultiBlock")
            ' The multi-block read opens its own frmMultipleBlockDataList. Single fails if none or
            ' more than one is open. Row 0 is block 9 and row 1 is block 10.
            Dim rows As ListView = Application.OpenForms.OfType(Of frmMultipleBlockDataList)().Single().ListView1
            ' Index 3 is set back before asserting, so the block length does not stay at 08.
            d.Combo("cbUserBlockSizeSet").SelectedIndex = 3
            d.Click("btnSetUserBlockSize")
            Assert.EndsWith("Write Single Block: successfully ", written)
            ' The single-block read shows "00 " ahead of the eight written bytes.
            Assert.Equal("00 1122334455667788", d.Text("tbUserDataGetted"))
            Assert.Equal("10", rows.Items(1).Text)
            Assert.Equal("00 1122334455667788", rows.Items(1).SubItems(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub TransparentCommandsReachTheTag()
        Using d As New FormDriver()
            d.ShowTab("tpTransparentCmd")
            d.SetText("tbCmdTransparentRead", "2B")
            d.Click("btnTransparentRead")
            ' Reading with command 2B shows a response starting with these spaced bytes.
            Assert.StartsWith("00 0F 01 10 20 30 40 50 04 E0", d.Text("tbResponeTransparentRead"))
            d.SetText("tbCmdTransparentWrite", "00000000 21 06 11223344")
            d.Click("btnTransparentWrite")
            Assert.Equal("00 ", d.Text("tbResponeTransparentWrite"))
            d.SetText("tbCmdTransparentSpecifyResponeTime", "0010 20 06")
            d.Click("btnTransparentSpecifyResponeTime")
            Assert.Equal("00 11 22 33 44 ", d.Text("tbResponeTransparentSpecifyResponeTime"))
            d.SetText("tbCmdTransparentRead", "2")
            ' A single digit is refused with a box, which ClickConfirmed answers, and the response
            ' box is left empty.
            d.ClickConfirmed("btnTransparentRead")
            Assert.Equal("", d.Text("tbResponeTransparentRead"))
            d.SetText("tbCmdTransparentRead", "99")
            d.Click("btnTransparentRead")
            ' An unknown command is reported as an ISO error in the status text, with the double
            ' space the form writes.
            Assert.EndsWith("TransparentRead: ISO error Commands  not supported ", d.Status())
        End Using
    End Sub
End Class
