/*
 * Event handlers of the demo form that drive a tag reader through StaticClassReaderA: inventory,
 * AFI and DSFID writes and locks, single and multiple block reads and writes, scan-mode setup and
 * polling, and a raw command pass-through. The button handlers that send commands first check
 * GetCurrentUsePort, then read their inputs from the form's controls, pass the shared readerAddr
 * by reference with portIndex, and hand the returned code to AddCmdLog. Inventory fills the UID
 * combo boxes that the addressed commands later parse back into 8-byte UIDs, and the block-size
 * and block-number boxes set the buffer sizes and block indexes the block commands send. Two
 * timers repeat work: the test-mode timer reruns inventory and merges UIDs into DSFIDAndUIDList,
 * and the scan-mode timer polls scan data. Both timers are switched off during their tick and
 * switched back on only while their mode flag is set and fIsAppClose is false.
 */
namespace DL810Demo
{
    using ReaderA;
    using System;
    using System.Text;
    using System.Windows.Forms;

    public partial class frmDL810Demo : Form
    {
        /// <summary>
        /// Runs one inventory round for four buttons and for the test-mode timer; the sender
        /// decides the inventory flag and whether an AFI is read. Results go either to the
        /// test-mode list view, accumulated across rounds in DSFIDAndUIDList, or to the UID combo
        /// boxes and list box that the addressed commands read.
        /// </summary>
        private void btnNewInventoryScanNoAFI_Click(object sender, EventArgs e)
        {
            int I;
            int result = 0x30;
            // This value stays for the new-scan-without-AFI button and for timer calls; the
            // branches below change it to 2, 7 or 3 for the other three buttons.
            byte inventoryFlag = 6;
            byte AFI = 0;
            // The reader fills this 0x8fc-byte buffer; after a matching result it is cut down to
            // cardNum entries of 9 bytes each.
            byte[] arrayUIDList = new byte[0x8fc];
            byte cardNum = 0;
            ListViewItem item = new ListViewItem();
            string text = "";
            string firmName = "";
            string uidListHex = "";
            byte blockSize = 0;
            byte blockNum = 0;
            string tagType = "";

            // The lists and block selectors are emptied before the port check, so even a refused
            // scan leaves them empty; the three block-number boxes are refilled by
            // cbMaxBlockNum_SelectedIndexChanged.
            cbUIDListforInfo.Items.Clear();
            cbUserUidList.Items.Clear();
            lbUIDList.Items.Clear();
            labelCardNum.Text = "0";
            tbSystemInfoData.Text = "";
            tbSystemInfo.Text = "";
            cbWriteType.Items.Clear();
            cbEndBlockNum.Items.Clear();
            cbBeginBlok.Items.Clear();
            cbBlockNumToOperation.Items.Clear();
            cbMaxBlockNum.Items.Clear();
            cbBlockSize.Items.Clear();
            if (!this.GetCurrentUsePort())
            {
                MessageBox.Show("Open ComPort, Please");
                return;
            }
            // Senders are compared by reference. The timer passes btnNewInventoryScanNoAFI, so a
            // timer round matches none of these branches and keeps flag 6.
            if (sender == this.btnContinueInventoryScanNoAFI)
            {
                inventoryFlag = 2;
            }
            else if (sender == this.btnNewInventoryScanWithAFI)
            {
                // The AFI comes from tbUserAFI on the custom data tab and from tbAFI elsewhere. It
                // is parsed as hex, so "1A" gives 0x1A; non-hex text or a value above FF makes
                // Convert.ToByte throw.
                if (this.tabControl1.SelectedTab == this.tpCoustomDataLen)
                {
                    if (this.tbUserAFI.Text == "")
                    {
                        MessageBox.Show("Input AFI");
                        return;
                    }
                    AFI = Convert.ToByte(this.tbUserAFI.Text, 16);
                }
                else
                {
                    if (this.tbAFI.Text == "")
                    {
                        MessageBox.Show("Input AFI");
                        return;
                    }
                    AFI = Convert.ToByte(this.tbAFI.Text, 16);
                }
                inventoryFlag = 7;
            }
            else if (sender == this.btnContinueInventoryScanWithAFI)
            {
                if (this.tabControl1.SelectedTab == this.tpCoustomDataLen)
                {
                    if (this.tbUserAFI.Text == "")
                    {
                        MessageBox.Show("Input AFI");
                        return;
                    }
                    AFI = Convert.ToByte(this.tbUserAFI.Text, 16);
                }
                else
                {
                    if (this.tbAFI.Text == "")
                    {
                        MessageBox.Show("Input AFI");
                        return;
                    }
                    AFI = Convert.ToByte(this.tbAFI.Text, 16);
                }
                inventoryFlag = 3;
            }
            // All four ref values may be changed by the reader; cardNum comes back as the number
            // of entries written into arrayUIDList.
            result = StaticClassReaderA.Inventory(ref this.readerAddr, ref inventoryFlag, ref AFI, arrayUIDList, ref cardNum, this.portIndex);
            // Only these three codes are treated as carrying UID data; any other code skips every
            // list update and goes straight to logging.
            if ((result == 0x0e) || (result == 0x0b) || (result == 0x0a))
            {
                // Each entry is 9 bytes: one leading byte, then the 8-byte UID. With cardNum 3 the
                // buffer shrinks to 27 bytes and becomes a 54-character string once spaces are
                // removed, which relies on two hex digits per byte.
                Array.Resize<byte>(ref arrayUIDList, cardNum * 9);
                uidListHex = ByteArrayToHexString(arrayUIDList).Replace(" ", "");
                if (this.fIsTestMode)
                {
                    // Merging this round's entries means a tag seen again in a continue pass is
                    // counted once. totalCardNumber is the number of 18-character entries, so 36
                    // characters give 2.
                    this.DeleteRepeatUID(uidListHex, ref this.DSFIDAndUIDList);
                    this.totalCardNumber = (byte)(this.DSFIDAndUIDList.Length / 18);
                    // Only this code refreshes the view; with 0x0b or 0x0a the list is merged but
                    // the rows are left as they are.
                    if (result == 0x0e)
                    {
                        // The view is grown or shrunk to exactly totalCardNumber rows, each with
                        // three empty subitems, so ChangeSubItem can index columns 1 to 3.
                        while (this.lvTestMode.Items.Count < this.totalCardNumber)
                        {
                            item = this.lvTestMode.Items.Add((this.lvTestMode.Items.Count + 1).ToString());
                            item.SubItems.Add("");
                            item.SubItems.Add("");
                            item.SubItems.Add("");
                        }
                        while (this.lvTestMode.Items.Count > this.totalCardNumber)
                        {
                            this.lvTestMode.Items.Remove(this.lvTestMode.Items[this.lvTestMode.Items.Count - 1]);
                        }
                        for (I = 0; I < this.totalCardNumber; I++)
                        {
                            item = this.lvTestMode.Items[I];
                            // GetTagInfo gets the bytes at character offsets 14 and 16 of an
                            // entry, the last two bytes of its UID part, and fills firmName. For I
                            // = 1 the entry starts at character 18, so characters 32-33 and 34-35
                            // are read.
                            this.GetTagInfo(Convert.ToByte(this.DSFIDAndUIDList.Substring(18 * I + 14, 2), 16), Convert.ToByte(this.DSFIDAndUIDList.Substring(18 * I + 16, 2), 16), ref firmName, ref blockSize, ref blockNum, ref tagType);
                            this.ChangeSubItem(item, 1, firmName);
                            // The 16 UID characters after the leading byte go to column 2, and the
                            // leading byte (characters 0-1) goes to column 3.
                            text = this.DSFIDAndUIDList.Substring(18 * I + 2, 16);
                            this.ChangeSubItem(item, 2, text);
                            text = this.DSFIDAndUIDList.Substring(18 * I, 2);
                            this.ChangeSubItem(item, 3, text);
                        }
                    }
                    // With 0x0b the handler calls itself as the continue-without-AFI button, so
                    // the next Inventory call uses flag 2. That inner call clears the controls
                    // again, merges its own entries and logs its own entry. The chain goes on
                    // while the reader keeps returning 0x0b in test mode.
                    if (result == 0x0b)
                    {
                        this.btnNewInventoryScanNoAFI_Click(this.btnContinueInventoryScanNoAFI, null);
                    }
                }
                else
                {
                    // Outside test mode 0x0a passes the first check but adds nothing here. Each
                    // 18-character entry goes whole to lbUIDList, while only its 16-character UID
                    // part goes to the two combo boxes.
                    if ((result == 0x0e) || (result == 0x0b))
                    {
                        for (I = 0; I < cardNum; I++)
                        {
                            text = uidListHex.Substring(18 * I, 18);
                            this.cbUIDListforInfo.Items.Add(text.Substring(2, 16));
                            this.cbUserUidList.Items.Add(text.Substring(2, 16));
                            this.lbUIDList.Items.Add(text);
                            this.labelCardNum.Text = cardNum.ToString();
                        }
                        // Selecting the first UID gives the addressed commands a SelectedItem.
                        // With zero cards the boxes stay empty, and those commands show "Select
                        // UID".
                        if (cardNum > 0)
                        {
                            this.cbUIDListforInfo.SelectedIndex = 0;
                            this.cbUserUidList.SelectedIndex = 0;
                        }
                    }
                }
            }
            // In test mode with at least one tag gathered, 0 is logged instead of the reader code;
            // otherwise the real result is logged. The early returns above log nothing.
            if (this.fIsTestMode && (this.totalCardNumber != 0))
            {
                this.AddCmdLog(((Button) sender).Text, 0);
            }
            else
            {
                this.AddCmdLog(((Button) sender).Text, result);
            }
        }

