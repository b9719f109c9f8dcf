/*
 * A Windows Forms panel that drives an ISO/IEC 15693 reader through the static
 * ReaderA.StaticClassReaderA calls, one button handler per reader or tag command. Most handlers
 * first call GetCurrentUsePort, which reloads portIndex from the selected "COMn" entry. They then
 * pass readerAddr by ref and portIndex to the library and send the return code to AddCmdLog, which
 * writes it as text on the status bar. Opening a port adds and selects its entry, and that
 * selection change re-reads the reader information. An inventory fills the UID lists, and Select,
 * Stay Quiet, Reset to Ready and Get System Information read the selected UID from them.
 */
using System;
using System.Windows.Forms;
using ReaderA;

namespace DL810Demo
{
	public partial class frmDL810Demo : System.Windows.Forms.Form
	{
		/// <summary>
		/// Passed by ref to almost every library call, so a call can leave a different address in
		/// it. It holds the same 255 that selecting a port writes back before querying the reader.
		/// </summary>
		private byte	readerAddr = 0xff;						//Reader address
		/// <summary>
		/// It stays -1 until a port opens. After that GetCurrentUsePort overwrites it with the
		/// number after "COM" in the selected list entry, so it always follows the combo selection.
		/// </summary>
		private int		portIndex = -1;							//Port handle of the current port
		/// <summary>
		/// Both AddCmdLog overloads read this flag, and while it is true they leave the status bar
		/// untouched.
		/// </summary>
		private bool	fIsAppClose = false;
		private bool	fIsScanMode = false;
		private bool	fIsTestMode = false;
		/// <summary>
		/// Port numbers opened through the Auto path. A manual open checks against it, and a
		/// successful close removes its number by value.
		/// </summary>
		private System.Collections.Generic.List<int>	AlreadyOpenPortList = new System.Collections.Generic.List<int>();
		private string	DSFIDAndUIDList = "";
		private byte	totalCardNumber = 0;
		private byte	UserDefineBlockSize = 0;

		///*查询配置字*/
		private void GetParseMode()
		{
			int		fCmdRet;
			byte	tParseMode = 0;

			// Only the values 0x00, 0x01, 0x80 and 0x81 change the radio buttons. Any other byte,
			// or a failed call, leaves them as they were, and the result is logged in every case.
			// For example, 0x81 checks DPPM and 100% modulation.
			fCmdRet = ReaderA.StaticClassReaderA.GetParseMode(ref readerAddr, ref tParseMode, portIndex);//1个字节参数：标识配置字
			if (fCmdRet == 0)
			{
				if (tParseMode == 1)
				{
					rbParseModeDPPM.Checked = true;//第0bit = 1
					rbParseModeDPPM.Enabled = false;//该位不提供用户配置
					rbModulation10.Checked = true;//第5bit = 0
					rbModulation10.Enabled = false;//该位不提供用户配置
				}
				if (tParseMode == 0x81)
				{
					rbParseModeDPPM.Checked = true;//第0bit = 1
					rbParseModeDPPM.Enabled = false;//该位不提供用户配置
					rbModulation100.Checked = true;//第5bit = 1
					rbModulation100.Enabled = false;//该位不提供用户配置
				}
				if (tParseMode == 0)
				{
					rbParseModeWPPM.Checked = true;//第0bit = 0
					rbParseModeWPPM.Enabled = false;//该位不提供用户配置
					rbModulation10.Checked = true;//第5bit = 0
					rbModulation10.Enabled = false;//该位不提供用户配置
				}
				if (tParseMode == 0x80)
				{
					rbParseModeWPPM.Checked = true;//第0bit = 0
					rbParseModeWPPM.Enabled = false;//该位不提供用户配置
					rbModulation100.Checked = true;//第5bit = 1
					rbModulation100.Enabled = false;//该位不提供用户配置
				}
			}

			AddCmdLog("Get Parse Mode", fCmdRet);
		}

		///*设置配置字*/
		private void SetParseMode()
		{
			int		fCmdRet;
			byte	tParseMode = 0;//缺省调制深度为10%和WPPM

			// The four checks run in order, and a later match overwrites an earlier one. The low
			// bit stands for DPPM and 0x80 for 100% modulation, so DPPM with 100% gives 0x81. If
			// no pair matches, the default 0x00 is sent.
			if (rbParseModeDPPM.Checked && rbModulation10.Checked)
			{
				tParseMode = 0x01;
			}
			if (rbParseModeDPPM.Checked && rbModulation100.Checked)
			{
				tParseMode = 0x81;
			}

			if (rbParseModeWPPM.Checked && rbModulation10.Checked)
			{
				tParseMode = 0x00;
			}
			if (rbParseModeWPPM.Checked && rbModulation100.Checked)
			{
				tParseMode = 0x80;
			}

			fCmdRet = ReaderA.StaticClassReaderA.SetParseMode (ref readerAddr, ref tParseMode, portIndex);
			AddCmdLog("Set Parse Mode", fCmdRet);
		}

		/*Clear Reader Info*/
		private void ClearReaderInformation()
		{
			tbReadInfoAddr.Text = "";
			tbReaderInfoVersion.Text = "";
			tbReaderInfoType.Text = "";
			tbReaderInfoInventoryScanTime.Text = "";
			tbReaderInfoProtocol.Text = "";
		}

