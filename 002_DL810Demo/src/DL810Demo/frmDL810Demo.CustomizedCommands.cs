/*
 * Starts the Windows Forms application with visual styles enabled and runs frmDL810Demo as its
 * main window.
 */
namespace DL810Demo
{   using System;
    using System.Windows.Forms;
    using System.IO.Ports;
    using ReaderA;

    public partial class frmDL810Demo : System.Windows.Forms.Form
    {
        #region 公共函数
        /// <summary>
        /// Sends a raw pass-through command built from the hex text box. The first 4 bytes are the
        /// device info, the next byte is the command code, and the rest is the command payload.
        /// Spaces are stripped before parsing.
        /// </summary>
        private void btnTransparentWrite_Click(object sender, EventArgs e)
        {
            byte[] CmdData;
            byte[] ResponeBuffer = new byte[256];
            byte[] deviceInfo = new byte[4];
            // result starts at 0x30 and is overwritten by the reader call. Only 0 counts as
            // success below.
            int result = 0x30;
            string InputData;
            byte ErrorCode = 0;
            byte validResponeLen = 0;
            byte cmdCode = 0;

            // Clearing first means a rejected or failed command leaves the response box empty
            // rather than showing an older reply.
            tbResponeTramsparentWrite.Text = "";
            if (GetCurrentUsePort() == false)
            {
                MessageBox.Show("Open ComPort, Please");
                return;
            }
            if (this.tbCmdTramsparentWrite.Text == "")
            {
                MessageBox.Show("Input Command Data");
                return;
            }

            InputData = this.tbCmdTramsparentWrite.Text.Replace(" ", "");
            // Ten hex characters cover the 4-byte device info plus the 1-byte command code. A
            // 10-character input therefore sends an empty payload.
            if (InputData.Length < 10)
            {
                MessageBox.Show("Command Too Short");
                return;
            }
            // With input 0102030420AABB, deviceInfo is 01 02 03 04, cmdCode is 0x20 and CmdData is
            // AA BB, so 2 is passed as the payload length.
            deviceInfo = HexStringToByteArray(InputData.Substring(0, 8));
            cmdCode = Convert.ToByte(InputData.Substring(8, 2), 16);
            CmdData = HexStringToByteArray(InputData.Substring(10, InputData.Length - 10)); 

            // The 256-byte ResponeBuffer is filled by the call, and validResponeLen reports how
            // many of its bytes hold the reply.
            result = StaticClassReaderA.TransparentWrite(ref readerAddr, deviceInfo, cmdCode, (byte)CmdData.Length, CmdData,
                ref validResponeLen, ResponeBuffer, ref ErrorCode, portIndex);

            // The buffer is trimmed before the result check, so it is cut to validResponeLen on
            // failure too. On success only the valid bytes are shown as hex.
            Array.Resize(ref ResponeBuffer, validResponeLen);
            if (result == 0)
            {
                tbResponeTramsparentWrite.Text = ByteArrayToHexString(ResponeBuffer);
            }
            // The log entry is written whether or not the command succeeded, and ErrorCode is
            // included.
            AddCmdLog(btnTransparentWrite.Text, result, ErrorCode);

        }

