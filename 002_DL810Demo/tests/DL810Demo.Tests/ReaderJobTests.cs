/*
 * Each test opens a FormDriver, which starts with the port open on COM1 at reader address 00,
 * clicks one reader button and asserts on the result boxes and the status line. Status() gives the
 * last log text, and Status(n) gives another status field, with the port in field 1. Settings live
 * on in the reader for the whole process, so tests write the defaults back: address 00, scan time
 * 30, ANT1, TX/RX, rbModulation10. Values seen before that are kept in locals and asserted
 * afterwards, so the restore runs even when an assert fails. The one environment setting used is
 * set and cleared inside try/finally.
 */
using System;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

namespace DL810Demo.Tests
{
    /// <summary>
    /// The reader jobs of the form, each through its own button after the port was opened with Auto.
    /// Whatever a test changes on the reader it sets back, since the stand-in reader keeps its state.
    /// </summary>
    public class ReaderJobTests
    {
        [Fact]
        public void OpenAutoThenCloseThenOpenComN()
        {
            using (FormDriver d = new FormDriver())
            {
                // COM1 is the reader's default port 1, and DL810_93T is how the form names the
                // default type code 84 hex.
                Assert.Equal("COM1", d.Combo("cbAlreadyOpenedPortList").Text);
                Assert.Equal("COM1", d.Status(1));
                Assert.Equal("DL810_93T", d.Text("tbReaderInfoType"));
                d.Click("btnCloseComPort");
                // After Close the open-port list is empty, the type box is cleared and the address
                // box goes back to FF, the broadcast address the reader answers at any address of
                // its own.
                Assert.EndsWith("Close Port: successfully", d.Status());
                Assert.Empty(d.Combo("cbAlreadyOpenedPortList").Items);
                Assert.Equal("", d.Text("tbReaderInfoType"));
                Assert.Equal("FF", d.Text("tbReaderAddr"));
                // Index 1 is the entry that the asserts below show as COM1, and opening it reads
                // the reader information again.
                d.Combo("cbComPortList").SelectedIndex = 1;
                d.Click("btnOpenComPort");
                Assert.Equal("COM1", d.Combo("cbAlreadyOpenedPortList").Text);
                Assert.Equal("DL810_93T", d.Text("tbReaderInfoType"));
            }
        }

        [Fact]
        public void ReaderInformationIsShown()
        {
            using (FormDriver d = new FormDriver())
            {
                d.Click("btnGetReaderInfo");
                Assert.EndsWith("Get Reader Information: successfully", d.Status());
                // Version bytes 6 and 10 show as 06.10, TrType 00 08 as the protocol name and scan
                // time 30 as is.
                Assert.Equal("06.10", d.Text("tbReaderInfoVersion"));
                Assert.Equal("00", d.Text("tbReadInfoAddr"));
                Assert.Equal("ISO/IEC 15693", d.Text("tbReaderInfoProtocol"));
                Assert.Equal("30", d.Text("tbReaderInfoInventoryScanTime"));
                // Version 06.10 asks for the parse mode, which disables the mode in force.
                Assert.False(d.Ctl<RadioButton>("rbParseModeWPPM").Enabled);
            }
        }

        [Fact]
        public void ReaderAddressIsWritten()
        {
            using (FormDriver d = new FormDriver())
            {
                d.SetText("tbAddressToWrite", "5");
                // 5 is written as one address byte and shown as 05.
                d.Click("btnWriteAddress");
                string shown = d.Text("tbReadInfoAddr");
                string log = d.Status();
                // After the first write the reader answers only 05 or FF; going back to 00
                // matters, since the no-answer test counts on 05 reaching no reader.
                d.SetText("tbAddressToWrite", "00");
                d.Click("btnWriteAddress");
                Assert.Equal("05", shown);
                Assert.EndsWith("Write Reader Address: successfully", log);
                Assert.Equal("00", d.Text("tbReadInfoAddr"));
            }
        }

        [Fact]
        public void InventoryScanTimeIsWritten()
        {
            using (FormDriver d = new FormDriver())
            {
                // Index and value differ by 3, the smallest time the reader accepts: index 37
                // gives 40 and index 27 gives 30, the default.
                d.Combo("cbInventoryScanTimeToWrite").SelectedIndex = 37;
                d.Click("btnWriteInventoryScanTime");
                string shown = d.Text("tbReaderInfoInventoryScanTime");
                d.Combo("cbInventoryScanTimeToWrite").SelectedIndex = 27;
                d.Click("btnWriteInventoryScanTime");
                Assert.Equal("40", shown);
                Assert.Equal("30", d.Text("tbReaderInfoInventoryScanTime"));
            }
        }

        [Fact]
        public void AccessTimeIsSetAndRead()
        {
            using (FormDriver d = new FormDriver())
            {
                // Index 7 sets access time 7; the reader accepts any value.
                d.Combo("cbAccessTimeToSet").SelectedIndex = 7;
                d.Click("btnSetAccessTime");
                Assert.EndsWith("Set Access Time: successfully", d.Status());
                d.Click("btnGetAccessTime");
                Assert.Equal("7", d.Text("tbAccessTimeGetted"));
            }
        }

        [Fact]
        public void RfOffStopsTagCommandsUntilOn()
        {
            using (FormDriver d = new FormDriver())
            {
                d.Click("btnCloseRF");
                string closeLog = d.Status();
                d.Click("btnInventoryNoAFI");
                string inventoryLog = d.Status();
                // RF is on again before the asserts, since while it is off every tag command of
                // every later test fails.
                d.Click("btnOpenRF");
                Assert.EndsWith("Close RF: successfully", closeLog);
                Assert.EndsWith("Inventory: RF field is inactive", inventoryLog);
                // The same inventory now works, so the earlier failure came from RF alone.
                d.Click("btnInventoryNoAFI");
                Assert.EndsWith("Inventory: successfully", d.Status());
            }
        }