		/*Get Reader Information*/
		private void btnGetReaderInfo_Click(object sender, System.EventArgs e)
		{
			// 0x30 is the code DL810_00GetReturnCodeDesc shows as "Communication Error". Every
			// handler starts its result at that value.
			int		result = 0x30;
			byte[]	versionInfo = new byte[2];
			byte	readerType = 0;
			byte[]	trType = new byte[2];
			byte	scanTime = 0;

			// Only an empty box is caught here. Convert.ToByte with base 16 throws for text that
			// is not hex or that is above FF.
			if (tbReaderAddr.Text == "")
			{
				MessageBox.Show ("Input Reader Address");
				return;
			}

			// The address box is read as hex, so "1A" gives 0x1A, which is 26.
			readerAddr = Convert.ToByte(tbReaderAddr.Text, 16);
			// readerAddr is passed by ref, and on success the displayed address is the one the
			// call leaves in it.
			result = StaticClassReaderA.GetReaderInformation(ref readerAddr, versionInfo, ref readerType, trType, ref scanTime, portIndex);
			// The boxes are cleared after the call and before they are filled, so a failed query
			// leaves all five of them blank.
			ClearReaderInformation();
			if (result == 0)
			{
				// The address is shown as two uppercase hex digits. For example, 0x0A becomes "a",
				// then "0a", then "0A".
				tbReadInfoAddr.Text = Convert.ToString(readerAddr, 16).PadLeft(2, '0').ToUpper();
				// The major byte is padded on the left and the minor byte on the right, so the
				// bytes {6, 5} show as "06.50".
				tbReaderInfoVersion.Text = versionInfo[0].ToString().PadLeft(2, '0') + "." + versionInfo[1].ToString().PadRight(2, '0');
				tbReaderInfoInventoryScanTime.Text = scanTime.ToString();
				tbReaderInfoType.Text = GetReaderType(readerType);
				// The protocol box is filled only when the second trType byte is 0x08. Otherwise
				// it stays blank.
				if (trType[1] == 0x08)
				{
					tbReaderInfoProtocol.Text = "ISO/IEC 15693";
				}

				string	type = tbReaderInfoType.Text;
				// This is a culture-aware string comparison of the version text, so "06.10" passes
				// and "06.00" does not. A listed model name also triggers the parse mode read,
				// whatever the version.
				if ((String.Compare(tbReaderInfoVersion.Text, "06.00") > 0) || (type == "DL810_01T") || (type == "DL810_02T") || (type == "DL810_03T")
					|| (type == "DL810_91T") || (type == "DL810_92T") || (type == "DL810_93T") || (type == "DL810_96") || (type == "DL810_96A")
					|| (type == "DL810_01TSC") || (type == "DL810_91TSC"))
				{
					GetParseMode();
				}
			}
			AddCmdLog("Get Reader Information", result);
		}

		/*Return the controls the handlers switch to their state at start*/
		private void InitializeBtnEnable()
		{
			// Runs when the last open port closes. It stops both timers, disables the
			// tag-operation controls and turns the parse mode radio buttons back on, which
			// GetParseMode may have disabled.
			timerTestMode.Enabled = false;
			timerScanMode.Enabled = false;
			btnReadSingleBlock.Enabled = false;
			btnWriteSingleBlock.Enabled = false;
			btnReadMultiBlock.Enabled = false;
			btnLcokBlock.Enabled = false;
			gbpAFI.Enabled = false;
			gbpDSFID.Enabled = false;
			btnGetSystemInfo.Enabled = false;
			gbpOtherCmd.Enabled = false;
			btnSelect.Enabled = true;
			btnStayQuite.Enabled = true;
			cbUIDListforInfo.Enabled = true;
			rbParseModeWPPM.Enabled = true;
			rbParseModeDPPM.Enabled = true;
			rbModulation10.Enabled = true;
			rbModulation100.Enabled = true;
			btnStartTestMode.Enabled = true;
			btnStopTestMode.Enabled = false;
			btnStartScanMode.Enabled = true;
			btnStopScanMode.Enabled = false;
			btnDisplayOn.Enabled = false;
			btnDisplayOff.Enabled = false;
			btnUserReadSingleBlock.Enabled = false;
			btnUserWriteSingleBlock.Enabled = false;
			btnUserReadMultiBlock.Enabled = false;
		}

		/*Return code text*/
		private string DL810_00GetReturnCodeDesc(int cmdRet)
		{
			// Turns a library return code into status-bar text. A code not listed gives an empty
			// string, so the log line ends just after the colon.
			switch (cmdRet)
			{
				case 0x00:
					return "successfully";
				case 0x01:
					return "Command operand length error";
				case 0x02:
					return "Command not supported";
				case 0x03:
					return "Operation data range error";
				case 0x04:
					return "CMD can't execute at current";
				case 0x05:
					return "RF field is inactive";
				case 0x06:
					return "EEPROM operation error";
				case 0x0a:
					return "Inventoryscantime overflow";
				case 0x0b:
					return "Not all tag's UID are collected.";
				case 0x0c:
					return "ISO error";
				case 0x0e:
					return "No Tags";
				case 0x0f:
					return "Operation error";
				case 0x30:
					return "Communication Error";
				case 0x31:
					return "CRC checksummat Error";
				case 0x33:
					return "Communication busy";
				case 0x35:
					return "Port Opend";
				case 0x36:
					return "Port Already Closed";
				case 0x37:
					return "Invalid PortHandle";
				case 0x38:
					return "Invalid Port";
				default:
					return "";
			}
		}

		/*ISO error code text*/
		private string DL810_00GetErrorCodeDesc(byte errorCode)
		{
			// Turns the tag error byte into text, and 0x11 and 0x12 share one message. A value not
			// listed, such as 0 when the tag reports no error, gives an empty string, so only a
			// trailing space is added.
			switch (errorCode)
			{
				case 0x01:
					return "Commands  not supported ";
				case 0x02:
					return "Unknown Command ";
				case 0x03:
					return "Operation not supported ";
				case 0x0f:
					return "Unknown error ";
				case 0x10:
					return "Block can't be used or does not exist ";
				case 0x11:
				case 0x12:
					return "Block is locked";
				case 0x13:
					return "Block can't be operated normally";
				case 0x14:
					return "Block can't be locked normally";
				default:
					return "";
			}
		}