        /// <summary>
        /// This is the customized pass-through variant. It uses a 2-byte response time (4 hex
        /// chars), then a 1-byte command code, then the payload.
        /// </summary>
        private void btnTransparentSpecifyResponeTime_Click(object sender, EventArgs e)
        {
            byte[] CmdData;
            byte[] ResponeBuffer = new byte[256];
            byte[] responseTime = new byte[2];
            int result = 0x30;
            string InputData;
            byte ErrorCode = 0;
            byte validResponeLen = 0;
            byte cmdCode = 0;

            tbResponeTransparentSpecifyResponeTime.Text = "";
            if (GetCurrentUsePort() == false)
            {
                MessageBox.Show("Open ComPort, Please");
                return;
            }
            if (this.tbCmdTransparentSpecifyResponeTime.Text == "")
            {
                MessageBox.Show("Input Command Data");
                return;
            }
            
            InputData = this.tbCmdTransparentSpecifyResponeTime.Text.Replace(" ", "");
            // Six hex characters cover the 2-byte response time and the command code.
            if (InputData.Length < 6)
            {
                MessageBox.Show("Command Too Short");
                return;
            }
            // With input 00102308, responseTime is 00 10, cmdCode is 0x23 and CmdData is 08. An
            // input of exactly six characters sends an empty payload.
            responseTime = HexStringToByteArray(InputData.Substring(0, 4));
            cmdCode = Convert.ToByte(InputData.Substring(4, 2), 16);
            CmdData = HexStringToByteArray(InputData.Substring(6, InputData.Length - 6)); 

            result = StaticClassReaderA.TransparentCustomizedCmd(ref readerAddr, responseTime, cmdCode, (byte)CmdData.Length, CmdData,
                                            ref validResponeLen, ResponeBuffer, ref ErrorCode, portIndex);
            // As in the plain pass-through handler, trimming to validResponeLen happens before the
            // success check.
            Array.Resize(ref ResponeBuffer, validResponeLen);
            if (result == 0)
            {
                tbResponeTransparentSpecifyResponeTime.Text = ByteArrayToHexString(ResponeBuffer);
            } 
            AddCmdLog("TransparentCustomizedCmd", result, ErrorCode);
        }

        private void btnSetUserBlockSize_Click(object sender, EventArgs e)
        {
            int result = 0x30;
            byte blockSize = 0;

            if (false == GetCurrentUsePort())
            { 
                MessageBox.Show("Open ComPort, Please");
                return;
            }
            // Combo index 0 maps to block size 1, and in general index n maps to size n + 1.
            blockSize = (byte)(cbUserBlockSizeSet.SelectedIndex + 1);
            // blockSize is passed by ref, but its value is not read again after the call.
            result = StaticClassReaderA.SetUserDefinedBlockLength(ref readerAddr, ref  blockSize, portIndex);
            AddCmdLog("User defined block length", result);
        }

        private void btnGetUserBlockSize_Click(object sender, EventArgs e)
        {
            int result = 0x30;
            byte blockSize = 0;
            
            tbUserBlockSizeGet.Text = "";
            if (false == GetCurrentUsePort())
            {
                MessageBox.Show("Open ComPort, Please");
                return;
            }
            result = StaticClassReaderA.GetUserDefinedBlocklength(ref readerAddr,ref blockSize, portIndex);
            if (result == 0)
            {
                // The size is shown in decimal, padded to two digits behind a leading space: 4
                // gives " 04" and 12 gives " 12".
                tbUserBlockSizeGet.Text = " " + Convert.ToString(blockSize, 10).PadLeft(2, '0');
                // The stored size drives the buffer sizes in the user read handlers and the length
                // check in btnUserWriteSingleBlock_Click.
                UserDefineBlockSize = blockSize;
                // Each byte takes two hex characters, so a block size of 4 limits the write box to
                // 8 characters. This matches the exact-length check before writing.
                tbUserDataToWrite.MaxLength = UserDefineBlockSize * 2;
            }
            AddCmdLog("Get user defined block length", result);
        }

        /// <summary>
        /// Serves the user-tab inventory buttons by mapping each one to its standard-tab
        /// counterpart and forwarding to btnNewInventoryScanNoAFI_Click with that button as sender.
        /// Any other sender, btnUserNewInventoryScanNoAFI included, maps to
        /// btnNewInventoryScanNoAFI.
        /// </summary>
        private void btnUserNewInventoryScanNoAFI_Click(object sender, EventArgs e)
        {
            Button senderTemp = btnNewInventoryScanNoAFI;
            if (sender == btnUserContinueInventoryScanNoAFI )
            {
                senderTemp = btnContinueInventoryScanNoAFI;
            }
            else if (sender == btnUserNewInventoryScanWithAFI)
            {
                senderTemp = btnNewInventoryScanWithAFI;
            }
            else if (sender == btnUserContinueInventoryScanWithAFI)
            {
                senderTemp = btnContinueInventoryScanWithAFI;
            }
            btnNewInventoryScanNoAFI_Click(senderTemp, e);
        }

