/*
 * Each test opens its own FormDriver, brings one page up with ShowTab and works it through
 * controls looked up by name, then asserts on control text, list rows and the status line. The
 * reader keeps its tags, their memory and its settings for the whole process. Tests that change a
 * reader setting, such as the scan parameters or the user block length, read what they need into
 * locals first. They then set the value back and only assert after that, so a failed assert still
 * leaves the reader as the next test expects. Expected UIDs are the tag's eight bytes in order:
 * serial, 10 20 30 40 50, maker code, E0.
 */
using System.Linq;
using System.Windows.Forms;
using DL810DemoEN;
using Xunit;

namespace DL810Demo.Tests
{
    /// <summary>
    /// The jobs of the test mode, scan mode, transparent command and customized block length pages.
    /// </summary>
    public class PageJobTests
    {
        /// <summary>
        /// Test mode keeps inventorying until stopped, and the three rows are the reader's three
        /// tags in the order it reports them.
        /// </summary>
        [Fact]
        public void TestModeListsEachTagOnceWithItsMaker()
        {
            using (FormDriver d = new FormDriver())
            {
                d.ShowTab("tpTestMode");
                d.Click("btnStartTestMode");
                ListView rows = d.Ctl<ListView>("lvTestMode");
                // WaitFor gives a bool that Assert.True checks, so the third row must appear
                // within its wait.
                Assert.True(d.WaitFor(() => rows.Items.Count == 3));
                // Several more passes still list each tag once.
                d.WaitFor(() => false);
                d.Click("btnStopTestMode");
                // The maker names follow the seventh UID byte of the tags in reporting order: 04,
                // 07, 08.
                Assert.Equal(new[] { "Philips Semiconductors", "Texas Instruments", "Fujitsu" }, rows.Items.Cast<ListViewItem>().Select(row => row.SubItems[1].Text));
                // Row 1 is the tag of serial 02 and maker 07, its bytes 02 10 20 30 40 50 07 E0
                // written without spaces.
                Assert.Equal("02102030405007E0", rows.Items[1].SubItems[2].Text);
                // Stop enables Start again.
                Assert.True(d.Ctl<Button>("btnStartTestMode").Enabled);
            }
        }

        [Fact]
        public void ScanModeShowsTagsUntilStopped()
        {
            using (FormDriver d = new FormDriver())
            {
                d.ShowTab("tpScanMode");
                TextBox data = d.Ctl<TextBox>("tbScanModeData");
                // A custom mark left empty is asked for before scan mode starts.
                d.Ctl<CheckBox>("checkBScanModeCoustomSpaceMark").Checked = true;
                d.ClickConfirmed("btnStartScanMode");
                // Start still enabled shows that scan mode did not begin.
                Assert.True(d.Ctl<Button>("btnStartScanMode").Enabled);
                d.Ctl<CheckBox>("checkBScanModeCoustomSpaceMark").Checked = false;
                d.Click("btnStartScanMode");
                // With the page's starting settings each tag gives its raw UID bytes and the end
                // mark CR LF (0D 0A); the check matches the line of tag 03, the last one the
                // reader sends.
                Assert.True(d.WaitFor(() => data.Text.Contains("03 10 20 30 40 50 08 E0 0D 0A")));
                d.Click("btnDisplayOff");
                // Display off enables Display on, which is clicked before Stop.
                Assert.True(d.Ctl<Button>("btnDisplayOn").Enabled);
                d.Click("btnDisplayOn");
                d.Click("btnStopScanMode");
                Assert.EndsWith("Stop: successfully", d.Status());
                Assert.True(d.Ctl<Button>("btnStartScanMode").Enabled);
                // Clean empties the data box.
                d.Click("btnCleanScanModeData");
                Assert.Equal("", data.Text);
            }
        }