		#region Private Function
		/*Convert the reader type code to its name*/
		private string GetReaderType ( byte readerType )
		{
			// Several codes give the same name, for example 0x45 and 0xa1. A code not listed
			// returns an empty string, which leaves the type box blank and fails every model-name
			// test in btnGetReaderInfo_Click.
			switch (readerType)
			{
				case 0x30:
					return "DL810_91F";
				case 0x3a:
					return "DL810_96";
				case 0x3b:
					return "DL810_96A";

				case 0x45:
					return "DL810_01";
				case 0x55:
					return "DL810_36";
				case 0x58:
					return "DL810_38";
				case 0x5C:
					return "DL810_36SC";


					/*Card Reader*/
				case 0x46:
					return "DL810_01Lite";
				case 0x47:
					return "DL810_03A";
				case 0x71:
					return "DL810_03AD";
				case 0x48:
					return "DL810_36CF";

					/*Module*/
				case 0xa1:
					return "DL810_01";
				case 0xa2:
					return "DL810_03A";
				case 0xa6:
					return "DL810_01Lite";
				case 0x80:
					return "DL810_91D";
				case 0x5B:
					return "DL810_37";
				case 0x5D:
					return "DL810_37SC";
				case 0x90:
					return "DL810_91";
				case 0xa7:
					return "DL810_01D";
				case 0x4B:
					return "DL810_02AD";
				case 0xa3:
					return "DL810_02AD";
				case 0x81:
					return "DL810_92A";
				case 0x82:
					return "DL810_93A";
				case 0x93:
					return "DL810_91F";
				case 0x91:
					return "DL810_92A";
				case 0x92:
					return "DL810_93A";
				case 0x70:
					return "DL810_01D";
				case 0x8B:
					return "DL810_03AGD";
				case 0x72:
					return "DL810_03AD";
				case 0x97:
					return "DL810_91D";

				case 0x7e:
					return "DL810_01T";
				case 0x7f:
					return "DL810_01T";
				case 0x8e:
					return "DL810_91T";
				case 0x8f:
					return "DL810_91T";
				case 0x83:
					return "DL810_92T";
				case 0x84:
					return "DL810_93T";
				case 0x74:
					return "DL810_02T";
				case 0x73:
					return "DL810_03T";
				case 0x98:
					return "DL810_02T";
				case 0x99:
					return "DL810_03T";
				case 0x9a:
					return "DL810_92T";
				case 0x9b:
					return "DL810_93T";
				case 0x8a:
					return "DL810_03AGD";
				case 0x50:
					return "DL810_01TSC";
				case 0x51:
					return "DL810_91T";

				default:
					break;
			}
			return "";
		}
		#endregion

		#region Button
		/*Open ComPort*/
		private void btnOpenComPort_Click (object sender, System.EventArgs e)
		{
			// This stays -1 until the Auto call or the list selection gives it a port number.
			int		tComPortNum = -1;
			int		result = 0x30;
			
			try 
			{
				// The finally block puts the cursor and the close button back even when an early
				// return leaves the try block.
				this.Cursor = Cursors.WaitCursor;
				btnCloseComPort.Enabled = false;

				if (tbReaderAddr.Text == "" )
				{
					MessageBox.Show ("Input Reader Address");
					return;
				}

				readerAddr = Convert.ToByte(tbReaderAddr.Text, 16);
				ClearReaderInformation(); 

				// With "Auto" selected, the library finds the port itself and reports its number
				// and handle through the ref arguments.
				if (cbComPortList.SelectedItem.ToString() == "Auto")
				{
					result = StaticClassReaderA.AutoOpenComPort(ref tComPortNum, ref readerAddr, ref portIndex);		//Auto
					AlreadyOpenPortList.Add (tComPortNum);
				}
				else
				{
					//inital com Port
					tComPortNum = cbComPortList.SelectedIndex;								//Normal
					// For a manual open the port number is the selected list index, so item 3
					// opens port 3 and is shown as "COM3". The duplicate check runs only when some
					// port is already shown as open.
					if (cbAlreadyOpenedPortList.Items.Count != 0)
					{
						foreach (int i in AlreadyOpenPortList)
							if (tComPortNum == i)
							{
								MessageBox.Show ("Port Opened !");
								return;
							}
					}

					result = StaticClassReaderA.OpenComPort ( tComPortNum, ref readerAddr, ref portIndex );
				}	
				AddCmdLog (btnOpenComPort.Text, result);
				
				if (result == 0)
				{
					// The entry text "COM" plus the number is the format that GetCurrentUsePort
					// and the close handler parse back. They take everything after the first three
					// characters, so "COM12" gives 12.
					cbAlreadyOpenedPortList.Items.Add ( "COM" + tComPortNum.ToString() );
					// The new port, last in the list, is selected. That selection change triggers a
					// reader-info refresh.
					cbAlreadyOpenedPortList.SelectedIndex = cbAlreadyOpenedPortList.Items.Count - 1;
					StatusBar1.Panels[1].Text = "COM"+tComPortNum.ToString();
				}
				else
				{
					MessageBox.Show ("Communication error","Communication");
				}
			}
			finally 
			{
				this.Cursor = Cursors.Arrow;
				btnCloseComPort.Enabled = true;
			}
		}


		/*Add Command Status*/
		private void AddCmdLog(string cmdStr, int cmdRet, byte errorCode)
		{
			// Same as the two-argument overload, but it also appends the tag's error text. Panel 0
			// keeps only the latest message.
			try
			{
				// If the application is closing. Get out of this routine
				if (fIsAppClose == true)
					return;

				StatusBar1.Panels[0].Text = "";
				StatusBar1.Panels[0].Text = (DateTime.Now.ToLongTimeString() + " " 
					+ cmdStr +": "+ DL810_00GetReturnCodeDesc(cmdRet) + " " + DL810_00GetErrorCodeDesc(errorCode));
			}
			finally
			{
			}
		}

		/*Add Command Status*/
		private void AddCmdLog(string cmdStr, int cmdRet)
		{
			// Used for commands that return no tag error byte.
			try
			{
				// If the application is closing. Get out of this routine
				if (fIsAppClose == true)
					return;

				StatusBar1.Panels[0].Text = "";
				StatusBar1.Panels[0].Text = (DateTime.Now.ToLongTimeString() + " " 
					+ cmdStr +": "+ DL810_00GetReturnCodeDesc(cmdRet));
			}
			finally
			{
			}
		}			

