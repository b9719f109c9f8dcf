/*
 * Each test opens a FormDriver, picks a tag by maker code with PickTag when it needs one, clicks
 * buttons of the general page and checks the UID list, the result boxes and the status line. The
 * tags keep their memory, locks, AFI, DSFID and states for the whole process, so each test works
 * on its own block or field. Tag 04 block 3 stays locked, tag 08's AFI and DSFID stay locked with
 * AFI 33, and tag 07 keeps AFI 42 for the AFI scans. Select and Stay Quiet change the tag states,
 * and Reset To Ready sets them all back at the end of that test.
 */
using System.Linq;
using System.Windows.Forms;
using DL810DemoEN;
using Xunit;

namespace DL810Demo.Tests
{
    /// <summary>
    /// The tag jobs of the general page. The stand-in reader has three tags, of makers 04 (28 blocks of
    /// 4 bytes), 07 (64 of 4) and 08 (250 of 8); each test uses blocks and fields no other test uses.
    /// </summary>
    public class TagJobTests
    {
        /// <summary>
        /// The UIDs in the general page's list, as strings.
        /// </summary>
        private static string[] UidList(FormDriver d)
        {
            return d.Combo("cbUIDListforInfo").Items.Cast<string>().ToArray();
        }

        [Fact]
        public void SingleInventoryFindsOneTag()
        {
            using (FormDriver d = new FormDriver())
            {
                // A single inventory lists only the first tag to answer, 01 with maker 04, while
                // the count is every tag that answered.
                d.Click("btnInventoryNoAFI");
                Assert.Equal(new[] { "01102030405004E0" }, UidList(d));
                Assert.Equal("3", d.Text("labelCardNum"));
                Assert.True(d.Ctl<Button>("btnGetSystemInfo").Enabled);
            }
        }

        [Fact]
        public void InventoryWithAfiLeavesOutOtherAfis()
        {
            using (FormDriver d = new FormDriver())
            {
                // Tag 07 gets AFI 42, the same value the user-page test writes to it.
                d.PickTag("07");
                d.Click("btnGetSystemInfo");
                d.SetText("tbAFI", "42");
                d.Click("btnWriteAFI");
                Assert.EndsWith("Write AFI: successfully ", d.Status());
                // Only tag 07 has AFI 42 (tag 04 has 0, tag 08 has 0 or 33), so the new scan and
                // the single inventory with AFI both find it alone and count 1.
                d.Click("btnNewInventoryScanWithAFI");
                Assert.Equal(new[] { "02102030405007E0" }, UidList(d));
                d.Click("btnInventoryWithAFI");
                Assert.Equal(new[] { "02102030405007E0" }, UidList(d));
                Assert.Equal("1", d.Text("labelCardNum"));
            }
        }

        [Fact]
        public void MultiInventoryNewThenContinue()
        {
            using (FormDriver d = new FormDriver())
            {
                // A new scan starts its report list over, and all three tags fit in one answer.
                d.Click("btnNewInventoryScanNoAFI");
                Assert.Equal(3, d.Ctl<ListBox>("lbUIDList").Items.Count);
                Assert.Equal("3", d.Text("labelCardNum"));
                // Continue reports only the tags not yet reported since the last new scan.
                d.Click("btnContinueInventoryScanNoAFI");
                Assert.Empty(UidList(d));
                Assert.EndsWith("Continue Scan: No Tags", d.Status());
            }
        }

        [Fact]
        public void SystemInformationFillsBlockLists()
        {
            using (FormDriver d = new FormDriver())
            {
                // Tag 08 has 250 blocks of 8 bytes; the reader sends 250 - 1 = 249 (F9) and 8 - 1
                // = 7, shown as F907, and an IC reference equal to its serial, 03.
                d.PickTag("08");
                d.Click("btnGetSystemInfo");
                Assert.StartsWith("UID0: 03102030405008E0 DSFID: ", d.Text("tbSystemInfo"));
                Assert.EndsWith("MemorySize: F907 ICReference: 03", d.Text("tbSystemInfo"));
                Assert.Equal("B ", d.Combo("cbWriteType").Text);
                // The form turns those numbers back into block size 8 and 250 block numbers.
                Assert.Equal("8", d.Combo("cbBlockSize").Text);
                Assert.Equal(250, d.Combo("cbBlockNumToOperation").Items.Count);
                Assert.Equal("Fujitsu,Type A/B,8Bytes/Block,250Blocks", d.Status(2));
                Assert.True(d.Ctl<Button>("btnReadSingleBlock").Enabled);
            }
        }

        [Fact]
        public void EightByteBlockIsWrittenAndRead()
        {
            using (FormDriver d = new FormDriver())
            {
                d.PickTag("08");
                d.Click("btnGetSystemInfo");
                // The reader refuses a block size other than the tag's, so a successful write to
                // block 9 of tag 08 shows the request was made for 8-byte blocks.
                d.Combo("cbBlockNumToOperation").SelectedIndex = 9;
                d.SetText("tbDataToWrite", "0102030405060708");
                d.Click("btnWriteSingleBlock");
                Assert.EndsWith("Write Block: successfully ", d.Status());
                d.Click("btnReadSingleBlock");
                // The read shows the lock status 00, then the eight bytes.
                Assert.Equal("00 0102030405060708", d.Text("tbDataReaded"));
            }
        }