        private void btnUserReadSingleBlock_Click(object sender, EventArgs e)
        {
            byte state = 0x00;
            byte ErrorCode = 0x00;
            int result = 0x30;
            byte StartBlockNum = 0x00;
            byte[] useAddr;
            // The 9-byte buffer receives the reply and is resized to the user block length after a
            // successful read.
            byte[] blockData = new byte[9];
            byte[] uid = new byte[8];
            
            tbUserDataGetted.Text = "";
            if (false == GetCurrentUsePort())
            {
                MessageBox.Show("Open ComPort, Please");
                return;
            }

            StartBlockNum = (byte)cbUserBlockNumber.SelectedIndex;
            // 0xA0 is sent when the UID address mode is checked and 0xA1 when it is not.
            state = 0xA0;
            if (rbtnUserAddressMode.Checked == false)
            {
                state = 0xA1;
            }

            // Address mode needs a selected UID. This check runs before SelectedItem is
            // dereferenced below.
            if(rbtnUserAddressMode.Checked == true&&(cbUserUidList.Items.Count == 0 || cbUserUidList.SelectedItem == null))
            {
                MessageBox.Show("Select UID");
                return;
            }

            if (rbtnUserAddressMode.Checked == true) useAddr = HexStringToByteArray(cbUserUidList.SelectedItem.ToString());
            else useAddr = uid;
            result = StaticClassReaderA.CustomizedReadSingleBlock(ref readerAddr, ref state,
                                              useAddr, StartBlockNum, blockData, ref ErrorCode, portIndex);
            if (result == 0)
            {
                // The buffer keeps one leading byte plus UserDefineBlockSize data bytes, and
                // Insert(2, " ") splits off that leading byte. With size 4 and bytes 00 11 22 33
                // 44, the box shows "00 11223344".
                System.Array.Resize(ref blockData, UserDefineBlockSize+1);
                tbUserDataGetted.Text = ByteArrayToHexString(blockData).Replace(" ", "").Insert(2, " ");
            }
            AddCmdLog(btnUserReadSingleBlock.Text, result, ErrorCode);


        }

        private void btnUserReadMultiBlock_Click(object sender, EventArgs e)
        {
            byte state = 0x00;
            byte ErrorCode = 0x00;
            int result = 0x30;
            byte StartBlockNum = 0x00;
            byte[] useAddr;
            byte[] uid = new byte[8];
            int Index;

            byte BlockCount = 0x00;
            byte blockSize = 0x00;
            byte[] DataBuffer;
            frmMultipleBlockDataList dataList;
            string DataBufferValid;
            string Data;

            if (false == GetCurrentUsePort())
            {
                MessageBox.Show("Open ComPort, Please");
                return;
            }

            if (rbtnUserAddressMode.Checked == true && (cbUserUidList.Items.Count == 0 || cbUserUidList.SelectedItem == null))
            {
                MessageBox.Show("Select UID");
                return;
            }

            StartBlockNum = (byte)cbUserStartBlockNumber.SelectedIndex;
            // An end index below the start is rejected, so BlockCount is always at least 1.
            if (cbUserEndBlockNumber.SelectedIndex < StartBlockNum)
            {
                MessageBox.Show("Block Number Error");
                return;
            }
            // For start 2 and end 5, BlockCount is 5 - 2 + 1 = 4.
            BlockCount = (byte)((cbUserEndBlockNumber.SelectedIndex - StartBlockNum + 1));
            blockSize = UserDefineBlockSize;

            // Each block takes one extra byte beyond blockSize. With blockSize 4 and 4 blocks, the
            // buffer is 5 * 4 = 20 bytes.
            DataBuffer = new byte[(blockSize + 1) * BlockCount];

            state = 0xA0;
            if (rbtnUserAddressMode.Checked == false)
                state = 0xA1;
            if (rbtnUserAddressMode.Checked == true) useAddr = HexStringToByteArray(cbUserUidList.SelectedItem.ToString());
            else useAddr = uid;
            result = StaticClassReaderA.CustomizedReadMultipleBlock(ref readerAddr,
                                              ref state, useAddr, StartBlockNum, BlockCount,
                                              DataBuffer, ref ErrorCode, portIndex);

            if (result == 0)
            {
                dataList = new frmMultipleBlockDataList();

                // Spaces are removed so each byte is exactly two characters, which makes
                // fixed-width slicing per block possible.
                DataBufferValid = ByteArrayToHexString(DataBuffer).Replace(" ", ""); ;

                Index = StartBlockNum;
                for (; Index < cbUserEndBlockNumber.SelectedIndex + 1; Index++)
                {
                    // Each block spans (blockSize + 1) * 2 hex characters. For block 3 with start
                    // 2 and size 4, the slice starts at 1 * 5 * 2 = 10 and is 10 characters long.
                    Data = DataBufferValid.Substring((Index - StartBlockNum) * (blockSize + 1) * 2, (blockSize + 1) * 2);

                    dataList.ListView1.Items.Add(Index.ToString());
                    // Rows are added in order starting from zero, so Index - StartBlockNum
                    // addresses the row just added.
                    dataList.ListView1.Items[Index - StartBlockNum].SubItems.Add(Data.Insert(2, " "));
                }

                // A new modeless list window opens for every successful read.
                dataList.Show();
            }
            AddCmdLog(btnReadMultiBlock.Text, result, ErrorCode);

        }