        [Fact]
        public void ScanModeSettingsAreReadBackWhenThePageOpens()
        {
            using (FormDriver d = new FormDriver())
            {
                d.ShowTab("tpScanMode");
                // ASCII output with the reader address, space mark index 3 and end mark index 2
                // pick the colon between fields and a bare line feed at the end of each tag.
                d.Ctl<RadioButton>("rbScanModeAscii").Checked = true;
                d.Ctl<RadioButton>("rbScanModeWithComAddr").Checked = true;
                d.Combo("cbScanModeSpaceMark").SelectedIndex = 3;
                d.Combo("cbScanModeEndMark").SelectedIndex = 2;
                d.Click("btnStartScanMode");
                TextBox data = d.Ctl<TextBox>("tbScanModeData");
                // Tag 01 then reads 00 (reader address 00), colon, its UID as two hex digits per
                // byte, and LF.
                Assert.True(d.WaitFor(() => data.Text.Contains("00:01102030405004E0\n")));
                // The controls are changed while another page is shown, so their values on return
                // show whether opening the scan page reads the settings back from the reader.
                d.ShowTab("tpGeneralOperation");
                d.Ctl<RadioButton>("rbScanModeHex").Checked = true;
                d.Combo("cbScanModeSpaceMark").SelectedIndex = 0;
                d.ShowTab("tpScanMode");
                int spaceMark = d.Combo("cbScanModeSpaceMark").SelectedIndex;
                int endMark = d.Combo("cbScanModeEndMark").SelectedIndex;
                bool hex = d.Ctl<RadioButton>("rbScanModeHex").Checked;
                // Kept in locals so the controls can be set back and scan mode stopped before any
                // assert.
                bool stopEnabled = d.Ctl<Button>("btnStopScanMode").Enabled;
                // Hex, no address and the first marks give the layout that
                // ScanModeShowsTagsUntilStopped expects.
                d.Ctl<RadioButton>("rbScanModeHex").Checked = true;
                d.Ctl<RadioButton>("rbScanModeNoComAddr").Checked = true;
                d.Combo("cbScanModeSpaceMark").SelectedIndex = 0;
                d.Combo("cbScanModeEndMark").SelectedIndex = 0;
                d.Click("btnStopScanMode");
                Assert.Equal(3, spaceMark);
                Assert.Equal(2, endMark);
                Assert.False(hex);
                // Stop still enabled shows that scan mode kept running while the page was away.
                Assert.True(stopEnabled);
            }
        }

        [Fact]
        public void UserBlockLengthIsSetAndRead()
        {
            using (FormDriver d = new FormDriver())
            {
                d.ShowTab("tpCoustomDataLen");
                // The reader starts with a user block length of 4, shown with a leading space.
                Assert.Equal(" 04", d.Text("tbUserBlockSizeGet"));
                // The index is the length minus 1: index 7 sets 8, the largest length the reader
                // takes (1 to 8), and index 3 below sets 4 back.
                d.Combo("cbUserBlockSizeSet").SelectedIndex = 7;
                d.Click("btnSetUserBlockSize");
                d.Click("btnGetUserBlockSize");
                // Kept in a local so the length is back at 4 before the asserts run.
                string shown = d.Text("tbUserBlockSizeGet");
                d.Combo("cbUserBlockSizeSet").SelectedIndex = 3;
                d.Click("btnSetUserBlockSize");
                Assert.Equal(" 08", shown);
                Assert.EndsWith("User defined block length: successfully", d.Status());
            }
        }

        [Fact]
        public void UserPageInventoriesUseTheirOwnAfi()
        {
            using (FormDriver d = new FormDriver())
            {
                // Tag 07 gets AFI 42 on the general page; tag 04 keeps AFI 0 and tag 08 never gets
                // 42, so a scan for 42 finds only 07.
                d.PickTag("07");
                d.Click("btnGetSystemInfo");
                d.SetText("tbAFI", "42");
                d.Click("btnWriteAFI");
                // A different value in the general page's AFI box shows whether the user page
                // reads its own AFI box instead.
                d.SetText("tbAFI", "77");
                d.ShowTab("tpCoustomDataLen");
                // A new scan starts its report list over, so the second one lists all three tags
                // again where a continued scan would list none.
                d.Click("btnUserNewInventoryScanNoAFI");
                d.Click("btnUserNewInventoryScanNoAFI");
                Assert.Equal(3, d.Combo("cbUserUidList").Items.Count);
                d.SetText("tbUserAFI", "42");
                // Only tags whose AFI equals 42 answer.
                d.Click("btnUserNewInventoryScanWithAFI");
                Assert.Equal(new[] { "02102030405007E0" }, d.Combo("cbUserUidList").Items.Cast<string>());
                d.Click("btnUserInventoryWithAFI");
                Assert.Equal(new[] { "02102030405007E0" }, d.Combo("cbUserUidList").Items.Cast<string>());
                // A single inventory lists one UID, but the count is every tag that answered: 3
                // when no AFI filters them.
                d.Click("btnUserInventoryNoAFI");
                Assert.Equal("3", d.Text("labelCardNum"));
            }
        }