		/*close ComPort*/
		private void btnCloseComPort_Click(object sender, System.EventArgs e)
		{
			int	result = 0x30;

			// A port must be selected in the opened-ports list before anything is closed.
			if ((cbAlreadyOpenedPortList.Items.Count == 0) || (cbAlreadyOpenedPortList.SelectedItem == null))
			{
				MessageBox.Show ("Select Port");
				return;
			}
			//判断端口號是否已关闭
			if(!GetCurrentUsePort())
			{
				MessageBox.Show ("Port Closed");
				return;
			}
			
			// portIndex was just parsed from the selected entry, so the handle being closed is the
			// one shown as selected.
			result = StaticClassReaderA.CloseSpecComPort ( portIndex );
			AddCmdLog (btnCloseComPort.Text, result);
			if (result == 0)
			{
				// The entry text is rebuilt from portIndex, which matches the selected entry
				// because portIndex was parsed from it.
				cbAlreadyOpenedPortList.Items.Remove ("COM"+portIndex.ToString());
				// List<int>.Remove takes the port number as a value, not as a position.
				AlreadyOpenPortList.Remove (portIndex);
				if (cbAlreadyOpenedPortList.Items.Count != 0)
				{
					// Selecting the first remaining port raises the selection-change handler when
					// the selection actually changes, and that handler re-reads the reader
					// information.
					cbAlreadyOpenedPortList.SelectedIndex = 0;
					cbAlreadyOpenedPortList.Refresh();

					string	tempStr = cbAlreadyOpenedPortList.SelectedItem.ToString();
					// portIndex moves to the newly selected port, parsed the same way as in
					// GetCurrentUsePort.
					portIndex = Convert.ToInt16 (tempStr.Substring(3, tempStr.Length-3));
				}
				else
				{	
					//Open Btn
					InitializeBtnEnable();

					//Reset all text
					foreach(Control ctrl in this.Controls[1].Controls)
					{
					    // Walks the tabs of the form's second top-level control. Only text boxes
					    // that sit directly in a group box on a tab are cleared, and the reader
					    // address box is kept.
					    if (ctrl is TabPage)
						{
							foreach(Control tbctrl in ctrl.Controls)
							{
								if (tbctrl is GroupBox)
								{
									foreach(Control tbControl in tbctrl.Controls)
									{
										if ( (tbControl is TextBox) && (tbControl.Name != "tbReaderAddr") )
										{
											(tbControl as TextBox).Text = "";
										}
									}
								}
							}
						}							
					}
				}

				// The UID lists are emptied after every successful close, whether or not other
				// ports stay open.
				lbUIDList.Items.Clear ();
				cbUIDListforInfo.Items.Clear ();
				cbUserUidList.Items.Clear ();
			}
		}

		/*Get Port Index and reader address*/
		private bool GetCurrentUsePort ()
		{
			// With no selection it returns false and leaves portIndex unchanged. Otherwise it sets
			// portIndex from the decimal digits after "COM".
			if ((cbAlreadyOpenedPortList.Items.Count == 0) || (cbAlreadyOpenedPortList.SelectedItem == null))
				return false;
			else
			{
				string tempStr = cbAlreadyOpenedPortList.SelectedItem.ToString();
				portIndex = Convert.ToInt32(tempStr.Substring(3,tempStr.Length-3), 10);
				return true;
			}
		}

		/*select port no*/
		private void cbAlreadyOpenedPortList_SelectedValueChanged(object sender, System.EventArgs e)
		{
			// Removing the last port from the list also raises this event, with no port left to read.
			if (!GetCurrentUsePort ())
				return;
			// btnGetReaderInfo_Click then overwrites this with the address box value. If that box
			// is empty, it stops with a prompt and readerAddr stays 255.
			readerAddr = 255;
			btnGetReaderInfo_Click (null, null);
		}

		/*Set Realy*/
		private void btnSetRelay_Click ( object sender, System.EventArgs e )
		{
			int		result = 0x30;
			// The relay state sent is the position of the selected item, so the first item sends
			// 0.
			byte	relayState = (byte)(cbRelayControl.SelectedIndex);

			if (!GetCurrentUsePort ())
			{
				MessageBox.Show ("Open ComPort, Please");
				return;
			}

			result = StaticClassReaderA.SetRelay ( ref readerAddr, ref relayState, portIndex );
			AddCmdLog ("Set Realy", result);
		}

		/*set General Output*/
		private void btnSetOutputStatus_Click(object sender, System.EventArgs e)
		{
			int		result = 0x30;
			// Output 1 goes in bit 0 and output 2 in bit 1. Selected indices of 1 and 1 give 1 +
			// 1*2 = 3.
			byte	outputState =  (byte)(cbOutput1Status.SelectedIndex  +  cbOutput2Status.SelectedIndex * 2);

			if (!GetCurrentUsePort ())
			{
				MessageBox.Show ("Open ComPort, Please");
				return;
			}

			result = StaticClassReaderA.SetGeneralOutput ( ref readerAddr, ref outputState, portIndex);
			AddCmdLog ("Set General Output", result);
		}

		/*Get General Input Status*/
		private void btnGetInoutStatus_Click (object sender, System.EventArgs e)
		{
			int		result = 0x30;
			byte	inputState = 0xff;

			tbInputStatus.Text = "";
			if (!GetCurrentUsePort ())
			{
				MessageBox.Show ("Open ComPort, Please");
				return;
			}

			result = StaticClassReaderA.GetGeneralInput ( ref readerAddr, ref inputState, portIndex);
			if (result == 0)
			{
				// Any non-zero input byte is shown as high.
				if (inputState == 0x0)
				{
					tbInputStatus.Text = "Low";
				}
				else
				{
					tbInputStatus.Text = "Hight";
				}
			}

			AddCmdLog("Get General Input Status", result);
		}