        // Helper method
        private void ChangeSubItem(ListViewItem ListItem, int subItemIndex, string ItemText)
        {
            // The text is written only when it differs, so unchanged cells are left alone on each
            // test-mode pass.
            if (ListItem.SubItems[subItemIndex].Text != ItemText)
            {
                ListItem.SubItems[subItemIndex].Text = ItemText;
            }
        }

        /// <summary>
        /// Appends each 18-character entry of tempUIDString that is not already found in
        /// unipueUIDString, keeping first-seen order. Characters past the last full 18 are ignored
        /// because the division truncates. unipueUIDString must not be null; the timer sets it to
        /// "". If it already holds entry A and tempUIDString holds A then B, only B is appended.
        /// </summary>
        private void DeleteRepeatUID(string tempUIDString, ref string unipueUIDString)
        {
            for (int i = 0; i < tempUIDString.Length / 18; i++)
            {
                string uidEntry = tempUIDString.Substring(18 * i, 18);
                if (unipueUIDString.IndexOf(uidEntry) < 0)
                {
                    unipueUIDString = unipueUIDString + uidEntry;
                }
            }
        }

        /// <summary>
        /// Sets a tag's AFI; the DSFID and lock handlers follow the same sequence. When address
        /// mode is off, uid stays 8 zero bytes and is still passed to the reader.
        /// </summary>
        private void btnWriteAFI_Click(object sender, EventArgs e)
        {
            byte state = 0;
            byte[] uid = new byte[8];
            byte errorCode = 0;
            byte AFI = 0;
            int result = 0x30;
            if (!this.GetCurrentUsePort())
            {
                MessageBox.Show("Open ComPort, Please");
                return;
            }
            // Address mode needs a UID chosen from the inventory list; other modes skip this
            // check.
            if (this.rbAddressMode.Checked && ((this.cbUIDListforInfo.Items.Count == 0) || (this.cbUIDListforInfo.SelectedItem == null)))
            {
                MessageBox.Show("Select UID");
                return;
            }
            if (this.tbAFI.Text == "")
            {
                MessageBox.Show("Input AFI");
                return;
            }
            // The AFI is parsed as hex, so an empty box is refused above and non-hex text throws.
            AFI = Convert.ToByte(this.tbAFI.Text, 16);
            if (this.rbAddressMode.Checked)
            {
                uid = HexStringToByteArray(this.cbUIDListforInfo.SelectedItem.ToString());
            }
            // A write type must be selected, because SelectedItem.ToString() throws when nothing
            // is selected.
            state = this.GetState(this.cbWriteType.SelectedItem.ToString());
            result = StaticClassReaderA.WriteAFI(ref this.readerAddr, ref state, uid, AFI, ref errorCode, this.portIndex);
            // The errorCode filled in by the reader is logged with the result code.
            this.AddCmdLog(this.btnWriteAFI.Text, result, errorCode);
        }

