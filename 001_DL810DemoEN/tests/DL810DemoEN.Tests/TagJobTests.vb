''' <summary>
''' The tag jobs of the command page. The stand-in reader has three tags, of makers 04 (28 blocks of
''' 4 bytes), 07 (64 of 4) and 08 (250 of 8); each test uses blocks and fields no other test uses.
''' </summary>
Public Class TagJobTests

    ''' <summary>Scans all tags and chooses the one of the given maker in the UID list.</summary>
    Friend Shared Sub PickTag(ByVal d As FormDriver, ByVal maker As String, Optional ByVal list As String = "cbbUIDListforInfo", Optional ByVal scan As String = "btnNewInventoryScanNoAFI")
        d.Click(scan)
        Dim uids As ComboBox = d.Combo(list)
        uids.SelectedItem = uids.Items.Cast(Of String)().First(Function(uid) uid.EndsWith(maker & "E0"))
    End Sub

    ''' <summary>
    ''' Copies the combo's items into an array so that Assert.Equal can compare the whole UID
    ''' sequence in order; an empty list gives an empty array.
    ''' </summary>
    Private Shared Function UidList(ByVal d As FormDriver) As String()
        Return d.Combo("cbbUIDListforInfo").Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub SingleInventoryFindsOneTag()
        Using d As New FormDriver()
            d.Click("btnInventoryNoAFI")
            ' A single inventory puts only one UID into the list, the maker-04 tag, while the
            ' count label still reads 3.
            Assert.Equal({"01102030405004E0"}, UidList(d))
            Assert.Equal("3", d.Text("labelCardNum"))
            Assert.EndsWith("Invenory(Single): successfully", d.Status())
        End Using
    End Sub

    <Fact>
    Public Sub InventoryWithAfiLeavesOutOtherAfis()
        Using d As New FormDriver()
            ' The AFI is written only to the maker-07 tag, so the inventories with AFI below must
            ' leave out the maker-04 and maker-08 tags.
            PickTag(d, "07")
            d.Click("btnGetSystemInfo")
            d.SetText("tbAFI", "42")
            d.Click("btnWriteAFI")
            Assert.EndsWith("Wrtite AFI: successfully ", d.Status())
            ' Both the new-scan and the single inventory with AFI are checked, and each must list
            ' exactly the maker-07 UID.
            d.Click("btnNewInventoryScanWithAFI")
            Assert.Equal({"02102030405007E0"}, UidList(d))
            d.Click("btnInventoryWithAFI")
            Assert.Equal({"02102030405007E0"}, UidList(d))
            Assert.Equal("1", d.Text("labelCardNum"))
        End Using
    End Sub

    <Fact>
    Public Sub MultiInventoryNewThenContinue()
        Using d As New FormDriver()
            d.Click("btnNewInventoryScanNoAFI")
            ' A new scan reports every tag, so the list box holds all three UIDs.
            Assert.Equal(3, d.Ctl(Of ListBox)("lbUIDList").Items.Count)
            Assert.Equal("3", d.Text("labelCardNum"))
            ' Continue reports only the tags not yet reported since the last new scan.
            d.Click("btnContinueInventoryScanNoAFI")
            Assert.Empty(UidList(d))
            Assert.EndsWith("Continue Scan: No Tags", d.Status())
        End Using
    End Sub

    <Fact>
    Public Sub SystemInformationFillsBlockLists()
        Using d As New FormDriver()
            PickTag(d, "08")
            d.Click("btnGetSystemInfo")
            ' The info text starts with the picked UID, and the UID ends in its maker and "E0", as
            ' PickTag matches it.
            Assert.StartsWith("UID0: 03102030405008E0 DSFID: ", d.Text("tbSystemInfo"))
            ' MemorySize F907 agrees with the lists checked below: 0xF9 is 249, one less than the
            ' 250 blocks, and 07 is one less than the 8 bytes per block.
            Assert.EndsWith("MemorySize: F907 ICReference: 03", d.Text("tbSystemInfo"))
            Assert.Equal("B", d.Combo("cbbWriteType").Text)
            Assert.Equal("8", d.Combo("cbbBlockSize").Text)
            Assert.Equal(250, d.Combo("cbbBlockNumToOperation").Items.Count)
            Assert.Equal("Fujitsu,Type A/B, 8 Bytes/Block, 250 Blocks", d.Status(2))
            Assert.True(d.Ctl(Of GroupBox)("gbpAFI").Enabled)
            ' A maximum chosen by hand refills the lists, up to the last block number 255.
            d.Combo("cbbMaxBlockNum").SelectedIndex = 255
            ' Index 9 means blocks 0 through 9, so both the operation list and the end list hold
            ' ten entries.
            d.Combo("cbbMaxBlockNum").SelectedIndex = 9
            Assert.Equal(10, d.Combo("cbbBlockNumToOperation").Items.Count)
            Assert.Equal(10, d.Combo("cbbEndBlockNum").Items.Count)
            ' A scan empties the block lists; a block command then asks for a block.
            d.Click("btnNewInventoryScanNoAFI")
            d.ClickConfirmed("btnReadSingleBlock")
            d.ClickConfirmed("btnReadMultiBlock")
            ' No read runs without a block, so the read box stays empty.
            Assert.Equal("", d.Text("tbDataReaded"))
        End Using
    End Sub

    <Fact>
    Public Sub EightByteBlockIsWrittenAndRead()
        Using d As New FormDriver()
            PickTag(d, "08")
            d.Click("btnGetSystemInfo")
            ' Index 9 is block 9 of the maker-08 tag; each test writes only blocks that no other
            ' test touches.
            d.Combo("cbbBlockNumToOperation").SelectedIndex = 9
            d.SetText("tbDataToWrite", "0102030405060708")
            d.Click("btnWriteSingleBlock")
            Assert.EndsWith("Write Single Block: successfully ", d.Status())
            d.Click("btnReadSingleBlock")
            ' A single-block read shows a two-digit status, a space, then the data; 00 here
            ' belongs to a block that is not locked.
            Assert.Equal("00 0102030405060708", d.Text("tbDataReaded"))
        End Using
    End Sub

    <Fact>
    Public Sub LockedBlockRefusesWrite()
        Using d As New FormDriver()
            PickTag(d, "04")
            d.Click("btnGetSystemInfo")
            ' Block 3 of the maker-04 tag is locked here, and only this test uses it.
            d.Combo("cbbBlockNumToOperation").SelectedIndex = 3
            d.ClickConfirmed("btnLcokBlock")
            Assert.EndsWith("Lock Block: successfully ", d.Status())
            d.SetText("tbDataToWrite", "AABBCCDD")
            d.Click("btnWriteSingleBlock")
            Assert.EndsWith("Write Single Block: ISO error Block is locked", d.Status())
            d.Click("btnReadSingleBlock")
            ' The read now shows status 01 for the locked block, and the data is still 00000000
            ' because the write was refused.
            Assert.Equal("01 00000000", d.Text("tbDataReaded"))
            d.ClickConfirmed("btnLcokBlock")
            ' A second lock of the same block is refused with the same ISO error text as the
            ' write.
            Assert.EndsWith("Lock Block: ISO error Block is locked", d.Status())
        End Using
    End Sub

    <Fact>
    Public Sub MultipleBlocksAreListedInTheDialog()
        Using d As New FormDriver()
            PickTag(d, "07")
            d.Click("btnGetSystemInfo")
            ' CAFEBABE goes to block 2 of the maker-07 tag, which the multi-block read below
            ' covers.
            d.Combo("cbbBlockNumToOperation").SelectedIndex = 2
            d.SetText("tbDataToWrite", "CAFEBABE")
            d.Click("btnWriteSingleBlock")
            d.Combo("cbbBeginBlok").SelectedIndex = 1
            d.Combo("cbbEndBlockNum").SelectedIndex = 3
            ' Blocks 1 to 3 inclusive are read, which gives three rows in the dialog.
            d.Click("btnReadMultiBlock")
            Assert.EndsWith("ReadMultipleBlocks: successfully ", d.Status())
            ' Single requires exactly one open list dialog; a second one left open would make this
            ' throw.
            Dim rows As ListView = Application.OpenForms.OfType(Of frmMultipleBlockDataList)().Single().ListView1
            Assert.Equal(3, rows.Items.Count)
            Assert.Equal("2", rows.Items(1).Text)
            ' Row 1 is block 2, and its data column carries the same status prefix as a single
            ' read.
            Assert.Equal("00 CAFEBABE", rows.Items(1).SubItems(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub AfiAndDsfidAreWrittenThenLocked()
        Using d As New FormDriver()
            PickTag(d, "04")
            d.Click("btnGetSystemInfo")
            ' The DSFID is changed on the maker-04 tag, and the info is read again to show it.
            d.SetText("tbDSFID", "5A")
            d.Click("btnWriteDSFID")
            d.Click("btnGetSystemInfo")
            Assert.Contains("DSFID: 5A", d.Text("tbSystemInfo"))
            ' The locks go on the maker-08 tag, so that the maker-04 tag stays writable for the
            ' other tests.
            PickTag(d, "08")
            d.Click("btnGetSystemInfo")
            d.SetText("tbAFI", "33")
            d.Click("btnWriteAFI")
            d.ClickConfirmed("btnLockAFI")
            Assert.EndsWith("Lock AFI: successfully ", d.Status())
            d.ClickConfirmed("btnLockDSFID")
            Assert.EndsWith("Lock DSFID: successfully ", d.Status())
            d.SetText("tbAFI", "44")
            d.Click("btnWriteAFI")
            ' Once locked, both AFI and DSFID refuse a new value and report the ISO error.
            Assert.EndsWith("Wrtite AFI: ISO error Block is locked", d.Status())
            d.Click("btnWriteDSFID")
            Assert.EndsWith("Write DSFID: ISO error Block is locked", d.Status())
        End Using
    End Sub

    <Fact>
    Public Sub SelectQuietAndResetMoveTheTagStates()
        Using d As New FormDriver()
            ' Select and Stay Quiet always address a tag, so with no UID listed they ask for one.
            d.Click("btnNewInventoryScanNoAFI")
            ' A Continue straight after a new scan reports no tags, so the UID list is left empty
            ' for the two confirmed clicks below.
            d.Click("btnContinueInventoryScanNoAFI")
            d.Click("rdbNonAddressMode")
            d.ClickConfirmed("btnSelect")
            d.ClickConfirmed("btnStayQuite")
            d.Click("rdbAddressMode")
            PickTag(d, "04")
            ' The maker-04 tag goes quiet, so it no longer answers unaddressed commands.
            d.Click("btnStayQuite")
            Assert.EndsWith("StayQuiet: successfully ", d.Status())
            Dim uids As ComboBox = d.Combo("cbbUIDListforInfo")
            ' Without an address the selected tag answers, else the first ready one.
            d.Click("rdbNonAddressMode")
            d.Click("btnGetSystemInfo")
            ' With maker 04 quiet and no tag selected, the unaddressed reply comes from maker 07,
            ' as asserted at the end.
            Dim firstReady As String = d.Text("tbSystemInfoData")
            d.Click("rdbAddressMode")
            uids.SelectedItem = "03102030405008E0"
            ' Selecting maker 08 makes it the tag that answers unaddressed commands.
            d.Click("btnSelect")
            d.Click("rdbNonAddressMode")
            d.Click("btnGetSystemInfo")
            Dim selected As String = d.Text("tbSystemInfoData")
            ' This reset is sent without an address, since non-address mode is still chosen; the
            ' addressed reset that follows wakes the maker-04 tag.
            d.Click("btnResetToReady")
            d.Click("rdbAddressMode")
            uids.SelectedItem = "01102030405004E0"
            d.Click("btnResetToReady")
            Assert.EndsWith("ResetToReady: successfully", d.Status())
            Assert.StartsWith("02102030405007E0", firstReady)
            Assert.StartsWith("03102030405008E0", selected)
            d.Click("rdbNonAddressMode")
            d.Click("btnGetSystemInfo")
            ' After both resets, the first ready tag to answer is maker 04 again.
            Assert.StartsWith("01102030405004E0", d.Text("tbSystemInfoData"))
        End Using
    End Sub
End Class