		/*Write Reader Address*/
		private void btnWriteAddress_Click (object sender, System.EventArgs e)
		{
			int		result = 0x30;
			byte	comAddress = 0;
			
			if (!GetCurrentUsePort ())
			{
				MessageBox.Show ("Open ComPort, Please");
				return;
			}

			if (tbAddressToWrite.Text == "" )
			{
				MessageBox.Show ("Input Reader Address");
				return;
			}

			// The box takes at most two hex digits; one digit gives an address below 0x10.
			comAddress = Convert.ToByte( tbAddressToWrite.Text, 16 );
			// readerAddr still holds the current address for this call. On success it takes the
			// new address, then btnGetReaderInfo_Click runs, which parses the address box again
			// before it queries.
			result = StaticClassReaderA.WriteComAdr ( ref readerAddr, ref comAddress, portIndex);
			if (result == 0)
			{
				readerAddr = comAddress;
				btnGetReaderInfo_Click (null, null);
			}

			AddCmdLog("Write Reader Address", result);
		}

		/*Get current ANT*/
		private void btnGetCurrentANT_Click(object sender, System.EventArgs e)
		{
			int		result = 0x30;
			byte	currAnt = 0;

			tbANTCurrentUsed.Text = "";

			if (!GetCurrentUsePort ())
			{
				MessageBox.Show ("Open ComPort, Please");
				return;
			}

			result = StaticClassReaderA.GetANTStatus ( ref readerAddr, ref currAnt, portIndex);
			if (result == 0)
			{
				// The antennas are single bits, 1, 2, 4 and 8 for ANT1 to ANT4. Any other value
				// leaves the box empty.
				if (currAnt == 1)
				{
					tbANTCurrentUsed.Text = "ANT1";
				}
					
				else if (currAnt == 2)
				{
					tbANTCurrentUsed.Text = "ANT2";
				}
					
				else if (currAnt == 4)
				{
					tbANTCurrentUsed.Text = "ANT3";
				}
					
				else if (currAnt == 8)
				{
					tbANTCurrentUsed.Text = "ANT4";
				}
			}
			AddCmdLog("Get Active Antenna", result);
		}

		/*Set Active ANT*/
		private void bntSetActiveANT_Click(object sender, System.EventArgs e)
		{
			int		result = 0x30;
			byte	ant = 0;

			if (!GetCurrentUsePort ())
			{
				MessageBox.Show ("Open ComPort, Please");
				return;
			}

			// Uses the same bit per antenna as the status display. If no button is checked, 0 is
			// sent.
			if (rbANT1.Checked)
			{
				ant = 1;
			}
			else if (rbANT2.Checked)
			{
				ant = 2;
			}
			else if (rbANT3.Checked)
			{
				ant = 4;
			}
			else if (rbANT4.Checked)
			{
				ant = 8;
			}
			
			result = StaticClassReaderA.SetActiveANT ( ref readerAddr, ref ant, portIndex);
			AddCmdLog ("Set Active Antenna", result);
		}
	
		/*Set Inventory Scan Time*/
		private void btnWriteInventoryScanTime_Click(object sender, System.EventArgs e)
		{
			int		result = 0x30;
			byte	tempInventoryScanTime = 30;

			if (!GetCurrentUsePort ())
			{
				MessageBox.Show ("Open ComPort, Please");
				return;
			}

			// The first list item stands for 3, so index 5 sends 8. The 30 set at declaration is
			// always replaced here.
			tempInventoryScanTime = (byte)(cbInventoryScanTimeToWrite.SelectedIndex + 3);
			result = StaticClassReaderA.WriteInventoryScanTime ( ref readerAddr, ref tempInventoryScanTime, portIndex );
			if (result == 0)
			{
				// On success the reader information is re-read, so the scan time box shows the new
				// value.
				btnGetReaderInfo_Click (null, null);
			}
			AddCmdLog("Write InventoryScanTime ",	result);
		}

		/*Set Access Time*/
		private void btnSetAccessTime_Click(object sender, System.EventArgs e)
		{
			int		result = 0x30;
			byte	time = 0;

			if (!GetCurrentUsePort ())
			{
				MessageBox.Show ("Open ComPort, Please");
				return;
			}

			// The access time sent is the raw index of the selected item.
			time = (byte)(cbAccessTimeToSet.SelectedIndex);
			result = StaticClassReaderA.SetAccessTime ( ref readerAddr, ref time, portIndex );
			AddCmdLog("Set Access Time",	result);
		}

		/*Get Access Time*/
		private void btnGetAccessTime_Click(object sender, System.EventArgs e)
		{
			int		result = 0x30;
			byte	time = 0;

			tbAccessTimeGetted.Text = "";
			if (!GetCurrentUsePort ())
			{
				MessageBox.Show ("Open ComPort, Please");
				return;
			}

			result = StaticClassReaderA.GetAccessTime ( ref readerAddr, ref time, portIndex );
			if (result == 0)
			{
				tbAccessTimeGetted.Text = time.ToString();
			}
		
			AddCmdLog("Get Access Time",	result);
		}

		/*set receive channel*/
		private void btnSetReceiveChannel_Click(object sender, System.EventArgs e)
		{
			int		result = 0x30;
			byte	receiveChannel = 0;

			if (!GetCurrentUsePort ())
			{
				MessageBox.Show ("Open ComPort, Please");
				return;
			}

			// The TX/RX box is bit 1 and the RX-only box is bit 0, so both checked gives 3. The
			// status display shows 1, 2 and 3 with the same meaning.
			receiveChannel = (byte)(	(checkBSetRTXChannel.Checked?1:0)*2 + (checkBSetRXChannel.Checked?1:0)	);
			result = StaticClassReaderA.SetReceiveChannel ( ref readerAddr, ref receiveChannel, portIndex );
			
			AddCmdLog("Set Receive Channel",	result);
		}