        /// <summary>
        /// Refills the three block-number boxes with 0 up to SelectedIndex; SelectedIndex 27 gives
        /// 28 entries, 0 to 27. Block 0 is then selected in each. The block commands use
        /// SelectedIndex as the block number, and entry text and index agree because filling starts
        /// at 0.
        /// </summary>
        private void cbMaxBlockNum_SelectedIndexChanged(object sender, EventArgs e)
        {
            this.cbBlockNumToOperation.Items.Clear();
            this.cbBeginBlok.Items.Clear();
            this.cbEndBlockNum.Items.Clear();
            for (int i = 0; i < this.cbMaxBlockNum.SelectedIndex + 1; i++)
            {
                this.cbBlockNumToOperation.Items.Add(i.ToString());
                this.cbBeginBlok.Items.Add(i.ToString());
                this.cbEndBlockNum.Items.Add(i.ToString());
            }
            this.cbBlockNumToOperation.SelectedIndex = 0;
            this.cbBeginBlok.SelectedIndex = 0;
            this.cbEndBlockNum.SelectedIndex = 0;
        }

        /// <summary>
        /// Works like the AFI write, with the value taken from tbDSFID and sent through WriteDSFID.
        /// </summary>
        private void btnWriteDSFID_Click(object sender, EventArgs e)
        {
            byte state = 0;
            byte[] uid = new byte[8];
            byte errorCode = 0;
            byte DSFID = 0;
            int result = 0x30;
            if (!this.GetCurrentUsePort())
            {
                MessageBox.Show("Open ComPort, Please");
                return;
            }
            if (this.rbAddressMode.Checked && ((this.cbUIDListforInfo.Items.Count == 0) || (this.cbUIDListforInfo.SelectedItem == null)))
            {
                MessageBox.Show("Select UID");
                return;
            }
            if (this.tbDSFID.Text == "")
            {
                MessageBox.Show("Input DSFID");
                return;
            }
            DSFID = Convert.ToByte(this.tbDSFID.Text, 16);
            if (this.rbAddressMode.Checked)
            {
                uid = HexStringToByteArray(this.cbUIDListforInfo.SelectedItem.ToString());
            }
            state = this.GetState(this.cbWriteType.SelectedItem.ToString());
            result = StaticClassReaderA.WriteDSFID(ref this.readerAddr, ref state, uid, DSFID, ref errorCode, this.portIndex);
            this.AddCmdLog(this.btnWriteDSFID.Text, result, errorCode);
        }

        /// <summary>
        /// Locks the AFI of the tag. Nothing is sent unless the user confirms with OK; Cancel
        /// returns without a log entry.
        /// </summary>
        private void btnLockAFI_Click(object sender, EventArgs e)
        {
            byte state = 0;
            byte[] uid = new byte[8];
            byte errorCode = 0;
            int result = 0x30;
            if (!this.GetCurrentUsePort())
            {
                MessageBox.Show("Open ComPort, Please");
                return;
            }
            if (this.rbAddressMode.Checked && ((this.cbUIDListforInfo.Items.Count == 0) || (this.cbUIDListforInfo.SelectedItem == null)))
            {
                MessageBox.Show("Select UID");
                return;
            }
            // The prompt comes after the port and UID checks, so it appears only when the command
            // could actually be sent.
            if (MessageBox.Show(this, "Lock AFI ?", "Lock", MessageBoxButtons.OKCancel) == DialogResult.Cancel)
            {
                return;
            }
            if (this.rbAddressMode.Checked)
            {
                uid = HexStringToByteArray(this.cbUIDListforInfo.SelectedItem.ToString());
            }
            state = this.GetState(this.cbWriteType.SelectedItem.ToString());
            result = StaticClassReaderA.LockAFI(ref this.readerAddr, ref state, uid, ref errorCode, this.portIndex);
            this.AddCmdLog(this.btnLockAFI.Text, result, errorCode);
        }

        /// <summary>
        /// Same sequence as the AFI lock, including the OK confirmation, but sent through
        /// LockDSFID.
        /// </summary>
        private void btnLockDSFID_Click(object sender, EventArgs e)
        {
            byte state = 0;
            byte[] uid = new byte[8];
            byte errorCode = 0;
            int result = 0x30;
            if (!this.GetCurrentUsePort())
            {
                MessageBox.Show("Open ComPort, Please");
                return;
            }
            if (this.rbAddressMode.Checked && ((this.cbUIDListforInfo.Items.Count == 0) || (this.cbUIDListforInfo.SelectedItem == null)))
            {
                MessageBox.Show("Select UID");
                return;
            }
            if (MessageBox.Show(this, "Lock DSFID ?", "Lock", MessageBoxButtons.OKCancel) == DialogResult.Cancel)
            {
                return;
            }
            if (this.rbAddressMode.Checked)
            {
                uid = HexStringToByteArray(this.cbUIDListforInfo.SelectedItem.ToString());
            }
            state = this.GetState(this.cbWriteType.SelectedItem.ToString());
            result = StaticClassReaderA.LockDSFID(ref this.readerAddr, ref state, uid, ref errorCode, this.portIndex);
            this.AddCmdLog(this.btnLockDSFID.Text, result, errorCode);
        }