        private void btnUserWriteSingleBlock_Click(object sender, EventArgs e)
        {
            byte state = 0x00;
            byte ErrorCode = 0x00;
            int result = 0x30;
            byte StartBlockNum = 0x00;
            byte[] useAddr;
            byte[] uid = new byte[8];
            byte[] blockData;

            if (false == GetCurrentUsePort())
            {
                MessageBox.Show("Open ComPort, Please");
                return;
            }
            // The check needs an exact length and spaces are not stripped, so input containing
            // spaces fails it.
            if(tbUserDataToWrite.Text.Length != UserDefineBlockSize * 2)
            {
                MessageBox.Show("Input Correct data");
                return;
            }
            if (rbtnUserAddressMode.Checked == true && (cbUserUidList.Items.Count == 0 || cbUserUidList.SelectedItem == null))
            {
                MessageBox.Show("Select UID");
                return;
            }

            blockData = new byte[UserDefineBlockSize];
            // Two hex characters per byte yield UserDefineBlockSize bytes, because the length was
            // checked above.
            blockData = HexStringToByteArray(tbUserDataToWrite.Text);
            if (rbtnUserAddressMode.Checked == true) useAddr = HexStringToByteArray(cbUserUidList.SelectedItem.ToString());
            else useAddr = uid;

            StartBlockNum = (byte)cbUserBlockNumber.SelectedIndex;
            // Write type 0 uses 0xA0 or 0xA1, and any other type uses 0xA8 or 0xA9. In each pair
            // the second value is used when address mode is off.
            if (cbUserWriteType.SelectedIndex == 0)
            {
                state = 0xA0;
                if (rbtnUserAddressMode.Checked == false)
                {
                    state = 0xA1;
                }
            }
            else
            {
                state = 0xA8;
                if (rbtnUserAddressMode.Checked == false)
                {
                    state = 0xA9;
                }
            }
            result = StaticClassReaderA.CustomizedWriteSingleBlock(ref readerAddr, ref state,
                                              useAddr, StartBlockNum, blockData, UserDefineBlockSize,
                                               ref ErrorCode, portIndex);

            AddCmdLog(btnWriteSingleBlock.Text, result, ErrorCode);
        }


        private void cbUserMaxBlock_SelectedIndexChanged(object sender, EventArgs e)
        {
            int Index;

            cbUserBlockNumber.Items.Clear();
            cbUserStartBlockNumber.Items.Clear();
            cbUserEndBlockNumber.Items.Clear();
            // The three block lists are rebuilt from 0 up to the max-block index. Index 7, for
            // example, gives entries 0 through 7.
            for (Index = 0; Index < cbUserMaxBlockNum.SelectedIndex + 1; Index++)
            {
                cbUserBlockNumber.Items.Add(Index.ToString());
                cbUserStartBlockNumber.Items.Add(Index.ToString());
                cbUserEndBlockNumber.Items.Add(Index.ToString());
            }
            // Each list is reset to block 0, so later handlers read index 0 rather than -1 after a
            // rebuild.
            cbUserBlockNumber.SelectedIndex = 0;
            cbUserStartBlockNumber.SelectedIndex = 0;
            cbUserEndBlockNumber.SelectedIndex = 0;

        }