        [Fact]
        public void OutputsAreSet()
        {
            using (FormDriver d = new FormDriver())
            {
                d.Combo("cbOutput2Status").SelectedIndex = 1;
                d.Click("btnSetOutputStatus");
                Assert.EndsWith("Set General Output: successfully", d.Status());
            }
        }

        [Fact]
        public void InputLevelIsRead()
        {
            // The reader reads READERA_INPUT on every input request; the variable is process-wide,
            // hence the finally.
            Environment.SetEnvironmentVariable("READERA_INPUT", "1");
            try
            {
                using (FormDriver d = new FormDriver())
                {
                    d.Click("btnGetInputStatus");
                    // Level 1 is shown as "Hight", spelled as the form writes it.
                    Assert.Equal("Hight", d.Text("tbInputStatus"));
                }
            }
            finally
            {
                // null removes the variable, so later requests fall back to level 0.
                Environment.SetEnvironmentVariable("READERA_INPUT", null);
            }
        }

        [Fact]
        public void RelayIsSet()
        {
            using (FormDriver d = new FormDriver())
            {
                d.Combo("cbRelayControl").SelectedIndex = 1;
                d.Click("btnSetRelay");
                Assert.EndsWith("Set Realy: successfully", d.Status());
            }
        }

        [Fact]
        public void AntennaIsSetAndRead()
        {
            using (FormDriver d = new FormDriver())
            {
                d.Ctl<RadioButton>("rbANT4").Checked = true;
                d.Click("bntSetActiveANT");
                d.Click("btnGetCurrentANT");
                // ANT4 is read into a local before ANT1, the reader's default, is set again.
                string shown = d.Text("tbANTCurrentUsed");
                d.Ctl<RadioButton>("rbANT1").Checked = true;
                d.Click("bntSetActiveANT");
                Assert.Equal("ANT4", shown);
            }
        }

        [Fact]
        public void ReceiveChannelIsSetAndRead()
        {
            using (FormDriver d = new FormDriver())
            {
                d.Ctl<CheckBox>("checkBSetRTXChannel").Checked = false;
                d.Ctl<CheckBox>("checkBSetRXChannel").Checked = true;
                d.Click("btnSetReceiveChannel");
                d.Click("btnGetReceiveChannelStatus");
                // RX only is read back, then both boxes restore TX/RX, which is checked as well.
                string shown = d.Text("tbReceiveChannelStatus");
                d.Ctl<CheckBox>("checkBSetRTXChannel").Checked = true;
                d.Ctl<CheckBox>("checkBSetRXChannel").Checked = false;
                d.Click("btnSetReceiveChannel");
                d.Click("btnGetReceiveChannelStatus");
                Assert.Equal("RXOnly", shown);
                Assert.Equal("TX/RX", d.Text("tbReceiveChannelStatus"));
            }
        }

        [Fact]
        public void ParseModeIsSetAndReadBack()
        {
            using (FormDriver d = new FormDriver())
            {
                // Clicking the radio button sets the parse mode at once.
                d.Click("rbModulation100");
                string setLog = d.Status();
                // Get Reader Information also reads the parse mode back for version 06.10 and
                // checks the button that matches it.
                d.Click("btnGetReaderInfo");
                bool readBack = d.Ctl<RadioButton>("rbModulation100").Checked;
                // Setting rbModulation10 restores the mode; the button of the mode in force is
                // disabled, so its Enabled being false confirms the switch.
                d.Click("rbModulation10");
                Assert.EndsWith("Set Parse Mode: successfully", setLog);
                Assert.True(readBack);
                Assert.False(d.Ctl<RadioButton>("rbModulation10").Enabled);
            }
        }

        [Fact]
        public void ReaderThatDoesNotAnswerIsACommunicationError()
        {
            using (FormDriver d = new FormDriver())
            {
                // The reader sits at address 00 and answers only 00 or FF, so a request to 05 goes
                // unanswered; this shows as Communication Error and the type box stays empty.
                d.SetText("tbReaderAddr", "05");
                d.Click("btnGetReaderInfo");
                Assert.EndsWith("Get Reader Information: Communication Error", d.Status());
                Assert.Equal("", d.Text("tbReaderInfoType"));
            }
        }

        [Fact]
        public void KeyFiltersLetOnlyHexThrough()
        {
            using (FormDriver d = new FormDriver())
            {
                // Handled false means the key got through: 'f' is hex and passes, 'z' is
                // swallowed.
                Assert.False(Typed(d, "tbDataToWrite", 'f'));
                Assert.True(Typed(d, "tbDataToWrite", 'z'));
                // The AFI box swallows a space, but the response-time command box lets it through,
                // since its commands are written with spaces, as in "0010 20 06".
                Assert.True(Typed(d, "tbAFI", ' '));
                Assert.False(Typed(d, "tbCmdTransparentSpecifyResponeTime", ' '));
                Assert.True(Typed(d, "tbCmdTramsparentWrite", 'q'));
            }
        }

        /// <summary>Raises KeyPress on the box as a typed key does; true when the form swallowed it.</summary>
        private static bool Typed(FormDriver d, string box, char key)
        {
            // OnKeyPress is protected on Control, so reflection calls it; it raises KeyPress on
            // the box, and a handler that rejects the key sets Handled.
            KeyPressEventArgs args = new KeyPressEventArgs(key);
            typeof(Control).GetMethod("OnKeyPress", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(d.Ctl<Control>(box), new object[] { args });
            return args.Handled;
        }
    }
}