        [Fact]
        public void UserBlocksAreWrittenAndRead()
        {
            using (FormDriver d = new FormDriver())
            {
                d.ShowTab("tpCoustomDataLen");
                d.Combo("cbUserBlockSizeSet").SelectedIndex = 7;
                d.Click("btnSetUserBlockSize");
                d.Click("btnGetUserBlockSize");
                // PickTag is given the user page's UID list and scan button, so the tag comes from
                // a scan on this page.
                d.PickTag("04", "cbUserUidList", "btnUserNewInventoryScanNoAFI");
                d.Combo("cbUserMaxBlockNum").SelectedIndex = 27;
                // With 8-byte user blocks, block 10 is bytes 80 to 87 of tag 04's 112 bytes (28
                // blocks of 4), that is its blocks 20 and 21; (10 + 1) * 8 = 88 stays within 112.
                d.Combo("cbUserBlockNumber").SelectedIndex = 10;
                d.SetText("tbUserDataToWrite", "1122334455667788");
                d.Click("btnUserWriteSingleBlock");
                string written = d.Status();
                // The single read shows the lock status 00, then the eight bytes.
                d.Click("btnUserReadSingleBlock");
                d.Combo("cbUserStartBlockNumber").SelectedIndex = 9;
                d.Combo("cbUserEndBlockNumber").SelectedIndex = 10;
                // Blocks 9 and 10 are listed in the block dialog, one row per block, so row 1 is
                // block 10.
                d.Click("btnUserReadMultiBlock");
                ListView rows = Application.OpenForms.OfType<frmMultipleBlockDataList>().Single().ListView1;
                // The length goes back to 4 before the asserts.
                d.Combo("cbUserBlockSizeSet").SelectedIndex = 3;
                d.Click("btnSetUserBlockSize");
                Assert.EndsWith("Write Block: successfully ", written);
                Assert.Equal("00 1122334455667788", d.Text("tbUserDataGetted"));
                Assert.Equal("10", rows.Items[1].Text);
                Assert.Equal("00 1122334455667788", rows.Items[1].SubItems[1].Text);
            }
        }

        [Fact]
        public void TransparentCommandsReachTheTag()
        {
            using (FormDriver d = new FormDriver())
            {
                d.ShowTab("tpTransparentCmd");
                // Command 2B asks the non-addressed tag, tag 01 here, for its system information:
                // the answer starts with flag byte 00 and info flags 0F, then its UID.
                d.SetText("tbCmdTramsparentRead", "2B");
                d.Click("btnTransparentRead");
                Assert.StartsWith("00 0F 01 10 20 30 40 50 04 E0", d.Text("tbResponeTramsparentRead"));
                // ID 00000000, command 21 writes block 06 with 11 22 33 44; a write answers only
                // the flag byte.
                d.SetText("tbCmdTramsparentWrite", "00000000 21 06 11223344");
                d.Click("btnTransparentWrite");
                Assert.Equal("00 ", d.Text("tbResponeTramsparentWrite"));
                // Response time 0010, command 20 reads block 06 back, so the four bytes just
                // written follow the flag.
                d.SetText("tbCmdTransparentSpecifyResponeTime", "0010 20 06");
                d.Click("btnTransparentSpecifyResponeTime");
                Assert.Equal("00 11 22 33 44 ", d.Text("tbResponeTransparentSpecifyResponeTime"));
                d.SetText("tbCmdTramsparentRead", "2");
                // An odd number of hex digits is refused and the response box stays empty.
                d.ClickConfirmed("btnTransparentRead");
                Assert.Equal("", d.Text("tbResponeTramsparentRead"));
                d.SetText("tbCmdTramsparentRead", "99");
                // Command 99 is not one the reader knows; it answers ISO error code 01, shown as
                // not supported.
                d.Click("btnTransparentRead");
                Assert.EndsWith("Send: ISO error Commands  not supported ", d.Status());
            }
        }
    }
}