        /// <summary>
        /// Reads one block into a buffer of one block size and shows it with its security status
        /// byte.
        /// </summary>
        private void btnReadSingleBlock_Click(object sender, EventArgs e)
        {
            byte state = 0;
            byte errorCode = 0;
            int result = 0x30;
            byte blockNumber = 0;
            byte securityStatus = 0;
            byte[] uid = new byte[8];
            byte[] blockData;
            this.tbDataReaded.Text = "";
            if (!this.GetCurrentUsePort())
            {
                MessageBox.Show("Open ComPort, Please");
                return;
            }
            // The block number is the combo index, which matches the entry text because the box is
            // filled from 0.
            blockNumber = (byte)this.cbBlockNumToOperation.SelectedIndex;
            // Block size is SelectedIndex * 4 + 4, so index 0 gives 4 bytes and index 1 gives 8.
            // The false argument marks this as a read; the write passes true.
            state = this.GetState((byte)(this.cbBlockSize.SelectedIndex * 4 + 4), this.cbBlockSize.SelectedItem.ToString(), false);
            if (this.rbAddressMode.Checked && ((this.cbUIDListforInfo.Items.Count == 0) || (this.cbUIDListforInfo.SelectedItem == null)))
            {
                MessageBox.Show("Select UID");
                return;
            }
            // One block's worth of bytes for the reader to fill, matching the size passed to
            // GetState.
            blockData = new byte[this.cbBlockSize.SelectedIndex * 4 + 4];
            if (this.rbAddressMode.Checked)
            {
                uid = HexStringToByteArray(this.cbUIDListforInfo.SelectedItem.ToString());
            }
            result = StaticClassReaderA.ReadSingleBlock(ref this.readerAddr, ref state, uid, blockNumber, ref securityStatus, blockData, ref errorCode, this.portIndex);
            // On success the text shows the status byte as two lowercase hex digits, a space, then
            // the block data with no spaces, such as "00 11223344" for a 4-byte block.
            if (result == 0)
            {
                this.tbDataReaded.Text = securityStatus.ToString("x2") + " " + ByteArrayToHexString(blockData).Replace(" ", "");
            }
            this.AddCmdLog(this.btnReadSingleBlock.Text, result, errorCode);
        }

        private void cbBlockSize_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Two hex characters per byte, so index 1 (8-byte blocks) allows 16 characters.
            this.tbDataToWrite.MaxLength = (this.cbBlockSize.SelectedIndex * 4 + 4) * 2;
        }

        private void btnWriteSingleBlock_Click(object sender, EventArgs e)
        {
            byte state = 0;
            byte errorCode = 0;
            int result = 0x30;
            byte blockNumber = 0;
            byte[] uid = new byte[8];
            byte[] blockData;
            if (!this.GetCurrentUsePort())
            {
                MessageBox.Show("Open ComPort, Please");
                return;
            }
            // The input must be exactly one block of hex: 8 characters for 4-byte blocks and 16
            // for 8-byte blocks. Shorter or longer text is refused.
            if (this.tbDataToWrite.Text.Length != (this.cbBlockSize.SelectedIndex * 4 + 4) * 2)
            {
                MessageBox.Show("Input Correct Data");
                return;
            }
            if (this.rbAddressMode.Checked && ((this.cbUIDListforInfo.Items.Count == 0) || (this.cbUIDListforInfo.SelectedItem == null)))
            {
                MessageBox.Show("Select UID");
                return;
            }
            blockData = new byte[this.cbBlockSize.SelectedIndex * 4 + 4];
            // The array is replaced by the converted text, so its length follows the text, which
            // the length check above has tied to the block size.
            blockData = HexStringToByteArray(this.tbDataToWrite.Text);
            if (this.rbAddressMode.Checked)
            {
                uid = HexStringToByteArray(this.cbUIDListforInfo.SelectedItem.ToString());
            }
            blockNumber = (byte)this.cbBlockNumToOperation.SelectedIndex;
            // The same size formula as the read, with true as the last argument; here the second
            // argument is the selected write type.
            state = this.GetState((byte)(this.cbBlockSize.SelectedIndex * 4 + 4), this.cbWriteType.SelectedItem.ToString(), true);
            result = StaticClassReaderA.WriteSingleBlock(ref this.readerAddr, ref state, uid, blockNumber, blockData, ref errorCode, this.portIndex);
            this.AddCmdLog(this.btnWriteSingleBlock.Text, result, errorCode);
        }

        /// <summary>
        /// Locks the selected block after an OK confirmation; Cancel returns without sending or
        /// logging.
        /// </summary>
        private void btnLcokBlock_Click(object sender, EventArgs e)
        {
            byte state = 0;
            byte[] uid = new byte[8];
            byte errorCode = 0;
            byte blockNumber = 0;
            int result = 0x30;
            if (!this.GetCurrentUsePort())
            {
                MessageBox.Show("Open ComPort, Please");
                return;
            }
            if (this.rbAddressMode.Checked && ((this.cbUIDListforInfo.Items.Count == 0) || (this.cbUIDListforInfo.SelectedItem == null)))
            {
                MessageBox.Show("Select UID");
                return;
            }
            if (MessageBox.Show(this, "Lock Appointed Block ?", "Lock", MessageBoxButtons.OKCancel) == DialogResult.Cancel)
            {
                return;
            }
            if (this.rbAddressMode.Checked)
            {
                uid = HexStringToByteArray(this.cbUIDListforInfo.SelectedItem.ToString());
            }
            state = this.GetState(this.cbWriteType.SelectedItem.ToString());
            // The block to lock is the combo index, read after the confirmation and the UID parse.
            blockNumber = (byte)this.cbBlockNumToOperation.SelectedIndex;
            result = StaticClassReaderA.LockBlock(ref this.readerAddr, ref state, uid, blockNumber, ref errorCode, this.portIndex);
            this.AddCmdLog(this.btnLcokBlock.Text, result, errorCode);
        }