        #endregion


        #region 公用函数
        /// <summary>
        /// The clicked button is disabled and the other one enabled, so only the inactive parse
        /// mode can be chosen next. SetParseMode then applies the change.
        /// </summary>
        private void rbParseModeWPPM_Click(object sender, EventArgs e)
        {
            this.rbParseModeDPPM.Enabled = true;
            this.rbParseModeWPPM.Enabled = false;
            SetParseMode();
        }



        private void cbBlockNumToOperation_SelectionChangeCommitted(object sender, EventArgs e)
        {

        }


        private void rbParseModeDPPM_Click(object sender, EventArgs e)
        {
            this.rbParseModeDPPM.Enabled = false;
            this.rbParseModeWPPM.Enabled = true;
            SetParseMode();
        }



        /// <summary>
        /// The modulation buttons follow the same pattern: the clicked option is disabled, the
        /// other is enabled, and SetParseMode is called.
        /// </summary>
        private void rbModulation100_Click(object sender, EventArgs e)
        {
            this.rbModulation10.Enabled = true;
            this.rbModulation100.Enabled = false;

            SetParseMode();
        }


        private void rbModulation10_Click(object sender, EventArgs e)
        {
            this.rbModulation100.Enabled = true;
            this.rbModulation10.Enabled = false;

            SetParseMode();
        }

        /// <summary>
        /// The AFI, DSFID and system-info controls are enabled unless the reader type text is
        /// DL810_01Lite. The other-command group is enabled for every reader type.
        /// </summary>
        private void cbUIDListforInfo_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (tbReaderInfoType.Text != "DL810_01Lite" && tbReaderInfoType.Text != "DL810_01Lite")
            {
                this.gbpAFI.Enabled = true;
                this.gbpDSFID.Enabled = true;
                this.btnGetSystemInfo.Enabled = true;

            }
            this.gbpOtherCmd.Enabled = true;

        }


        /// <summary>
        /// Select and Stay Quiet are disabled here, and the UID list is usable only while address
        /// mode is checked.
        /// </summary>
        private void rbSelectMode_Click(object sender, EventArgs e)
        {
            this.btnSelect.Enabled = false;
            this.btnStayQuite.Enabled = false;
            cbUIDListforInfo.Enabled = this.rbAddressMode.Checked;
        }


        private void cbBeginBlok_SelectedIndexChanged(object sender, EventArgs e)
        {
            this.btnReadMultiBlock.Enabled = true;
        }


        /// <summary>
        /// Choosing a block number enables the block read, write and lock buttons.
        /// </summary>
        private void cbBlockNumToOperation_SelectedIndexChanged(object sender, EventArgs e)
        {

            this.btnReadSingleBlock.Enabled = true;
            this.btnReadMultiBlock.Enabled = true;
            this.btnWriteSingleBlock.Enabled = true;
            this.btnLcokBlock.Enabled = true;
        }

        /// <summary>
        /// The user-block buttons become usable once a block number is chosen.
        /// </summary>
        private void cbUserBlockNumber_SelectedIndexChanged(object sender, EventArgs e)
        {

            this.btnUserReadMultiBlock.Enabled = true;
            this.btnUserReadSingleBlock.Enabled = true;
            this.btnUserWriteSingleBlock.Enabled = true;
        }


        /// <summary>
        /// All three flags are set to true as soon as the form begins closing.
        /// </summary>
        private void frmDL810_00Demo_FormClosing(object sender, FormClosingEventArgs e)
        {
            this.fIsAppClose = true;
            this.fIsScanMode = true;
            this.fIsTestMode = true;
        }
        #endregion
    }







}