		/*Get Receive Channel Status*/
		private void btnGetReceiveChannelStatus_Click(object sender, System.EventArgs e)
		{
			int		result = 0x30;
			byte	receiveChannel = 0;
		
			tbReceiveChannelStatus.Text = "";
			if (!GetCurrentUsePort ())
			{
				MessageBox.Show ("Open COMPort, Please");
				return;
			}

			result = StaticClassReaderA.GetReceiveChannelStatus ( ref readerAddr, ref receiveChannel, portIndex );
			if (result == 0)
			{
				// A value outside 1 to 3, including 0, leaves the status box empty.
				if (receiveChannel == 0x01)
				{
					tbReceiveChannelStatus.Text = "RXOnly";
				}
				else if (receiveChannel == 0x02)
				{
					tbReceiveChannelStatus.Text = "TX/RX";
				}
				else if (receiveChannel == 0x03)
				{
					tbReceiveChannelStatus.Text = "TX/RX + RXOnly";
				}
			}

			AddCmdLog("Current Receive Channel",	result);
		}

		/*Open RF*/
		private void btnOpenRF_Click(object sender, System.EventArgs e)
		{
			int		result = 0x30;
			
			if (!GetCurrentUsePort ())
			{
				MessageBox.Show ("Open ComPort, Please");
				return;
			}

			// The log uses the button's own text as the command name. The Close RF handler works
			// the same way.
			result = StaticClassReaderA.OpenRf(ref readerAddr, portIndex);
			AddCmdLog (btnOpenRF.Text, result);
		}

		/*Close RF*/
		private void btnCloseRF_Click(object sender, System.EventArgs e)
		{
			int		result = 0x30;
			
			if (!GetCurrentUsePort ())
			{
				MessageBox.Show ("Open ComPort, Please");
				return;
			}

			result = StaticClassReaderA.CloseRf(ref readerAddr, portIndex);
			AddCmdLog (btnCloseRF.Text, result);
		}

		/*HexString To Bytes*/
		private Byte[] HexStringToByteArray(string s)
		{
			// Spaces are dropped, then each pair of hex digits becomes one byte, so "1A 2B" gives
			// {0x1A, 0x2B}. Text that is not hex makes Convert.ToByte throw.
			s = s.Replace(" ", "");
			byte[] buffer = new byte[s.Length / 2];
			for (int i = 0; i < s.Length; i += 2) 
				buffer[i / 2] = Convert.ToByte(s.Substring(i, 2), 16);
			return buffer;
		}

		/*Bytes To HexString*/
		private string ByteArrayToHexString(byte[] data)
		{
			// Each byte becomes two hex digits and a space, in uppercase, so {0x0A, 0xFF} gives
			// "0A FF ". Callers strip the spaces where they need bare hex.
			System.Text.StringBuilder sb = new System.Text.StringBuilder(data.Length * 3);
			foreach (byte b in data)
				sb.Append(Convert.ToString(b, 16).PadLeft(2, '0').PadRight(3, ' '));
			return sb.ToString().ToUpper();
		}

		/*StayQuiet*/
		private void btnStayQuite_Click(object sender, System.EventArgs e)
		{
			int		result = 0x30;
			byte	errorCode = 0;
			byte[]	uidBytes = new byte[8];

			if (!GetCurrentUsePort ())
			{
				MessageBox.Show ("Open ComPort, Please");
				return;
			}

			// Stay Quiet needs a UID from the inventory list.
			if ((cbUIDListforInfo.Items.Count == 0) || (cbUIDListforInfo.SelectedItem == null))
			{
				MessageBox.Show ("Select UID");
				return;
			}
			
			// Stay Quiet always sends the selected UID, whatever the address mode.
			uidBytes = HexStringToByteArray(cbUIDListforInfo.SelectedItem.ToString());
			result = StaticClassReaderA.StayQuiet ( ref readerAddr, uidBytes, ref errorCode, portIndex );
			AddCmdLog (btnStayQuite.Text, result, errorCode);
		}

		/*Select*/
		private void btnSelect_Click(object sender, System.EventArgs e)
		{
			int		result = 0x30;
			byte	errorCode = 0;
			byte[]	uidBytes = new byte[8];

			if (!GetCurrentUsePort ())
			{
				MessageBox.Show ("Open ComPort, Please");
				return;
			}

			if ((cbUIDListforInfo.Items.Count == 0) || (cbUIDListforInfo.SelectedItem == null))
			{
				MessageBox.Show ("Select UID");
				return;
			}
			
			uidBytes = HexStringToByteArray(cbUIDListforInfo.SelectedItem.ToString());
			// The tag error byte returned here goes into the log text.
			result = StaticClassReaderA.Select ( ref readerAddr, uidBytes, ref errorCode, portIndex );
			AddCmdLog (btnSelect.Text, result, errorCode);
		}

		/*get State*/
		private byte  GetState()
		{
			// The state byte is 0x00 in addressed mode and 0x01 otherwise. The overloads below add
			// 0x04 for blocks other than 4 bytes and 0x08 for a write type without "A".
			return (byte)(rbAddressMode.Checked?0x00:0x01);
		}

		/*get state by write type*/
		private byte  GetState(string writeType)
		{
			// "A " and "A/B" both contain "A" and take the first branch. "B " adds 0x08.
			if (writeType.IndexOf("A") >= 0)
			{
				return (byte)(rbAddressMode.Checked?0x00:0x01);		
			}
			else
			{
				return (byte)(rbAddressMode.Checked?0x08:0x09);
			}
		}