        /// <summary>
        /// Reads a range of blocks in one command and shows each block in a new
        /// frmMultipleBlockDataList window.
        /// </summary>
        private void btnReadMultiBlock_Click(object sender, EventArgs e)
        {
            byte state = 0;
            byte errorCode = 0;
            int result = 0x30;
            byte startBlock = 0;
            byte blockCount = 0;
            byte blockSize = 0;
            byte[] uid = new byte[8];
            int blockIndex;
            byte[] blockData;
            byte[] securityStatus;
            frmMultipleBlockDataList dataList;
            string dataString;
            if (!this.GetCurrentUsePort())
            {
                MessageBox.Show("Open ComPort, Please");
                return;
            }
            if (this.rbAddressMode.Checked && ((this.cbUIDListforInfo.Items.Count == 0) || (this.cbUIDListforInfo.SelectedItem == null)))
            {
                MessageBox.Show("Select UID");
                return;
            }
            // The begin index is the first block. An end index below it is refused, so the count
            // below is at least 1.
            startBlock = (byte)this.cbBeginBlok.SelectedIndex;
            if (this.cbEndBlockNum.SelectedIndex < startBlock)
            {
                MessageBox.Show("Block Number Error");
                return;
            }
            // The count is inclusive: blocks 2 to 5 give 4.
            blockCount = (byte)(this.cbEndBlockNum.SelectedIndex - startBlock + 1);
            blockSize = (byte)(this.cbBlockSize.SelectedIndex * 4 + 4);
            // The count is capped before any buffer is allocated: 28 blocks for 4-byte blocks
            // (index 0) and 15 for any larger size.
            if (this.cbBlockSize.SelectedIndex == 0)
            {
                if (blockCount > 28)
                {
                    MessageBox.Show("Block Count Can't Over 28");
                    return;
                }
            }
            else
            {
                if (blockCount > 15)
                {
                    MessageBox.Show("Block Count Can't Over 15");
                    return;
                }
            }
            // The data buffer holds blockSize * blockCount bytes, and there is one status byte per
            // block; 4 blocks of 4 bytes need 16 data bytes and 4 status bytes.
            blockData = new byte[blockSize * blockCount];
            securityStatus = new byte[blockCount];
            state = this.GetState(blockSize, this.cbWriteType.SelectedItem.ToString(), false);
            if (this.rbAddressMode.Checked)
            {
                uid = HexStringToByteArray(this.cbUIDListforInfo.SelectedItem.ToString());
            }
            result = StaticClassReaderA.ReadMultipleBlock(ref this.readerAddr, ref state, uid, startBlock, blockCount, securityStatus, blockData, ref errorCode, this.portIndex);
            if (result == 0)
            {
                dataList = new frmMultipleBlockDataList();
                // In non-address mode with no UID selected, the title starts with the block range.
                dataList.Text = Convert.ToString(this.cbUIDListforInfo.SelectedItem) + "  Block" + startBlock.ToString() + " - Block" + this.cbEndBlockNum.SelectedIndex.ToString();
                // The hex string gives each block blockSize * 2 characters, which the loop slices
                // by block.
                dataString = ByteArrayToHexString(blockData).Replace(" ", "");
                // Row index is blockIndex - startBlock. With start 2 and 4-byte blocks, block 3 is
                // row 1 and takes characters 8 to 15. The status is padded to two hex digits, so 0
                // shows as "00".
                for (blockIndex = startBlock; blockIndex < this.cbEndBlockNum.SelectedIndex + 1; blockIndex++)
                {
                    dataList.ListView1.Items.Add(blockIndex.ToString());
                    dataList.ListView1.Items[blockIndex - startBlock].SubItems.Add(Convert.ToString(securityStatus[blockIndex - startBlock], 16).PadLeft(2, '0') + " " + dataString.Substring((blockIndex - startBlock) * blockSize * 2, blockSize * 2));
                }
                // The window opens without blocking, so each successful read opens another one.
                dataList.Show();
            }
            this.AddCmdLog(this.btnReadMultiBlock.Text, result, errorCode);
        }

        private void tbReaderAddr_KeyPress(object sender, KeyPressEventArgs e)
        {
            // Only hex digits and backspace get through; ToUpper lets lowercase digits pass, and
            // setting Handled drops every other key.
            e.Handled = "0123456789ABCDEF\b".IndexOf(char.ToUpper(e.KeyChar)) < 0;
        }

        private void tbCmdTramsparentRead_KeyPress(object sender, KeyPressEventArgs e)
        {
            // As above, but a space is also allowed; the transparent command strips spaces before
            // parsing.
            e.Handled = "0123456789ABCDEF\b ".IndexOf(char.ToUpper(e.KeyChar)) < 0;
        }

        /// <summary>
        /// Sets the flag before starting the timer, because the tick re-arms itself only while
        /// fIsTestMode is true; the first round runs after one interval.
        /// </summary>
        private void btnStartTestMode_Click(object sender, EventArgs e)
        {
            this.btnStartTestMode.Enabled = false;
            this.btnStopTestMode.Enabled = true;
            this.fIsTestMode = true;
            this.timerTestMode.Enabled = true;
        }