        [Fact]
        public void LockedBlockRefusesWrite()
        {
            using (FormDriver d = new FormDriver())
            {
                d.PickTag("04");
                d.Click("btnGetSystemInfo");
                // No call unlocks a block, so block 3 of tag 04 stays locked for the process and
                // is used by no other test.
                d.Combo("cbBlockNumToOperation").SelectedIndex = 3;
                d.ClickConfirmed("btnLcokBlock");
                Assert.EndsWith("Lock Block: successfully ", d.Status());
                d.SetText("tbDataToWrite", "AABBCCDD");
                d.Click("btnWriteSingleBlock");
                // A write to a locked block fails with ISO error 12 hex, shown as Block is locked.
                Assert.EndsWith("Write Block: ISO error Block is locked", d.Status());
                d.Click("btnReadSingleBlock");
                // Reading still works: status 01 for locked, then the zeros the block has held
                // from the start.
                Assert.Equal("01 00000000", d.Text("tbDataReaded"));
            }
        }

        [Fact]
        public void MultipleBlocksAreListedInTheDialog()
        {
            using (FormDriver d = new FormDriver())
            {
                d.PickTag("07");
                d.Click("btnGetSystemInfo");
                // Block 2 of tag 07 is written first, so row 1 of the read of blocks 1 to 3 has a
                // known value.
                d.Combo("cbBlockNumToOperation").SelectedIndex = 2;
                d.SetText("tbDataToWrite", "CAFEBABE");
                d.Click("btnWriteSingleBlock");
                d.Combo("cbBeginBlok").SelectedIndex = 1;
                d.Combo("cbEndBlockNum").SelectedIndex = 3;
                d.Click("btnReadMultiBlock");
                Assert.EndsWith("Read Multiple Blocks: successfully ", d.Status());
                frmMultipleBlockDataList dialog = Application.OpenForms.OfType<frmMultipleBlockDataList>().Single();
                // The title is the UID, two spaces and the block range, and the dialog holds one
                // row per block.
                Assert.Equal("02102030405007E0  Block1 - Block3", dialog.Text);
                Assert.Equal(3, dialog.ListView1.Items.Count);
                Assert.Equal("00 CAFEBABE", dialog.ListView1.Items[1].SubItems[1].Text);
                // Without an address the first ready tag answers, and no UID heads the title.
                d.Click("rbNonAddressMode");
                // -1 leaves no UID picked.
                d.Combo("cbUIDListforInfo").SelectedIndex = -1;
                d.Click("btnReadMultiBlock");
                // Last() takes the newest of the open block dialogs.
                Assert.Equal("  Block1 - Block3", Application.OpenForms.OfType<frmMultipleBlockDataList>().Last().Text);
            }
        }

        [Fact]
        public void AfiAndDsfidAreWrittenThenLocked()
        {
            using (FormDriver d = new FormDriver())
            {
                d.PickTag("04");
                d.Click("btnGetSystemInfo");
                // DSFID 5A goes to tag 04 and is read back through system information.
                d.SetText("tbDSFID", "5A");
                d.Click("btnWriteDSFID");
                d.Click("btnGetSystemInfo");
                Assert.Contains("DSFID: 5A", d.Text("tbSystemInfo"));
                d.PickTag("08");
                d.Click("btnGetSystemInfo");
                d.SetText("tbAFI", "33");
                d.Click("btnWriteAFI");
                // Tag 08 gets AFI 33 and then both fields locked; nothing unlocks them, and a
                // second lock fails as already locked, so only this test locks them.
                d.ClickConfirmed("btnLockAFI");
                Assert.EndsWith("Lock AFI: successfully ", d.Status());
                d.ClickConfirmed("btnLockDSFID");
                Assert.EndsWith("Lock DSFID: successfully ", d.Status());
                d.SetText("tbAFI", "44");
                d.Click("btnWriteAFI");
                // Writes after the lock fail with the same ISO error 12 hex as a locked block,
                // hence Block is locked for both.
                Assert.EndsWith("Write AFI: ISO error Block is locked", d.Status());
                d.Click("btnWriteDSFID");
                Assert.EndsWith("Write DSFID: ISO error Block is locked", d.Status());
            }
        }

        [Fact]
        public void SelectQuietAndResetMoveTheTagStates()
        {
            using (FormDriver d = new FormDriver())
            {
                // Select and Stay Quiet always address a tag, so with no UID listed they ask for one.
                d.Click("btnNewInventoryScanNoAFI");
                // Continue right after a new scan reports nothing, which empties the UID list.
                d.Click("btnContinueInventoryScanNoAFI");
                d.Click("rbNonAddressMode");
                d.ClickConfirmed("btnSelect");
                d.ClickConfirmed("btnStayQuite");
                d.Click("rbAddressMode");
                d.PickTag("04");
                // Tag 04 goes quiet and is left out of inventories until a reset.
                d.Click("btnStayQuite");
                Assert.EndsWith("Stay Quiet: successfully ", d.Status());
                d.Combo("cbUIDListforInfo").SelectedItem = "03102030405008E0";
                // Tag 08 becomes the selected tag, and any tag selected before goes back to ready.
                d.Click("btnSelect");
                d.Click("rbNonAddressMode");
                // Without an address the selected tag answers first, so system information starts
                // with 03102030405008E0.
                d.Click("btnGetSystemInfo");
                string selected = d.Text("tbSystemInfoData");
                // Without an address no UID goes out, and every tag becomes ready.
                d.Click("btnResetToReady");
                Assert.EndsWith("Reset To Ready: successfully ", d.Status());
                Assert.StartsWith("03102030405008E0", selected);
                // After the reset tag 04 answers inventories again.
                d.Click("btnNewInventoryScanNoAFI");
                Assert.Equal(3, UidList(d).Length);
                d.Click("btnGetSystemInfo");
                // With no tag selected, the first ready tag, 01, answers the non-addressed
                // request.
                Assert.StartsWith("01102030405004E0", d.Text("tbSystemInfoData"));
            }
        }
    }
}