		/*Get State by BlockSize, isCheckWriteType*/
		private byte  GetState(byte blocSize, string writeType, bool isCheckWriteType)
		{
			//Not Check writeType
			if (!isCheckWriteType)
			{
				// Only a block size of exactly 4 counts as small, and any other size adds 0x04.
				// For example, 8-byte blocks with write type "B " outside addressed mode give
				// 0x0d.
				if (blocSize == 4)
				{
					return (byte)(rbAddressMode.Checked?0x00:0x01);		
				}
				else
				{
					return (byte)(rbAddressMode.Checked?0x04:0x05);
				}
			}
			//Check writeType
			else
			{
				if (blocSize == 4)
				{
					if (writeType.IndexOf("A") >= 0)
					{
						return (byte)(rbAddressMode.Checked?0x00:0x01);		
					}
					else
					{
						return (byte)(rbAddressMode.Checked?0x08:0x09);
					}
				}
				else
				{
					if (writeType.IndexOf("A") >= 0)
					{
						return (byte)(rbAddressMode.Checked?0x04:0x05);
					}
					else
					{
						return (byte)(rbAddressMode.Checked?0x0c:0x0d);
					}
				}
			}
		}

		/*Reset to ready*/
		private void btnResetToReady_Click(object sender, System.EventArgs e)
		{
			int		result = 0x30;
			byte	state;
			byte	errorCode = 0;
			byte[]	uidBytes = new byte[8];

			if (!GetCurrentUsePort ())
			{
				MessageBox.Show ("Open ComPort, Please");
				return;
			}

			// A UID is required only in addressed mode. Otherwise a null UID is passed to the
			// library.
			if ((rbAddressMode.Checked) && ((cbUIDListforInfo.Items.Count == 0) || (cbUIDListforInfo.SelectedItem == null)) )
			{
				MessageBox.Show ("Select UID");
				return;
			}
			
			if (rbAddressMode.Checked)
				uidBytes = HexStringToByteArray(cbUIDListforInfo.SelectedItem.ToString());
			else
				uidBytes = null;

			state = GetState();
			result = StaticClassReaderA.ResetToReady ( ref readerAddr, ref state, uidBytes, ref errorCode, portIndex );
			AddCmdLog (btnResetToReady.Text, result, errorCode);
		}

		/*rbAddressMode Click*/
		private void rbAddressMode_Click( object sender, System.EventArgs e )
		{
			// The UID list can be used only in addressed mode. The Select and Stay Quiet buttons
			// are turned on in either mode.
			cbUIDListforInfo.Enabled = rbAddressMode.Checked;
			btnSelect.Enabled = true;
			btnStayQuite.Enabled = true;
		}
	
		/*Inventory No AFI Or With AFI*/
		private void btnInventoryNoAFI_Click(object sender, System.EventArgs e)
		{
			// One handler serves several inventory buttons, and the sender decides whether an AFI
			// is sent.
			int			result = 0x30;
			byte		state = 0;
			byte		AFI = 0;
			// A reply record of 9 bytes. Its 18 hex characters go into the list box, and the UID
			// lists get characters 2 to 17, which leaves out the first byte.
			byte[]		uidBytes = new byte[9];
			byte		cardNum = 0;
			string		currentUID = "";

			// The lists and block controls are cleared before the port check, so a click with no
			// open port still empties them.
			cbUIDListforInfo.Items.Clear ();
			cbUserUidList.Items.Clear ();
			lbUIDList.Items.Clear ();
			labelCardNum.Text = "0";

			tbSystemInfoData.Text = "";
			tbSystemInfo.Text = "";
			cbWriteType.Items.Clear ();
			cbEndBlockNum.Items.Clear ();
			cbBeginBlok.Items.Clear ();
			cbBlockNumToOperation.Items.Clear ();

			if (!GetCurrentUsePort ())
			{
				MessageBox.Show ("Open ComPort, Please");
				return;
			}

			// The two AFI buttons send state 0x01 with the AFI parsed as hex. Every other sender
			// sends state 0 and AFI 0.
			if (sender == btnInventoryWithAFI)
			{
				if (tbAFI.Text == "")
				{
					MessageBox.Show("Input AFI");
					return;
				}
				AFI = Convert.ToByte (tbAFI.Text, 16);
				state = 0x01;
			}
            if (sender == btnUserInventoryWithAFI)
            {
                if (tbUserAFI.Text == "")
                {
                    MessageBox.Show("Input AFI");
                    return;
                }
                AFI = Convert.ToByte(tbUserAFI.Text, 16);
                state = 0x01;
            }

			result = StaticClassReaderA.Inventory ( ref readerAddr, ref state, ref AFI, uidBytes, ref cardNum, portIndex );
			if (result == 0)
			{
				// Only the one 9-byte record is turned into list entries, while cardNum is shown
				// as the count.
				currentUID = ByteArrayToHexString(uidBytes).Replace(" ","");
				cbUIDListforInfo.Items.Add (currentUID.Substring(2,16));
				cbUIDListforInfo.SelectedIndex = 0;
				cbUserUidList.Items.Add (currentUID.Substring(2, 16));
				cbUserUidList.SelectedIndex = 0;
				lbUIDList.Items.Add (currentUID);
				labelCardNum.Text = cardNum.ToString();
			}

		    // The log name is taken from the sender's text, so this handler must only be attached
		    // to buttons.
		    AddCmdLog (((System.Windows.Forms.Button)sender).Text,	result);
		}