        private void btnStopTestMode_Click(object sender, EventArgs e)
        {
            // The timer is stopped first. A round already running still finishes, but it will not
            // re-arm the timer because the flag is cleared.
            this.timerTestMode.Enabled = false;
            this.fIsTestMode = false;
            this.btnStartTestMode.Enabled = true;
            this.btnStopTestMode.Enabled = false;
        }

        private void timerTestMode_Tick(object sender, EventArgs e)
        {
            // The timer stays off while the inventory call runs and is switched back on
            // afterwards, so a new interval starts only after each round.
            this.timerTestMode.Enabled = false;
            // The merged list and count are reset on every tick, so each tick rebuilds the tag
            // list from scratch; only the continue chain inside one tick accumulates.
            this.DSFIDAndUIDList = "";
            this.totalCardNumber = 0;
            this.btnNewInventoryScanNoAFI_Click(this.btnNewInventoryScanNoAFI, null);
            if (this.fIsTestMode && !this.fIsAppClose)
            {
                this.timerTestMode.Enabled = true;
            }
        }

        private void tabControl1_Selecting(object sender, TabControlCancelEventArgs e)
        {
            // Switching tabs clears both mode flags, so a running test or scan timer stops
            // re-arming at its next tick. Without an open port the method returns before any
            // per-tab setup.
            this.fIsTestMode = false;
            this.fIsScanMode = false;
            if (!this.GetCurrentUsePort())
            {
                return;
            }
            // SelectedTab is already the page being entered, so these blocks set up the page the
            // user opens.
            if (this.tabControl1.SelectedTab == this.tpGeneralOperation)
            {
                // The block command buttons start out disabled on this page.
                this.btnReadSingleBlock.Enabled = false;
                this.btnReadMultiBlock.Enabled = false;
                this.btnWriteSingleBlock.Enabled = false;
                this.btnLcokBlock.Enabled = false;
            }
            if (this.tabControl1.SelectedTab == this.tpTestMode)
            {
                // Earlier test results are dropped, and only the start button is enabled.
                this.lvTestMode.Items.Clear();
                this.btnStartTestMode.Enabled = true;
                this.btnStopTestMode.Enabled = false;
            }
            if (this.tabControl1.SelectedTab == this.tpScanMode)
            {
                this.btnDisplayOff.Enabled = false;
                this.btnDisplayOn.Enabled = false;
                this.btnStartScanMode.Enabled = true;
                this.btnStopScanMode.Enabled = false;
                // Reads the reader's current scan settings, which also sets these buttons and the
                // scan timer again if the reader is already scanning.
                this.GetScanModeSetting();
            }
            if (this.tabControl1.SelectedTab == this.tpCoustomDataLen)
            {
                this.btnUserReadMultiBlock.Enabled = false;
                this.btnUserReadSingleBlock.Enabled = false;
                this.btnUserWriteSingleBlock.Enabled = false;
                // Asks for the user block size at once, passing null sender and arguments.
                this.btnGetUserBlockSize_Click(null, null);
            }
        }

        /// <summary>
        /// Handles both the start and stop buttons; the sender decides byte 0 of the 11-byte
        /// parameter block. Byte 0 is 1 for start and 0 for stop.
        /// </summary>
        private void btnStartScanMode_Click(object sender, EventArgs e)
        {
            byte[] scanModeParam = new byte[11];
            int result = 0x30;
            if (!this.GetCurrentUsePort())
            {
                MessageBox.Show("Open ComPort, Please");
                return;
            }
            scanModeParam[0] = (byte)((sender == this.btnStartScanMode) ? 1 : 0);
            // The flag is set from the button before the command is sent, whatever result comes
            // back.
            if (scanModeParam[0] == 0)
            {
                this.fIsScanMode = false;
            }
            else
            {
                this.fIsScanMode = true;
            }
            // Byte 1 is a bit field: bit 0 com address, bit 1 UID, bit 2 specified block, bit 3
            // security word, bit 4 hex, bit 5 switch RF, bit 6 buzzer, bit 7 LED.
            // GetScanModeSetting reads the same bits back. With only UID and hex checked the byte
            // is 0x12.
            scanModeParam[1] = (byte)(this.rbScanModeWithComAddr.Checked ? 1 : 0);
            if (this.rbScanModeWithUID.Checked)
            {
                scanModeParam[1] |= 0x02;
            }
            else
            {
                scanModeParam[1] &= 0xfd;
            }
            if (this.rbScanModeIncludeSpecifyBlock.Checked)
            {
                scanModeParam[1] |= 0x04;
            }
            else
            {
                scanModeParam[1] &= 0xfb;
            }
            if (this.rbScanModeWithSecWord.Checked)
            {
                scanModeParam[1] |= 0x08;
            }
            else
            {
                scanModeParam[1] &= 0xf7;
            }
            if (this.rbScanModeHex.Checked)
            {
                scanModeParam[1] |= 0x10;
            }
            else
            {
                scanModeParam[1] &= 0xef;
            }
            if (this.rbScanModeSwitchRF.Checked)
            {
                scanModeParam[1] |= 0x20;
            }
            else
            {
                scanModeParam[1] &= 0xdf;
            }
            if (this.rbScanModeBuzzerOn.Checked)
            {
                scanModeParam[1] |= 0x40;
            }
            else
            {
                scanModeParam[1] &= 0xbf;
            }
            if (this.rbScanModeLedFlicker.Checked)
            {
                scanModeParam[1] |= 0x80;
            }
            else
            {
                scanModeParam[1] &= 0x7f;
            }
            // Bytes 2 to 5 carry combo indexes, so the reader gets each entry's position, not its
            // text.
            scanModeParam[2] = (byte)this.cbScanModeStartBlock.SelectedIndex;
            scanModeParam[3] = (byte)this.cbScanModeBlockCount.SelectedIndex;
            scanModeParam[4] = (byte)this.cbScanModeStartByte.SelectedIndex;
            scanModeParam[5] = (byte)this.cbScanModeByteCount.SelectedIndex;
            if (!this.checkBScanModeCoustomSpaceMark.Checked)
            {
                // A preset mark is sent as a single bit, 1 << index, so index 3 gives 0x08.
                scanModeParam[6] = (byte)(1 << this.cbScanModeSpaceMark.SelectedIndex);
            }
            else
            {
                // A custom mark sets byte 6 to 0x80 and puts the value in byte 7; the end mark
                // below does the same with bytes 8 and 9.
                scanModeParam[6] = 0x80;
                // The custom mark is parsed as decimal, not hex. Text outside 0 to 255 makes
                // Convert.ToByte throw; an empty box is asked for.
                if (this.tbScanModeCoustomSpaceMark.Text == "")
                {
                    MessageBox.Show("Input Correct Data");
                    return;
                }
                scanModeParam[7] = Convert.ToByte(this.tbScanModeCoustomSpaceMark.Text);
            }
            if (!this.checkBScanModeCoustomEndMark.Checked)
            {
                scanModeParam[8] = (byte)(1 << this.cbScanModeEndMark.SelectedIndex);
            }
            else
            {
                scanModeParam[8] = 0x80;
                if (this.tbScanModeCoustomEndMark.Text == "")
                {
                    MessageBox.Show("Input Correct Data");
                    return;
                }
                scanModeParam[9] = Convert.ToByte(this.tbScanModeCoustomEndMark.Text);
            }
            // Byte 10 is always sent as 0.
            scanModeParam[10] = 0;
            result = StaticClassReaderA.SetScanMode(ref this.readerAddr, scanModeParam, this.portIndex);
            // The command is logged before any UI change. On failure the buttons and timer stay as
            // they were, although fIsScanMode was already changed above.
            this.AddCmdLog(((Button) sender).Text, result);
            if (result == 0)
            {
                // A successful start turns on polling and the Display Off button. A successful
                // stop turns polling off and disables both display buttons.
                if (sender == this.btnStartScanMode)
                {
                    this.timerScanMode.Enabled = true;
                    this.btnStopScanMode.Enabled = true;
                    this.btnStartScanMode.Enabled = false;
                    this.btnDisplayOn.Enabled = false;
                    this.btnDisplayOff.Enabled = true;
                }
                else
                {
                    this.timerScanMode.Enabled = false;
                    this.btnStopScanMode.Enabled = false;
                    this.btnStartScanMode.Enabled = true;
                    this.btnDisplayOn.Enabled = false;
                    this.btnDisplayOff.Enabled = false;
                }
            }
        }