		/*Get System Infomation*/
		private void btnGetSystemInfo_Click(object sender, System.EventArgs e)
		{
			int		    result = 0x30;
			byte		state = 0, infoFlag = 0;
			byte[]		tagUid = new byte[8];
			byte[]		uidOut = new byte[8];
			byte		dsfid = 0, afi = 0, icReference = 0;
			byte[]		memorySize = new byte[2];
			byte		errorCode = 0;
			byte		blockSize = 0, maxBlockNum = 0;
			string		firmName = "", typeTag = "";
			
			int			blockNumber;

			// The block controls are cleared and disabled before the port check, so a failed or
			// refused call leaves them empty.
			tbSystemInfoData.Text = "";
			tbSystemInfo.Text = "";
			btnReadSingleBlock.Enabled = false;
			btnReadMultiBlock.Enabled = false;
			btnWriteSingleBlock.Enabled = false;
			btnLcokBlock.Enabled = false;
			cbWriteType.Items.Clear ();
			cbEndBlockNum.Items.Clear ();
			cbBeginBlok.Items.Clear ();
			cbBlockNumToOperation.Items.Clear ();
			cbMaxBlockNum.Items.Clear ();
			cbBlockSize.Items.Clear ();

			if (!GetCurrentUsePort ())
			{
				MessageBox.Show ("Open ComPort, Please");
				return;
			}

			//Radio Button on and select UID
			if ((rbAddressMode.Checked) && ((cbUIDListforInfo.Items.Count == 0) || (cbUIDListforInfo.SelectedItem == null)) )
			{
				MessageBox.Show ("Select UID");
				return;
			}

			// tagUid is replaced by the selected UID only in addressed mode. Otherwise the 8-byte
			// array created above is sent.
			state = GetState();
			if (rbAddressMode.Checked)
				tagUid = HexStringToByteArray(cbUIDListforInfo.SelectedItem.ToString());

			result = StaticClassReaderA.GetSystemInformation(ref readerAddr, ref state, tagUid, ref infoFlag, uidOut, ref  dsfid, 
				ref afi, memorySize, ref icReference, ref errorCode, portIndex);
			if (result == 0)
			{
				// The plain box gets the raw hex values, and the other box gets the same values
				// with labels.
				tbSystemInfoData.Text = ByteArrayToHexString(uidOut).Replace(" ", "");
				tbSystemInfo.Text = "UID0: " + ByteArrayToHexString(uidOut).Replace(" ", "");

				// Each infoFlag bit adds one field: 0x01 adds DSFID, 0x02 AFI, 0x04 memory size
				// and 0x08 IC reference. For example, 0x05 adds DSFID and memory size.
				if ( (infoFlag&0x01) == 0x01 )
				{
					tbSystemInfoData.Text += " " + Convert.ToString(dsfid, 16).PadLeft(2, '0').ToUpper();
					tbSystemInfo.Text += " DSFID: " + Convert.ToString(dsfid, 16).PadLeft(2, '0').ToUpper();
				}
				if ( (infoFlag&0x02) == 0x02 )
				{
					tbSystemInfoData.Text +=  " " + Convert.ToString(afi, 16).PadLeft(2, '0').ToUpper();
					tbSystemInfo.Text += " AFI: " + Convert.ToString(afi, 16).PadLeft(2, '0').ToUpper();
				}
				if ( (infoFlag&0x04) == 0x04 )
				{
					tbSystemInfoData.Text += " " + ByteArrayToHexString(memorySize).Replace(" ", "");
					tbSystemInfo.Text += " MemorySize: " + ByteArrayToHexString(memorySize).Replace(" ", "");
				}			
				if ( (infoFlag&0x08) == 0x08 )
				{
					tbSystemInfoData.Text += " " + Convert.ToString(icReference, 16).PadLeft(2, '0').ToUpper();
					tbSystemInfo.Text += " ICReference: " + Convert.ToString(icReference, 16).PadLeft(2, '0').ToUpper();
				}	
				
				//查询tag信息		
				GetTagInfo (uidOut[6], uidOut[7], ref firmName, ref blockSize, ref maxBlockNum, ref typeTag);

				//write type
				cbWriteType.Items.Add ("A ");
				cbWriteType.Items.Add ("B ");
				// Write type B is chosen whenever the type text contains "B", so "A/B" selects B.
				if (typeTag.IndexOf("B") != -1)
				{
					cbWriteType.SelectedIndex = 1;
				}
				else
				{
					cbWriteType.SelectedIndex = 0;
				}
				
				//blockSize
				cbBlockSize.Items.Add ("4");
				cbBlockSize.Items.Add ("8");
				// Only 8 selects the "8" item. Every other size, including 0 for an unknown code,
				// selects "4".
				if (blockSize == 8)
				{
					cbBlockSize.SelectedIndex = 1;
				}
				else
				{
					cbBlockSize.SelectedIndex = 0;
				}

				//boxMaxBlockNum
				for (blockNumber = 0; blockNumber<256; blockNumber++)
				{
					cbMaxBlockNum.Items.Add (blockNumber.ToString());
				}
				cbMaxBlockNum.SelectedIndex = maxBlockNum-1;

				//status panel
				StatusBar1.Panels[2].Text = firmName+",Type "+typeTag+","+blockSize.ToString()+"Bytes/Block,"+maxBlockNum.ToString()+"Blocks";
			}

			AddCmdLog (btnGetSystemInfo.Text, result, errorCode);
		}

		//Determine the data
		private void GetTagInfo(byte FirmCode, byte OtherCode, ref string FirmName, ref byte BlockSize, ref byte BlockNum, ref string TagType)
		{
				// A code not listed only clears FirmName and leaves the other ref values as the
				// caller passed them. Code 0x05 gives 250 blocks when OtherCode is 0xe0 and 58
				// blocks otherwise.
				switch (FirmCode)
				{
					case 0x02:
						BlockSize = 4;
						BlockNum = 16;
						TagType = "B";
						FirmName = "STMicroelectronics";
						break;
					case 0x04:
						BlockSize = 4;
						BlockNum = 28;
						TagType = "B";
						FirmName = "Philips Semiconductors";
						break;
					case 0x05:
						BlockSize = 4;
						BlockNum = 58;
						if (OtherCode == 0xe0)
							BlockNum = 250;
						else if (OtherCode == 0x60)
							BlockNum = 58;
						TagType = "B";
						FirmName = "Infineon";
						break;
					case 0x07:
						BlockSize = 4;
						BlockNum = 64;
						TagType = "A";
						FirmName = "Texas Instruments";
						break;
					case 0x08:
						BlockSize = 8;
						BlockNum = 250;
						TagType = "A/B";
						FirmName = "Fujitsu";
						break;
					case 0x16:
						BlockSize = 4;
						BlockNum = 14;
						TagType = "A";
						FirmName = "EM Microelectronic";
						break;
					default:
						FirmName = "";
						break;
				}
		}

		#endregion
	}
}