        /// <summary>
        /// Polls the reader once for buffered scan output, using a 0xa000-byte buffer.
        /// </summary>
        private void DisplayScanModeData()
        {
            byte[] scanData = new byte[0xa000];
            int dataLength = 0;
            int result = 0x30;
            result = StaticClassReaderA.ReadScanModeData(scanData, ref dataLength, this.portIndex);
            if (result == 0)
            {
                string dataText;
                // Hex or ASCII is chosen by the form's current radio button, not by the reader's
                // stored setting. Hex trims the buffer to dataLength first; ASCII decodes just the
                // first dataLength bytes.
                if (this.rbScanModeHex.Checked)
                {
                    Array.Resize<byte>(ref scanData, dataLength);
                    dataText = ByteArrayToHexString(scanData);
                }
                else
                {
                    dataText = new string(Encoding.ASCII.GetChars(scanData, 0, dataLength));
                }
                // Each chunk is followed by CRLF and then another newline, which leaves a blank
                // line between chunks.
                this.tbScanModeData.AppendText(dataText + "\r\n");
                this.tbScanModeData.AppendText(Environment.NewLine);
            }
            // Result 1 adds a timestamped "No New Data" line; any other nonzero code adds nothing.
            if (result == 1)
            {
                this.tbScanModeData.AppendText(DateTime.Now.ToLongTimeString() + "  No New Data .\r\n");
            }
        }

        /// <summary>
        /// Loads the reader's scan settings into the controls. The mode flag and timer are cleared
        /// before the request, so a failed read leaves polling off and the controls unchanged.
        /// </summary>
        private void GetScanModeSetting()
        {
            byte[] scanModeStatus = new byte[11];
            int result = 0x30;
            if (!this.GetCurrentUsePort())
            {
                MessageBox.Show("Open ComPort, Please");
                return;
            }
            this.fIsScanMode = false;
            this.timerScanMode.Enabled = false;
            result = StaticClassReaderA.GetScanModeStatus(ref this.readerAddr, scanModeStatus, this.portIndex);
            if (result != 0)
            {
                return;
            }
            // Each bit of byte 1 sets the radio button it came from in btnStartScanMode_Click.
            this.rbScanModeWithComAddr.Checked = (scanModeStatus[1] & 0x01) == 0x01;
            this.rbScanModeWithUID.Checked = (scanModeStatus[1] & 0x02) == 0x02;
            this.rbScanModeIncludeSpecifyBlock.Checked = (scanModeStatus[1] & 0x04) == 0x04;
            this.rbScanModeWithSecWord.Checked = (scanModeStatus[1] & 0x08) == 0x08;
            this.rbScanModeHex.Checked = (scanModeStatus[1] & 0x10) == 0x10;
            this.rbScanModeSwitchRF.Checked = (scanModeStatus[1] & 0x20) == 0x20;
            this.rbScanModeBuzzerOn.Checked = (scanModeStatus[1] & 0x40) == 0x40;
            this.rbScanModeLedFlicker.Checked = (scanModeStatus[1] & 0x80) == 0x80;
            // Bytes 2 to 5 are used directly as combo indexes; a value outside a box's range makes
            // the SelectedIndex setter throw.
            this.cbScanModeStartBlock.SelectedIndex = scanModeStatus[2];
            this.cbScanModeBlockCount.SelectedIndex = scanModeStatus[3];
            this.cbScanModeStartByte.SelectedIndex = scanModeStatus[4];
            this.cbScanModeByteCount.SelectedIndex = scanModeStatus[5];
            if ((scanModeStatus[6] & 0x80) == 0x80)
            {
                this.checkBScanModeCoustomSpaceMark.Checked = true;
                this.tbScanModeCoustomSpaceMark.Text = Convert.ToString(scanModeStatus[7]);
            }
            else if (scanModeStatus[6] < 0x10)
            {
                // This reverses the 1 << index encoding for the low nibble: 0x01 maps to 0, 0x02
                // to 1, 0x04 to 2 and 0x08 to 3.
                this.cbScanModeSpaceMark.SelectedIndex = (int)Math.Round(Math.Log(scanModeStatus[6], 2));
            }
            else
            {
                // High-nibble marks map by shifting: 0x10 gives index 4 and 0x20 gives index 5.
                this.cbScanModeSpaceMark.SelectedIndex = (scanModeStatus[6] >> 4) + 3;
            }
            // The end mark is decoded the same way as the space mark, from bytes 8 and 9.
            if ((scanModeStatus[8] & 0x80) == 0x80)
            {
                this.checkBScanModeCoustomEndMark.Checked = true;
                this.tbScanModeCoustomEndMark.Text = Convert.ToString(scanModeStatus[9]);
            }
            else if (scanModeStatus[8] < 0x10)
            {
                this.cbScanModeEndMark.SelectedIndex = (int)Math.Round(Math.Log(scanModeStatus[8], 2));
            }
            else
            {
                this.cbScanModeEndMark.SelectedIndex = (scanModeStatus[8] >> 4) + 3;
            }
            // A byte 0 of 1 means the reader is already scanning, so the form resumes polling and
            // offers Stop and Display Off; otherwise everything is set to idle.
            if (scanModeStatus[0] == 1)
            {
                this.fIsScanMode = true;
                this.timerScanMode.Enabled = true;
                this.btnStartScanMode.Enabled = false;
                this.btnDisplayOff.Enabled = true;
                this.btnDisplayOn.Enabled = false;
                this.btnStopScanMode.Enabled = true;
            }
            else
            {
                this.fIsScanMode = false;
                this.timerScanMode.Enabled = false;
                this.btnStartScanMode.Enabled = true;
                this.btnDisplayOff.Enabled = false;
                this.btnDisplayOn.Enabled = false;
                this.btnStopScanMode.Enabled = false;
            }
        }

        private void timerScanMode_Tick(object sender, EventArgs e)
        {
            // The timer stays off while one chunk is read and shown, and is re-armed only while
            // scan mode is on and the form is not closing.
            this.timerScanMode.Enabled = false;
            this.DisplayScanModeData();
            if (this.fIsScanMode && !this.fIsAppClose)
            {
                this.timerScanMode.Enabled = true;
            }
        }

        private void btnCleanScanModeData_Click(object sender, EventArgs e)
        {
            // Clears only the text box; no command is sent.
            this.tbScanModeData.Text = "";
        }

        private void btnDisplayOn_Click(object sender, EventArgs e)
        {
            // Display On and Off only start or stop local polling; no command is sent, so the
            // reader keeps scanning either way.
            this.timerScanMode.Enabled = true;
            this.btnDisplayOn.Enabled = false;
            this.btnDisplayOff.Enabled = true;
        }

        private void btnDisplayOff_Click(object sender, EventArgs e)
        {
            this.timerScanMode.Enabled = false;
            this.btnDisplayOn.Enabled = true;
            this.btnDisplayOff.Enabled = false;
        }

        /// <summary>
        /// Sends a raw command typed in hex and shows the reader's response bytes.
        /// </summary>
        private void btnTransparentRead_Click(object sender, EventArgs e)
        {
            byte[] cmdData;
            byte[] responseData = new byte[0x100];
            int result = 0x30;
            string cmdString;
            byte errorCode = 0;
            byte cmdCode = 0;
            byte responseLength = 0;
            this.tbResponeTramsparentRead.Text = "";
            if (!this.GetCurrentUsePort())
            {
                MessageBox.Show("Open ComPort, Please");
                return;
            }
            if (this.tbCmdTramsparentRead.Text == "")
            {
                MessageBox.Show("Input Command Data");
                return;
            }
            // Spaces are removed before parsing, and at least two hex characters are needed for
            // the command code.
            cmdString = this.tbCmdTramsparentRead.Text.Replace(" ", "");
            if (cmdString.Length < 2)
            {
                MessageBox.Show("Command Too Short");
                return;
            }
            cmdData = new byte[cmdString.Length / 2];
            // The first typed byte is the command code and is not sent as data. The remaining
            // bytes become the payload, and its length is passed separately.
            cmdCode = Convert.ToByte(cmdString.Substring(0, 2), 16);
            cmdString = cmdString.Remove(0, 2);
            cmdData = HexStringToByteArray(cmdString);
            // The payload length is passed as a byte, and responseData provides 256 bytes for the
            // reply.
            result = StaticClassReaderA.TransparentRead(ref this.readerAddr, cmdCode, (byte)cmdData.Length, cmdData, ref responseLength, responseData, ref errorCode, this.portIndex);
            // The response is trimmed to the length the reader reports before the result is
            // checked; it is shown only when the result is 0.
            Array.Resize<byte>(ref responseData, responseLength);
            if (result == 0)
            {
                this.tbResponeTramsparentRead.Text = ByteArrayToHexString(responseData);
            }
            this.AddCmdLog(this.btnTransparentRead.Text, result, errorCode);
        }
    }
}
