namespace DL810Demo
{
    partial class frmDL810Demo
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        public frmDL810Demo()
        {
            InitializeComponent();
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.StatusBar1 = new System.Windows.Forms.StatusBar();
            this.tabControl1 = new System.Windows.Forms.TabControl();
            this.statusBPCmdInfo = new System.Windows.Forms.StatusBarPanel();
            this.statusBPCommunicationStatus = new System.Windows.Forms.StatusBarPanel();
            this.statusBPTagInfo = new System.Windows.Forms.StatusBarPanel();
            this.tpGeneralOperation = new System.Windows.Forms.TabPage();
            this.tpTestMode = new System.Windows.Forms.TabPage();
            this.tpScanMode = new System.Windows.Forms.TabPage();
            this.tpTransparentCmd = new System.Windows.Forms.TabPage();
            this.tpCoustomDataLen = new System.Windows.Forms.TabPage();
            this.groupBox8 = new System.Windows.Forms.GroupBox();
            this.label7 = new System.Windows.Forms.Label();
            this.cbComPortList = new System.Windows.Forms.ComboBox();
            this.label6 = new System.Windows.Forms.Label();
            this.tbReaderAddr = new System.Windows.Forms.TextBox();
            this.btnOpenComPort = new System.Windows.Forms.Button();
            this.btnCloseComPort = new System.Windows.Forms.Button();
            this.label2 = new System.Windows.Forms.Label();
            this.cbAlreadyOpenedPortList = new System.Windows.Forms.ComboBox();
            this.gpbReaderInfo = new System.Windows.Forms.GroupBox();
            this.btnGetReaderInfo = new System.Windows.Forms.Button();
            this.label1 = new System.Windows.Forms.Label();
            this.tbReaderInfoType = new System.Windows.Forms.TextBox();
            this.label3 = new System.Windows.Forms.Label();
            this.tbReaderInfoVersion = new System.Windows.Forms.TextBox();
            this.label12 = new System.Windows.Forms.Label();
            this.tbReadInfoAddr = new System.Windows.Forms.TextBox();
            this.label13 = new System.Windows.Forms.Label();
            this.label5 = new System.Windows.Forms.Label();
            this.tbReaderInfoProtocol = new System.Windows.Forms.TextBox();
            this.label4 = new System.Windows.Forms.Label();
            this.tbReaderInfoInventoryScanTime = new System.Windows.Forms.TextBox();
            this.gbpRFSwitch = new System.Windows.Forms.GroupBox();
            this.btnOpenRF = new System.Windows.Forms.Button();
            this.btnCloseRF = new System.Windows.Forms.Button();
            this.gbpWriteReaderAddress = new System.Windows.Forms.GroupBox();
            this.label14 = new System.Windows.Forms.Label();
            this.tbAddressToWrite = new System.Windows.Forms.TextBox();
            this.btnWriteAddress = new System.Windows.Forms.Button();
            this.gbpWriteInventoryTime = new System.Windows.Forms.GroupBox();
            this.label25 = new System.Windows.Forms.Label();
            this.cbInventoryScanTimeToWrite = new System.Windows.Forms.ComboBox();
            this.btnWriteInventoryScanTime = new System.Windows.Forms.Button();
            this.gbpTagAccessTime = new System.Windows.Forms.GroupBox();
            this.label26 = new System.Windows.Forms.Label();
            this.cbAccessTimeToSet = new System.Windows.Forms.ComboBox();
            this.btnSetAccessTime = new System.Windows.Forms.Button();
            this.label27 = new System.Windows.Forms.Label();
            this.tbAccessTimeGetted = new System.Windows.Forms.TextBox();
            this.btnGetAccessTime = new System.Windows.Forms.Button();
            this.gbpOutput = new System.Windows.Forms.GroupBox();
            this.label15 = new System.Windows.Forms.Label();
            this.cbOutput1Status = new System.Windows.Forms.ComboBox();
            this.label16 = new System.Windows.Forms.Label();
            this.cbOutput2Status = new System.Windows.Forms.ComboBox();
            this.btnSetOutputStatus = new System.Windows.Forms.Button();
            this.gbpInput = new System.Windows.Forms.GroupBox();
            this.tbInputStatus = new System.Windows.Forms.TextBox();
            this.btnGetInputStatus = new System.Windows.Forms.Button();
            this.gbpRelay = new System.Windows.Forms.GroupBox();
            this.cbRelayControl = new System.Windows.Forms.ComboBox();
            this.btnSetRelay = new System.Windows.Forms.Button();
            this.gbpGetReceiveChannel = new System.Windows.Forms.GroupBox();
            this.tbReceiveChannelStatus = new System.Windows.Forms.TextBox();
            this.btnGetReceiveChannelStatus = new System.Windows.Forms.Button();
            this.gbpSetReceiveChannel = new System.Windows.Forms.GroupBox();
            this.checkBSetRTXChannel = new System.Windows.Forms.CheckBox();
            this.checkBSetRXChannel = new System.Windows.Forms.CheckBox();
            this.btnSetReceiveChannel = new System.Windows.Forms.Button();
            this.gbpGetANT = new System.Windows.Forms.GroupBox();
            this.tbANTCurrentUsed = new System.Windows.Forms.TextBox();
            this.btnGetCurrentANT = new System.Windows.Forms.Button();
            this.gbpSetANT = new System.Windows.Forms.GroupBox();
            this.rbANT1 = new System.Windows.Forms.RadioButton();
            this.rbANT2 = new System.Windows.Forms.RadioButton();
            this.rbANT3 = new System.Windows.Forms.RadioButton();
            this.rbANT4 = new System.Windows.Forms.RadioButton();
            this.bntSetActiveANT = new System.Windows.Forms.Button();
            this.gbpParseMode = new System.Windows.Forms.GroupBox();
            this.rbParseModeWPPM = new System.Windows.Forms.RadioButton();
            this.rbParseModeDPPM = new System.Windows.Forms.RadioButton();
            this.gbpModulation = new System.Windows.Forms.GroupBox();
            this.rbModulation10 = new System.Windows.Forms.RadioButton();
            this.rbModulation100 = new System.Windows.Forms.RadioButton();
            this.gbpInventorySingle = new System.Windows.Forms.GroupBox();
            this.btnInventoryNoAFI = new System.Windows.Forms.Button();
            this.btnInventoryWithAFI = new System.Windows.Forms.Button();
            this.gbpInventoryMulti = new System.Windows.Forms.GroupBox();
            this.btnNewInventoryScanNoAFI = new System.Windows.Forms.Button();
            this.btnContinueInventoryScanNoAFI = new System.Windows.Forms.Button();
            this.btnNewInventoryScanWithAFI = new System.Windows.Forms.Button();
            this.btnContinueInventoryScanWithAFI = new System.Windows.Forms.Button();
            this.label28 = new System.Windows.Forms.Label();
            this.label29 = new System.Windows.Forms.Label();
            this.labelCardNum = new System.Windows.Forms.Label();
            this.lbUIDList = new System.Windows.Forms.ListBox();
            this.groupBox9 = new System.Windows.Forms.GroupBox();
            this.rbAddressMode = new System.Windows.Forms.RadioButton();
            this.rbSelectMode = new System.Windows.Forms.RadioButton();
            this.rbNonAddressMode = new System.Windows.Forms.RadioButton();
            this.cbUIDListforInfo = new System.Windows.Forms.ComboBox();
            this.gpbSystemInfo = new System.Windows.Forms.GroupBox();
            this.btnGetSystemInfo = new System.Windows.Forms.Button();
            this.tbSystemInfoData = new System.Windows.Forms.TextBox();
            this.tbSystemInfo = new System.Windows.Forms.TextBox();
            this.gbpBlockOperation = new System.Windows.Forms.GroupBox();
            this.label17 = new System.Windows.Forms.Label();
            this.cbWriteType = new System.Windows.Forms.ComboBox();
            this.label18 = new System.Windows.Forms.Label();
            this.cbMaxBlockNum = new System.Windows.Forms.ComboBox();
            this.label19 = new System.Windows.Forms.Label();
            this.cbBlockSize = new System.Windows.Forms.ComboBox();
            this.label20 = new System.Windows.Forms.Label();
            this.cbBlockNumToOperation = new System.Windows.Forms.ComboBox();
            this.label21 = new System.Windows.Forms.Label();
            this.cbBeginBlok = new System.Windows.Forms.ComboBox();
            this.label22 = new System.Windows.Forms.Label();
            this.cbEndBlockNum = new System.Windows.Forms.ComboBox();
            this.btnReadSingleBlock = new System.Windows.Forms.Button();
            this.tbDataReaded = new System.Windows.Forms.TextBox();
            this.btnWriteSingleBlock = new System.Windows.Forms.Button();
            this.tbDataToWrite = new System.Windows.Forms.TextBox();
            this.btnLcokBlock = new System.Windows.Forms.Button();
            this.btnReadMultiBlock = new System.Windows.Forms.Button();
            this.gbpAFI = new System.Windows.Forms.GroupBox();
            this.label23 = new System.Windows.Forms.Label();
            this.tbAFI = new System.Windows.Forms.TextBox();
            this.btnWriteAFI = new System.Windows.Forms.Button();
            this.btnLockAFI = new System.Windows.Forms.Button();
            this.gbpDSFID = new System.Windows.Forms.GroupBox();
            this.label24 = new System.Windows.Forms.Label();
            this.tbDSFID = new System.Windows.Forms.TextBox();
            this.btnWriteDSFID = new System.Windows.Forms.Button();
            this.btnLockDSFID = new System.Windows.Forms.Button();
            this.gbpOtherCmd = new System.Windows.Forms.GroupBox();
            this.btnSelect = new System.Windows.Forms.Button();
            this.btnStayQuite = new System.Windows.Forms.Button();
            this.btnResetToReady = new System.Windows.Forms.Button();
            this.btnStartTestMode = new System.Windows.Forms.Button();
            this.btnStopTestMode = new System.Windows.Forms.Button();
            this.lvTestMode = new System.Windows.Forms.ListView();
            this.listViewCol_Number = new System.Windows.Forms.ColumnHeader();
            this.listViewCol_Manufacturer = new System.Windows.Forms.ColumnHeader();
            this.listViewCol_UID = new System.Windows.Forms.ColumnHeader();
            this.listViewCol_DSFID = new System.Windows.Forms.ColumnHeader();
            this.gbpScanModeSetting = new System.Windows.Forms.GroupBox();
            this.groupBox23 = new System.Windows.Forms.GroupBox();
            this.rbScanModeWithComAddr = new System.Windows.Forms.RadioButton();
            this.rbScanModeNoComAddr = new System.Windows.Forms.RadioButton();
            this.groupBox24 = new System.Windows.Forms.GroupBox();
            this.rbScanModeWithUID = new System.Windows.Forms.RadioButton();
            this.rbScanModeNoUID = new System.Windows.Forms.RadioButton();
            this.groupBox25 = new System.Windows.Forms.GroupBox();
            this.rbScanModeIncludeSpecifyBlock = new System.Windows.Forms.RadioButton();
            this.rbScanModeExcludeSpecifyBlock = new System.Windows.Forms.RadioButton();
            this.groupBox26 = new System.Windows.Forms.GroupBox();
            this.rbScanModeWithSecWord = new System.Windows.Forms.RadioButton();
            this.rbScanModeNoSecWord = new System.Windows.Forms.RadioButton();
            this.groupBox27 = new System.Windows.Forms.GroupBox();
            this.rbScanModeHex = new System.Windows.Forms.RadioButton();
            this.rbScanModeAscii = new System.Windows.Forms.RadioButton();
            this.groupBox28 = new System.Windows.Forms.GroupBox();
            this.rbScanModeSwitchRF = new System.Windows.Forms.RadioButton();
            this.rbScanModeNotSwitchRF = new System.Windows.Forms.RadioButton();
            this.groupBox29 = new System.Windows.Forms.GroupBox();
            this.rbScanModeBuzzerOn = new System.Windows.Forms.RadioButton();
            this.rbScanModeBuzzerOff = new System.Windows.Forms.RadioButton();
            this.groupBox30 = new System.Windows.Forms.GroupBox();
            this.rbScanModeLedFlicker = new System.Windows.Forms.RadioButton();
            this.rbScanModeLedNoFlicker = new System.Windows.Forms.RadioButton();
            this.label31 = new System.Windows.Forms.Label();
            this.cbScanModeStartBlock = new System.Windows.Forms.ComboBox();
            this.label32 = new System.Windows.Forms.Label();
            this.cbScanModeBlockCount = new System.Windows.Forms.ComboBox();
            this.label34 = new System.Windows.Forms.Label();
            this.cbScanModeStartByte = new System.Windows.Forms.ComboBox();
            this.label33 = new System.Windows.Forms.Label();
            this.cbScanModeByteCount = new System.Windows.Forms.ComboBox();
            this.label36 = new System.Windows.Forms.Label();
            this.cbScanModeSpaceMark = new System.Windows.Forms.ComboBox();
            this.checkBScanModeCoustomSpaceMark = new System.Windows.Forms.CheckBox();
            this.tbScanModeCoustomSpaceMark = new System.Windows.Forms.TextBox();
            this.label35 = new System.Windows.Forms.Label();
            this.cbScanModeEndMark = new System.Windows.Forms.ComboBox();
            this.checkBScanModeCoustomEndMark = new System.Windows.Forms.CheckBox();
            this.tbScanModeCoustomEndMark = new System.Windows.Forms.TextBox();
            this.btnStartScanMode = new System.Windows.Forms.Button();
            this.btnStopScanMode = new System.Windows.Forms.Button();
            this.btnDisplayOn = new System.Windows.Forms.Button();
            this.btnDisplayOff = new System.Windows.Forms.Button();
            this.btnCleanScanModeData = new System.Windows.Forms.Button();
            this.tbScanModeData = new System.Windows.Forms.TextBox();
            this.gbpTransparentRead = new System.Windows.Forms.GroupBox();
            this.Label8 = new System.Windows.Forms.Label();
            this.tbCmdTramsparentRead = new System.Windows.Forms.TextBox();
            this.btnTransparentRead = new System.Windows.Forms.Button();
            this.Label9 = new System.Windows.Forms.Label();
            this.tbResponeTramsparentRead = new System.Windows.Forms.TextBox();
            this.Label46 = new System.Windows.Forms.Label();
            this.gbpTransparentWrite = new System.Windows.Forms.GroupBox();
            this.Label53 = new System.Windows.Forms.Label();
            this.tbCmdTramsparentWrite = new System.Windows.Forms.TextBox();
            this.btnTransparentWrite = new System.Windows.Forms.Button();
            this.Label54 = new System.Windows.Forms.Label();
            this.tbResponeTramsparentWrite = new System.Windows.Forms.TextBox();
            this.Label50 = new System.Windows.Forms.Label();
            this.gbpSpecifyRsptimeTransparentCmd = new System.Windows.Forms.GroupBox();
            this.Label10 = new System.Windows.Forms.Label();
            this.tbCmdTransparentSpecifyResponeTime = new System.Windows.Forms.TextBox();
            this.btnTransparentSpecifyResponeTime = new System.Windows.Forms.Button();
            this.Label11 = new System.Windows.Forms.Label();
            this.tbResponeTransparentSpecifyResponeTime = new System.Windows.Forms.TextBox();
            this.Label51 = new System.Windows.Forms.Label();
            this.Label52 = new System.Windows.Forms.Label();
            this.gbpRFSwitch2 = new System.Windows.Forms.GroupBox();
            this.button2 = new System.Windows.Forms.Button();
            this.button1 = new System.Windows.Forms.Button();
            this.gbpUserBlockLength = new System.Windows.Forms.GroupBox();
            this.label37 = new System.Windows.Forms.Label();
            this.cbUserBlockSizeSet = new System.Windows.Forms.ComboBox();
            this.btnSetUserBlockSize = new System.Windows.Forms.Button();
            this.label38 = new System.Windows.Forms.Label();
            this.tbUserBlockSizeGet = new System.Windows.Forms.TextBox();
            this.btnGetUserBlockSize = new System.Windows.Forms.Button();
            this.gbpInventory = new System.Windows.Forms.GroupBox();
            this.label39 = new System.Windows.Forms.Label();
            this.panel1 = new System.Windows.Forms.Panel();
            this.btnUserInventoryNoAFI = new System.Windows.Forms.Button();
            this.btnUserNewInventoryScanNoAFI = new System.Windows.Forms.Button();
            this.btnUserContinueInventoryScanNoAFI = new System.Windows.Forms.Button();
            this.label40 = new System.Windows.Forms.Label();
            this.panel2 = new System.Windows.Forms.Panel();
            this.btnUserInventoryWithAFI = new System.Windows.Forms.Button();
            this.btnUserNewInventoryScanWithAFI = new System.Windows.Forms.Button();
            this.btnUserContinueInventoryScanWithAFI = new System.Windows.Forms.Button();
            this.label49 = new System.Windows.Forms.Label();
            this.tbUserAFI = new System.Windows.Forms.TextBox();
            this.label42 = new System.Windows.Forms.Label();
            this.gbpUserBlockOperation = new System.Windows.Forms.GroupBox();
            this.label41 = new System.Windows.Forms.Label();
            this.cbUserUidList = new System.Windows.Forms.ComboBox();
            this.groupBox38 = new System.Windows.Forms.GroupBox();
            this.rbtnUserAddressMode = new System.Windows.Forms.RadioButton();
            this.rbtnUserSelectMode = new System.Windows.Forms.RadioButton();
            this.rbtnUserNonAddressMode = new System.Windows.Forms.RadioButton();
            this.label48 = new System.Windows.Forms.Label();
            this.cbUserWriteType = new System.Windows.Forms.ComboBox();
            this.label47 = new System.Windows.Forms.Label();
            this.cbUserMaxBlockNum = new System.Windows.Forms.ComboBox();
            this.label45 = new System.Windows.Forms.Label();
            this.cbUserBlockNumber = new System.Windows.Forms.ComboBox();
            this.label44 = new System.Windows.Forms.Label();
            this.cbUserStartBlockNumber = new System.Windows.Forms.ComboBox();
            this.label43 = new System.Windows.Forms.Label();
            this.cbUserEndBlockNumber = new System.Windows.Forms.ComboBox();
            this.btnUserReadSingleBlock = new System.Windows.Forms.Button();
            this.tbUserDataGetted = new System.Windows.Forms.TextBox();
            this.btnUserWriteSingleBlock = new System.Windows.Forms.Button();
            this.tbUserDataToWrite = new System.Windows.Forms.TextBox();
            this.btnUserReadMultiBlock = new System.Windows.Forms.Button();
            this.timerTestMode = new System.Windows.Forms.Timer(this.components);
            this.timerScanMode = new System.Windows.Forms.Timer(this.components);
            ((System.ComponentModel.ISupportInitialize)(this.statusBPCmdInfo)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.statusBPCommunicationStatus)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.statusBPTagInfo)).BeginInit();
            this.tabControl1.SuspendLayout();
            this.tpGeneralOperation.SuspendLayout();
            this.tpTestMode.SuspendLayout();
            this.tpScanMode.SuspendLayout();
            this.tpTransparentCmd.SuspendLayout();
            this.tpCoustomDataLen.SuspendLayout();
            this.groupBox8.SuspendLayout();
            this.gpbReaderInfo.SuspendLayout();
            this.gbpRFSwitch.SuspendLayout();
            this.gbpWriteReaderAddress.SuspendLayout();
            this.gbpWriteInventoryTime.SuspendLayout();
            this.gbpTagAccessTime.SuspendLayout();
            this.gbpOutput.SuspendLayout();
            this.gbpInput.SuspendLayout();
            this.gbpRelay.SuspendLayout();
            this.gbpGetReceiveChannel.SuspendLayout();
            this.gbpSetReceiveChannel.SuspendLayout();
            this.gbpGetANT.SuspendLayout();
            this.gbpSetANT.SuspendLayout();
            this.gbpParseMode.SuspendLayout();
            this.gbpModulation.SuspendLayout();
            this.gbpInventorySingle.SuspendLayout();
            this.gbpInventoryMulti.SuspendLayout();
            this.groupBox9.SuspendLayout();
            this.gpbSystemInfo.SuspendLayout();
            this.gbpBlockOperation.SuspendLayout();
            this.gbpAFI.SuspendLayout();
            this.gbpDSFID.SuspendLayout();
            this.gbpOtherCmd.SuspendLayout();
            this.gbpScanModeSetting.SuspendLayout();
            this.groupBox23.SuspendLayout();
            this.groupBox24.SuspendLayout();
            this.groupBox25.SuspendLayout();
            this.groupBox26.SuspendLayout();
            this.groupBox27.SuspendLayout();
            this.groupBox28.SuspendLayout();
            this.groupBox29.SuspendLayout();
            this.groupBox30.SuspendLayout();
            this.gbpTransparentRead.SuspendLayout();
            this.gbpTransparentWrite.SuspendLayout();
            this.gbpSpecifyRsptimeTransparentCmd.SuspendLayout();
            this.gbpRFSwitch2.SuspendLayout();
            this.gbpUserBlockLength.SuspendLayout();
            this.gbpInventory.SuspendLayout();
            this.panel1.SuspendLayout();
            this.panel2.SuspendLayout();
            this.gbpUserBlockOperation.SuspendLayout();
            this.groupBox38.SuspendLayout();
            this.SuspendLayout();
            // 
            // StatusBar1
            // 
            this.StatusBar1.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.StatusBar1.Panels.AddRange(new System.Windows.Forms.StatusBarPanel[] {
                this.statusBPCmdInfo,
                this.statusBPCommunicationStatus,
                this.statusBPTagInfo});
            this.StatusBar1.Location = new System.Drawing.Point(0, 698);
            this.StatusBar1.Name = "StatusBar1";
            this.StatusBar1.ShowPanels = true;
            this.StatusBar1.Size = new System.Drawing.Size(1000, 22);
            // 
            // tabControl1
            // 
            this.tabControl1.Controls.Add(this.tpGeneralOperation);
            this.tabControl1.Controls.Add(this.tpTestMode);
            this.tabControl1.Controls.Add(this.tpScanMode);
            this.tabControl1.Controls.Add(this.tpTransparentCmd);
            this.tabControl1.Controls.Add(this.tpCoustomDataLen);
            this.tabControl1.Location = new System.Drawing.Point(0, 0);
            this.tabControl1.Name = "tabControl1";
            this.tabControl1.SelectedIndex = 0;
            this.tabControl1.Size = new System.Drawing.Size(1000, 698);
            this.tabControl1.Selecting += new System.Windows.Forms.TabControlCancelEventHandler(this.tabControl1_Selecting);
            // 
            // statusBPCmdInfo
            // 
            this.statusBPCmdInfo.Name = "statusBPCmdInfo";
            this.statusBPCmdInfo.Width = 500;
            // 
            // statusBPCommunicationStatus
            // 
            this.statusBPCommunicationStatus.Name = "statusBPCommunicationStatus";
            this.statusBPCommunicationStatus.Width = 150;
            // 
            // statusBPTagInfo
            // 
            this.statusBPTagInfo.Name = "statusBPTagInfo";
            this.statusBPTagInfo.Width = 350;
            // 
            // tpGeneralOperation
            // 
            this.tpGeneralOperation.Controls.Add(this.groupBox8);
            this.tpGeneralOperation.Controls.Add(this.gpbReaderInfo);
            this.tpGeneralOperation.Controls.Add(this.gbpRFSwitch);
            this.tpGeneralOperation.Controls.Add(this.gbpWriteReaderAddress);
            this.tpGeneralOperation.Controls.Add(this.gbpWriteInventoryTime);
            this.tpGeneralOperation.Controls.Add(this.gbpTagAccessTime);
            this.tpGeneralOperation.Controls.Add(this.gbpOutput);
            this.tpGeneralOperation.Controls.Add(this.gbpInput);
            this.tpGeneralOperation.Controls.Add(this.gbpRelay);
            this.tpGeneralOperation.Controls.Add(this.gbpGetReceiveChannel);
            this.tpGeneralOperation.Controls.Add(this.gbpSetReceiveChannel);
            this.tpGeneralOperation.Controls.Add(this.gbpGetANT);
            this.tpGeneralOperation.Controls.Add(this.gbpSetANT);
            this.tpGeneralOperation.Controls.Add(this.gbpParseMode);
            this.tpGeneralOperation.Controls.Add(this.gbpModulation);
            this.tpGeneralOperation.Controls.Add(this.gbpInventorySingle);
            this.tpGeneralOperation.Controls.Add(this.gbpInventoryMulti);
            this.tpGeneralOperation.Controls.Add(this.label28);
            this.tpGeneralOperation.Controls.Add(this.label29);
            this.tpGeneralOperation.Controls.Add(this.labelCardNum);
            this.tpGeneralOperation.Controls.Add(this.lbUIDList);
            this.tpGeneralOperation.Controls.Add(this.groupBox9);
            this.tpGeneralOperation.Controls.Add(this.gpbSystemInfo);
            this.tpGeneralOperation.Controls.Add(this.gbpBlockOperation);
            this.tpGeneralOperation.Controls.Add(this.gbpAFI);
            this.tpGeneralOperation.Controls.Add(this.gbpDSFID);
            this.tpGeneralOperation.Controls.Add(this.gbpOtherCmd);
            this.tpGeneralOperation.Location = new System.Drawing.Point(4, 22);
            this.tpGeneralOperation.Name = "tpGeneralOperation";
            this.tpGeneralOperation.Size = new System.Drawing.Size(992, 672);
            this.tpGeneralOperation.Text = "General Operation";
            // 
            // tpTestMode
            // 
            this.tpTestMode.Controls.Add(this.btnStartTestMode);
            this.tpTestMode.Controls.Add(this.btnStopTestMode);
            this.tpTestMode.Controls.Add(this.lvTestMode);
            this.tpTestMode.Location = new System.Drawing.Point(4, 22);
            this.tpTestMode.Name = "tpTestMode";
            this.tpTestMode.Size = new System.Drawing.Size(992, 672);
            this.tpTestMode.Text = "Test Mode";
            // 
            // tpScanMode
            // 
            this.tpScanMode.Controls.Add(this.gbpScanModeSetting);
            this.tpScanMode.Controls.Add(this.btnStartScanMode);
            this.tpScanMode.Controls.Add(this.btnStopScanMode);
            this.tpScanMode.Controls.Add(this.btnDisplayOn);
            this.tpScanMode.Controls.Add(this.btnDisplayOff);
            this.tpScanMode.Controls.Add(this.btnCleanScanModeData);
            this.tpScanMode.Controls.Add(this.tbScanModeData);
            this.tpScanMode.Location = new System.Drawing.Point(4, 22);
            this.tpScanMode.Name = "tpScanMode";
            this.tpScanMode.Size = new System.Drawing.Size(992, 672);
            this.tpScanMode.Text = "Scan Mode";
            // 
            // tpTransparentCmd
            // 
            this.tpTransparentCmd.Controls.Add(this.gbpTransparentRead);
            this.tpTransparentCmd.Controls.Add(this.gbpTransparentWrite);
            this.tpTransparentCmd.Controls.Add(this.gbpSpecifyRsptimeTransparentCmd);
            this.tpTransparentCmd.Controls.Add(this.Label52);
            this.tpTransparentCmd.Location = new System.Drawing.Point(4, 22);
            this.tpTransparentCmd.Name = "tpTransparentCmd";
            this.tpTransparentCmd.Size = new System.Drawing.Size(992, 672);
            this.tpTransparentCmd.Text = "Transparent Command";
            // 
            // tpCoustomDataLen
            // 
            this.tpCoustomDataLen.Controls.Add(this.gbpRFSwitch2);
            this.tpCoustomDataLen.Controls.Add(this.gbpUserBlockLength);
            this.tpCoustomDataLen.Controls.Add(this.gbpInventory);
            this.tpCoustomDataLen.Controls.Add(this.gbpUserBlockOperation);
            this.tpCoustomDataLen.Location = new System.Drawing.Point(4, 22);
            this.tpCoustomDataLen.Name = "tpCoustomDataLen";
            this.tpCoustomDataLen.Size = new System.Drawing.Size(992, 672);
            this.tpCoustomDataLen.Text = "Customized Block Length";
            // 
            // groupBox8
            // 
            this.groupBox8.Controls.Add(this.label7);
            this.groupBox8.Controls.Add(this.cbComPortList);
            this.groupBox8.Controls.Add(this.label6);
            this.groupBox8.Controls.Add(this.tbReaderAddr);
            this.groupBox8.Controls.Add(this.btnOpenComPort);
            this.groupBox8.Controls.Add(this.btnCloseComPort);
            this.groupBox8.Controls.Add(this.label2);
            this.groupBox8.Controls.Add(this.cbAlreadyOpenedPortList);
            this.groupBox8.Location = new System.Drawing.Point(3, 3);
            this.groupBox8.Name = "groupBox8";
            this.groupBox8.Size = new System.Drawing.Size(240, 130);
            this.groupBox8.Text = "Port";
            // 
            // label7
            // 
            this.label7.Location = new System.Drawing.Point(8, 21);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(80, 15);
            this.label7.Text = "Port:";
            // 
            // cbComPortList
            // 
            this.cbComPortList.FormattingEnabled = true;
            this.cbComPortList.Items.Add("Auto");
            for (int i = 1; i <= 16; i++)
            {
                this.cbComPortList.Items.Add("COM" + i.ToString());
            }
            this.cbComPortList.Location = new System.Drawing.Point(90, 18);
            this.cbComPortList.Name = "cbComPortList";
            this.cbComPortList.Size = new System.Drawing.Size(140, 21);
            this.cbComPortList.SelectedIndex = 0;
            // 
            // label6
            // 
            this.label6.Location = new System.Drawing.Point(8, 48);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(80, 15);
            this.label6.Text = "Reader Addr:";
            // 
            // tbReaderAddr
            // 
            this.tbReaderAddr.Location = new System.Drawing.Point(90, 45);
            this.tbReaderAddr.MaxLength = 2;
            this.tbReaderAddr.Name = "tbReaderAddr";
            this.tbReaderAddr.Size = new System.Drawing.Size(40, 21);
            this.tbReaderAddr.Text = "FF";
            this.tbReaderAddr.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.tbReaderAddr_KeyPress);
            // 
            // btnOpenComPort
            // 
            this.btnOpenComPort.Location = new System.Drawing.Point(8, 72);
            this.btnOpenComPort.Name = "btnOpenComPort";
            this.btnOpenComPort.Size = new System.Drawing.Size(105, 23);
            this.btnOpenComPort.Text = "Open Port";
            this.btnOpenComPort.Click += new System.EventHandler(this.btnOpenComPort_Click);
            // 
            // btnCloseComPort
            // 
            this.btnCloseComPort.Location = new System.Drawing.Point(125, 72);
            this.btnCloseComPort.Name = "btnCloseComPort";
            this.btnCloseComPort.Size = new System.Drawing.Size(105, 23);
            this.btnCloseComPort.Text = "Close Port";
            this.btnCloseComPort.Click += new System.EventHandler(this.btnCloseComPort_Click);
            // 
            // label2
            // 
            this.label2.Location = new System.Drawing.Point(8, 104);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(80, 15);
            this.label2.Text = "Opened Ports:";
            // 
            // cbAlreadyOpenedPortList
            // 
            this.cbAlreadyOpenedPortList.FormattingEnabled = true;
            this.cbAlreadyOpenedPortList.Location = new System.Drawing.Point(90, 101);
            this.cbAlreadyOpenedPortList.Name = "cbAlreadyOpenedPortList";
            this.cbAlreadyOpenedPortList.Size = new System.Drawing.Size(140, 21);
            this.cbAlreadyOpenedPortList.SelectedValueChanged += new System.EventHandler(this.cbAlreadyOpenedPortList_SelectedValueChanged);
            // 
            // gpbReaderInfo
            // 
            this.gpbReaderInfo.Controls.Add(this.btnGetReaderInfo);
            this.gpbReaderInfo.Controls.Add(this.label1);
            this.gpbReaderInfo.Controls.Add(this.tbReaderInfoType);
            this.gpbReaderInfo.Controls.Add(this.label3);
            this.gpbReaderInfo.Controls.Add(this.tbReaderInfoVersion);
            this.gpbReaderInfo.Controls.Add(this.label12);
            this.gpbReaderInfo.Controls.Add(this.tbReadInfoAddr);
            this.gpbReaderInfo.Controls.Add(this.label13);
            this.gpbReaderInfo.Controls.Add(this.label5);
            this.gpbReaderInfo.Controls.Add(this.tbReaderInfoProtocol);
            this.gpbReaderInfo.Controls.Add(this.label4);
            this.gpbReaderInfo.Controls.Add(this.tbReaderInfoInventoryScanTime);
            this.gpbReaderInfo.Location = new System.Drawing.Point(3, 136);
            this.gpbReaderInfo.Name = "gpbReaderInfo";
            this.gpbReaderInfo.Size = new System.Drawing.Size(240, 182);
            this.gpbReaderInfo.Text = "Reader Information";
            // 
            // btnGetReaderInfo
            // 
            this.btnGetReaderInfo.Location = new System.Drawing.Point(8, 18);
            this.btnGetReaderInfo.Name = "btnGetReaderInfo";
            this.btnGetReaderInfo.Size = new System.Drawing.Size(222, 23);
            this.btnGetReaderInfo.Text = "Get Reader Info";
            this.btnGetReaderInfo.Click += new System.EventHandler(this.btnGetReaderInfo_Click);
            // 
            // label1
            // 
            this.label1.Location = new System.Drawing.Point(8, 51);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(70, 15);
            this.label1.Text = "Type:";
            // 
            // tbReaderInfoType
            // 
            this.tbReaderInfoType.Location = new System.Drawing.Point(80, 48);
            this.tbReaderInfoType.Name = "tbReaderInfoType";
            this.tbReaderInfoType.Size = new System.Drawing.Size(150, 21);
            // 
            // label3
            // 
            this.label3.Location = new System.Drawing.Point(8, 77);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(70, 15);
            this.label3.Text = "Version:";
            // 
            // tbReaderInfoVersion
            // 
            this.tbReaderInfoVersion.Location = new System.Drawing.Point(80, 74);
            this.tbReaderInfoVersion.Name = "tbReaderInfoVersion";
            this.tbReaderInfoVersion.Size = new System.Drawing.Size(150, 21);
            // 
            // label12
            // 
            this.label12.Location = new System.Drawing.Point(8, 103);
            this.label12.Name = "label12";
            this.label12.Size = new System.Drawing.Size(70, 15);
            this.label12.Text = "Address:";
            // 
            // tbReadInfoAddr
            // 
            this.tbReadInfoAddr.Location = new System.Drawing.Point(80, 100);
            this.tbReadInfoAddr.Name = "tbReadInfoAddr";
            this.tbReadInfoAddr.Size = new System.Drawing.Size(60, 21);
            // 
            // label13
            // 
            this.label13.Location = new System.Drawing.Point(145, 103);
            this.label13.Name = "label13";
            this.label13.Size = new System.Drawing.Size(60, 15);
            this.label13.Text = "(hex)";
            // 
            // label5
            // 
            this.label5.Location = new System.Drawing.Point(8, 129);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(70, 15);
            this.label5.Text = "Protocol:";
            // 
            // tbReaderInfoProtocol
            // 
            this.tbReaderInfoProtocol.Location = new System.Drawing.Point(80, 126);
            this.tbReaderInfoProtocol.Name = "tbReaderInfoProtocol";
            this.tbReaderInfoProtocol.Size = new System.Drawing.Size(150, 21);
            // 
            // label4
            // 
            this.label4.Location = new System.Drawing.Point(8, 155);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(70, 15);
            this.label4.Text = "Scan Time:";
            // 
            // tbReaderInfoInventoryScanTime
            // 
            this.tbReaderInfoInventoryScanTime.Location = new System.Drawing.Point(80, 152);
            this.tbReaderInfoInventoryScanTime.Name = "tbReaderInfoInventoryScanTime";
            this.tbReaderInfoInventoryScanTime.Size = new System.Drawing.Size(60, 21);
            // 
            // gbpRFSwitch
            // 
            this.gbpRFSwitch.Controls.Add(this.btnOpenRF);
            this.gbpRFSwitch.Controls.Add(this.btnCloseRF);
            this.gbpRFSwitch.Location = new System.Drawing.Point(3, 322);
            this.gbpRFSwitch.Name = "gbpRFSwitch";
            this.gbpRFSwitch.Size = new System.Drawing.Size(240, 50);
            this.gbpRFSwitch.Text = "RF";
            // 
            // btnOpenRF
            // 
            this.btnOpenRF.Location = new System.Drawing.Point(8, 18);
            this.btnOpenRF.Name = "btnOpenRF";
            this.btnOpenRF.Size = new System.Drawing.Size(105, 23);
            this.btnOpenRF.Text = "Open RF";
            this.btnOpenRF.Click += new System.EventHandler(this.btnOpenRF_Click);
            // 
            // btnCloseRF
            // 
            this.btnCloseRF.Location = new System.Drawing.Point(125, 18);
            this.btnCloseRF.Name = "btnCloseRF";
            this.btnCloseRF.Size = new System.Drawing.Size(105, 23);
            this.btnCloseRF.Text = "Close RF";
            this.btnCloseRF.Click += new System.EventHandler(this.btnCloseRF_Click);
            // 
            // gbpWriteReaderAddress
            // 
            this.gbpWriteReaderAddress.Controls.Add(this.label14);
            this.gbpWriteReaderAddress.Controls.Add(this.tbAddressToWrite);
            this.gbpWriteReaderAddress.Controls.Add(this.btnWriteAddress);
            this.gbpWriteReaderAddress.Location = new System.Drawing.Point(3, 376);
            this.gbpWriteReaderAddress.Name = "gbpWriteReaderAddress";
            this.gbpWriteReaderAddress.Size = new System.Drawing.Size(240, 50);
            this.gbpWriteReaderAddress.Text = "Write Reader Address";
            // 
            // label14
            // 
            this.label14.Location = new System.Drawing.Point(8, 22);
            this.label14.Name = "label14";
            this.label14.Size = new System.Drawing.Size(65, 15);
            this.label14.Text = "New Addr:";
            // 
            // tbAddressToWrite
            // 
            this.tbAddressToWrite.Location = new System.Drawing.Point(75, 19);
            this.tbAddressToWrite.MaxLength = 2;
            this.tbAddressToWrite.Name = "tbAddressToWrite";
            this.tbAddressToWrite.Size = new System.Drawing.Size(40, 21);
            this.tbAddressToWrite.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.tbReaderAddr_KeyPress);
            // 
            // btnWriteAddress
            // 
            this.btnWriteAddress.Location = new System.Drawing.Point(125, 18);
            this.btnWriteAddress.Name = "btnWriteAddress";
            this.btnWriteAddress.Size = new System.Drawing.Size(105, 23);
            this.btnWriteAddress.Text = "Write Address";
            this.btnWriteAddress.Click += new System.EventHandler(this.btnWriteAddress_Click);
            // 
            // gbpWriteInventoryTime
            // 
            this.gbpWriteInventoryTime.Controls.Add(this.label25);
            this.gbpWriteInventoryTime.Controls.Add(this.cbInventoryScanTimeToWrite);
            this.gbpWriteInventoryTime.Controls.Add(this.btnWriteInventoryScanTime);
            this.gbpWriteInventoryTime.Location = new System.Drawing.Point(3, 430);
            this.gbpWriteInventoryTime.Name = "gbpWriteInventoryTime";
            this.gbpWriteInventoryTime.Size = new System.Drawing.Size(240, 50);
            this.gbpWriteInventoryTime.Text = "Inventory Scan Time";
            // 
            // label25
            // 
            this.label25.Location = new System.Drawing.Point(8, 22);
            this.label25.Name = "label25";
            this.label25.Size = new System.Drawing.Size(65, 15);
            this.label25.Text = "Scan Time:";
            // 
            // cbInventoryScanTimeToWrite
            // 
            this.cbInventoryScanTimeToWrite.FormattingEnabled = true;
            for (int i = 3; i <= 255; i++)
            {
                this.cbInventoryScanTimeToWrite.Items.Add(i.ToString());
            }
            this.cbInventoryScanTimeToWrite.Location = new System.Drawing.Point(75, 19);
            this.cbInventoryScanTimeToWrite.Name = "cbInventoryScanTimeToWrite";
            this.cbInventoryScanTimeToWrite.Size = new System.Drawing.Size(45, 21);
            this.cbInventoryScanTimeToWrite.SelectedIndex = 27;
            // 
            // btnWriteInventoryScanTime
            // 
            this.btnWriteInventoryScanTime.Location = new System.Drawing.Point(125, 18);
            this.btnWriteInventoryScanTime.Name = "btnWriteInventoryScanTime";
            this.btnWriteInventoryScanTime.Size = new System.Drawing.Size(105, 23);
            this.btnWriteInventoryScanTime.Text = "Write Scan Time";
            this.btnWriteInventoryScanTime.Click += new System.EventHandler(this.btnWriteInventoryScanTime_Click);
            // 
            // gbpTagAccessTime
            // 
            this.gbpTagAccessTime.Controls.Add(this.label26);
            this.gbpTagAccessTime.Controls.Add(this.cbAccessTimeToSet);
            this.gbpTagAccessTime.Controls.Add(this.btnSetAccessTime);
            this.gbpTagAccessTime.Controls.Add(this.label27);
            this.gbpTagAccessTime.Controls.Add(this.tbAccessTimeGetted);
            this.gbpTagAccessTime.Controls.Add(this.btnGetAccessTime);
            this.gbpTagAccessTime.Location = new System.Drawing.Point(3, 484);
            this.gbpTagAccessTime.Name = "gbpTagAccessTime";
            this.gbpTagAccessTime.Size = new System.Drawing.Size(240, 78);
            this.gbpTagAccessTime.Text = "Tag Access Time";
            // 
            // label26
            // 
            this.label26.Location = new System.Drawing.Point(8, 22);
            this.label26.Name = "label26";
            this.label26.Size = new System.Drawing.Size(65, 15);
            this.label26.Text = "Set:";
            // 
            // cbAccessTimeToSet
            // 
            this.cbAccessTimeToSet.FormattingEnabled = true;
            for (int i = 0; i <= 255; i++)
            {
                this.cbAccessTimeToSet.Items.Add(i.ToString());
            }
            this.cbAccessTimeToSet.Location = new System.Drawing.Point(75, 19);
            this.cbAccessTimeToSet.Name = "cbAccessTimeToSet";
            this.cbAccessTimeToSet.Size = new System.Drawing.Size(45, 21);
            this.cbAccessTimeToSet.SelectedIndex = 0;
            // 
            // btnSetAccessTime
            // 
            this.btnSetAccessTime.Location = new System.Drawing.Point(125, 18);
            this.btnSetAccessTime.Name = "btnSetAccessTime";
            this.btnSetAccessTime.Size = new System.Drawing.Size(105, 23);
            this.btnSetAccessTime.Text = "Set Access Time";
            this.btnSetAccessTime.Click += new System.EventHandler(this.btnSetAccessTime_Click);
            // 
            // label27
            // 
            this.label27.Location = new System.Drawing.Point(8, 50);
            this.label27.Name = "label27";
            this.label27.Size = new System.Drawing.Size(65, 15);
            this.label27.Text = "Current:";
            // 
            // tbAccessTimeGetted
            // 
            this.tbAccessTimeGetted.Location = new System.Drawing.Point(75, 47);
            this.tbAccessTimeGetted.Name = "tbAccessTimeGetted";
            this.tbAccessTimeGetted.Size = new System.Drawing.Size(45, 21);
            // 
            // btnGetAccessTime
            // 
            this.btnGetAccessTime.Location = new System.Drawing.Point(125, 46);
            this.btnGetAccessTime.Name = "btnGetAccessTime";
            this.btnGetAccessTime.Size = new System.Drawing.Size(105, 23);
            this.btnGetAccessTime.Text = "Get Access Time";
            this.btnGetAccessTime.Click += new System.EventHandler(this.btnGetAccessTime_Click);
            // 
            // gbpOutput
            // 
            this.gbpOutput.Controls.Add(this.label15);
            this.gbpOutput.Controls.Add(this.cbOutput1Status);
            this.gbpOutput.Controls.Add(this.label16);
            this.gbpOutput.Controls.Add(this.cbOutput2Status);
            this.gbpOutput.Controls.Add(this.btnSetOutputStatus);
            this.gbpOutput.Location = new System.Drawing.Point(248, 3);
            this.gbpOutput.Name = "gbpOutput";
            this.gbpOutput.Size = new System.Drawing.Size(240, 78);
            this.gbpOutput.Text = "Output";
            // 
            // label15
            // 
            this.label15.Location = new System.Drawing.Point(8, 22);
            this.label15.Name = "label15";
            this.label15.Size = new System.Drawing.Size(55, 15);
            this.label15.Text = "Output1";
            // 
            // cbOutput1Status
            // 
            this.cbOutput1Status.FormattingEnabled = true;
            this.cbOutput1Status.Items.AddRange(new object[] {
                "Low",
                "High"});
            this.cbOutput1Status.Location = new System.Drawing.Point(65, 19);
            this.cbOutput1Status.Name = "cbOutput1Status";
            this.cbOutput1Status.Size = new System.Drawing.Size(60, 21);
            this.cbOutput1Status.SelectedIndex = 0;
            // 
            // label16
            // 
            this.label16.Location = new System.Drawing.Point(8, 50);
            this.label16.Name = "label16";
            this.label16.Size = new System.Drawing.Size(55, 15);
            this.label16.Text = "Output2";
            // 
            // cbOutput2Status
            // 
            this.cbOutput2Status.FormattingEnabled = true;
            this.cbOutput2Status.Items.AddRange(new object[] {
                "Low",
                "High"});
            this.cbOutput2Status.Location = new System.Drawing.Point(65, 47);
            this.cbOutput2Status.Name = "cbOutput2Status";
            this.cbOutput2Status.Size = new System.Drawing.Size(60, 21);
            this.cbOutput2Status.SelectedIndex = 0;
            // 
            // btnSetOutputStatus
            // 
            this.btnSetOutputStatus.Location = new System.Drawing.Point(135, 32);
            this.btnSetOutputStatus.Name = "btnSetOutputStatus";
            this.btnSetOutputStatus.Size = new System.Drawing.Size(95, 23);
            this.btnSetOutputStatus.Text = "Set Output";
            this.btnSetOutputStatus.Click += new System.EventHandler(this.btnSetOutputStatus_Click);
            // 
            // gbpInput
            // 
            this.gbpInput.Controls.Add(this.tbInputStatus);
            this.gbpInput.Controls.Add(this.btnGetInputStatus);
            this.gbpInput.Location = new System.Drawing.Point(248, 85);
            this.gbpInput.Name = "gbpInput";
            this.gbpInput.Size = new System.Drawing.Size(240, 50);
            this.gbpInput.Text = "Input";
            // 
            // tbInputStatus
            // 
            this.tbInputStatus.Location = new System.Drawing.Point(8, 19);
            this.tbInputStatus.Name = "tbInputStatus";
            this.tbInputStatus.Size = new System.Drawing.Size(110, 21);
            // 
            // btnGetInputStatus
            // 
            this.btnGetInputStatus.Location = new System.Drawing.Point(125, 18);
            this.btnGetInputStatus.Name = "btnGetInputStatus";
            this.btnGetInputStatus.Size = new System.Drawing.Size(105, 23);
            this.btnGetInputStatus.Text = "Get Input";
            this.btnGetInputStatus.Click += new System.EventHandler(this.btnGetInoutStatus_Click);
            // 
            // gbpRelay
            // 
            this.gbpRelay.Controls.Add(this.cbRelayControl);
            this.gbpRelay.Controls.Add(this.btnSetRelay);
            this.gbpRelay.Location = new System.Drawing.Point(248, 139);
            this.gbpRelay.Name = "gbpRelay";
            this.gbpRelay.Size = new System.Drawing.Size(240, 50);
            this.gbpRelay.Text = "Relay";
            // 
            // cbRelayControl
            // 
            this.cbRelayControl.FormattingEnabled = true;
            this.cbRelayControl.Items.AddRange(new object[] {
                "Off",
                "On"});
            this.cbRelayControl.Location = new System.Drawing.Point(8, 19);
            this.cbRelayControl.Name = "cbRelayControl";
            this.cbRelayControl.Size = new System.Drawing.Size(110, 21);
            this.cbRelayControl.SelectedIndex = 0;
            // 
            // btnSetRelay
            // 
            this.btnSetRelay.Location = new System.Drawing.Point(125, 18);
            this.btnSetRelay.Name = "btnSetRelay";
            this.btnSetRelay.Size = new System.Drawing.Size(105, 23);
            this.btnSetRelay.Text = "Set Relay";
            this.btnSetRelay.Click += new System.EventHandler(this.btnSetRelay_Click);
            // 
            // gbpGetReceiveChannel
            // 
            this.gbpGetReceiveChannel.Controls.Add(this.tbReceiveChannelStatus);
            this.gbpGetReceiveChannel.Controls.Add(this.btnGetReceiveChannelStatus);
            this.gbpGetReceiveChannel.Location = new System.Drawing.Point(248, 193);
            this.gbpGetReceiveChannel.Name = "gbpGetReceiveChannel";
            this.gbpGetReceiveChannel.Size = new System.Drawing.Size(240, 50);
            this.gbpGetReceiveChannel.Text = "Receive Channel";
            // 
            // tbReceiveChannelStatus
            // 
            this.tbReceiveChannelStatus.Location = new System.Drawing.Point(8, 19);
            this.tbReceiveChannelStatus.Name = "tbReceiveChannelStatus";
            this.tbReceiveChannelStatus.Size = new System.Drawing.Size(110, 21);
            // 
            // btnGetReceiveChannelStatus
            // 
            this.btnGetReceiveChannelStatus.Location = new System.Drawing.Point(125, 18);
            this.btnGetReceiveChannelStatus.Name = "btnGetReceiveChannelStatus";
            this.btnGetReceiveChannelStatus.Size = new System.Drawing.Size(105, 23);
            this.btnGetReceiveChannelStatus.Text = "Get Channel";
            this.btnGetReceiveChannelStatus.Click += new System.EventHandler(this.btnGetReceiveChannelStatus_Click);
            // 
            // gbpSetReceiveChannel
            // 
            this.gbpSetReceiveChannel.Controls.Add(this.checkBSetRTXChannel);
            this.gbpSetReceiveChannel.Controls.Add(this.checkBSetRXChannel);
            this.gbpSetReceiveChannel.Controls.Add(this.btnSetReceiveChannel);
            this.gbpSetReceiveChannel.Location = new System.Drawing.Point(248, 247);
            this.gbpSetReceiveChannel.Name = "gbpSetReceiveChannel";
            this.gbpSetReceiveChannel.Size = new System.Drawing.Size(240, 72);
            this.gbpSetReceiveChannel.Text = "Set Receive Channel";
            // 
            // checkBSetRTXChannel
            // 
            this.checkBSetRTXChannel.Checked = true;
            this.checkBSetRTXChannel.CheckState = System.Windows.Forms.CheckState.Checked;
            this.checkBSetRTXChannel.Location = new System.Drawing.Point(8, 18);
            this.checkBSetRTXChannel.Name = "checkBSetRTXChannel";
            this.checkBSetRTXChannel.Size = new System.Drawing.Size(110, 20);
            this.checkBSetRTXChannel.Text = "TX/RX";
            // 
            // checkBSetRXChannel
            // 
            this.checkBSetRXChannel.Location = new System.Drawing.Point(8, 44);
            this.checkBSetRXChannel.Name = "checkBSetRXChannel";
            this.checkBSetRXChannel.Size = new System.Drawing.Size(110, 20);
            this.checkBSetRXChannel.Text = "RX Only";
            // 
            // btnSetReceiveChannel
            // 
            this.btnSetReceiveChannel.Location = new System.Drawing.Point(125, 30);
            this.btnSetReceiveChannel.Name = "btnSetReceiveChannel";
            this.btnSetReceiveChannel.Size = new System.Drawing.Size(105, 23);
            this.btnSetReceiveChannel.Text = "Set Channel";
            this.btnSetReceiveChannel.Click += new System.EventHandler(this.btnSetReceiveChannel_Click);
            // 
            // gbpGetANT
            // 
            this.gbpGetANT.Controls.Add(this.tbANTCurrentUsed);
            this.gbpGetANT.Controls.Add(this.btnGetCurrentANT);
            this.gbpGetANT.Location = new System.Drawing.Point(248, 323);
            this.gbpGetANT.Name = "gbpGetANT";
            this.gbpGetANT.Size = new System.Drawing.Size(240, 50);
            this.gbpGetANT.Text = "Antenna";
            // 
            // tbANTCurrentUsed
            // 
            this.tbANTCurrentUsed.Location = new System.Drawing.Point(8, 19);
            this.tbANTCurrentUsed.Name = "tbANTCurrentUsed";
            this.tbANTCurrentUsed.Size = new System.Drawing.Size(110, 21);
            // 
            // btnGetCurrentANT
            // 
            this.btnGetCurrentANT.Location = new System.Drawing.Point(125, 18);
            this.btnGetCurrentANT.Name = "btnGetCurrentANT";
            this.btnGetCurrentANT.Size = new System.Drawing.Size(105, 23);
            this.btnGetCurrentANT.Text = "Get Antenna";
            this.btnGetCurrentANT.Click += new System.EventHandler(this.btnGetCurrentANT_Click);
            // 
            // gbpSetANT
            // 
            this.gbpSetANT.Controls.Add(this.rbANT1);
            this.gbpSetANT.Controls.Add(this.rbANT2);
            this.gbpSetANT.Controls.Add(this.rbANT3);
            this.gbpSetANT.Controls.Add(this.rbANT4);
            this.gbpSetANT.Controls.Add(this.bntSetActiveANT);
            this.gbpSetANT.Location = new System.Drawing.Point(248, 377);
            this.gbpSetANT.Name = "gbpSetANT";
            this.gbpSetANT.Size = new System.Drawing.Size(240, 72);
            this.gbpSetANT.Text = "Set Antenna";
            // 
            // rbANT1
            // 
            this.rbANT1.Checked = true;
            this.rbANT1.Location = new System.Drawing.Point(8, 18);
            this.rbANT1.Name = "rbANT1";
            this.rbANT1.Size = new System.Drawing.Size(55, 20);
            this.rbANT1.Text = "ANT1";
            // 
            // rbANT2
            // 
            this.rbANT2.Location = new System.Drawing.Point(65, 18);
            this.rbANT2.Name = "rbANT2";
            this.rbANT2.Size = new System.Drawing.Size(55, 20);
            this.rbANT2.Text = "ANT2";
            // 
            // rbANT3
            // 
            this.rbANT3.Location = new System.Drawing.Point(8, 44);
            this.rbANT3.Name = "rbANT3";
            this.rbANT3.Size = new System.Drawing.Size(55, 20);
            this.rbANT3.Text = "ANT3";
            // 
            // rbANT4
            // 
            this.rbANT4.Location = new System.Drawing.Point(65, 44);
            this.rbANT4.Name = "rbANT4";
            this.rbANT4.Size = new System.Drawing.Size(55, 20);
            this.rbANT4.Text = "ANT4";
            // 
            // bntSetActiveANT
            // 
            this.bntSetActiveANT.Location = new System.Drawing.Point(125, 30);
            this.bntSetActiveANT.Name = "bntSetActiveANT";
            this.bntSetActiveANT.Size = new System.Drawing.Size(105, 23);
            this.bntSetActiveANT.Text = "Set Antenna";
            this.bntSetActiveANT.Click += new System.EventHandler(this.bntSetActiveANT_Click);
            // 
            // gbpParseMode
            // 
            this.gbpParseMode.Controls.Add(this.rbParseModeWPPM);
            this.gbpParseMode.Controls.Add(this.rbParseModeDPPM);
            this.gbpParseMode.Location = new System.Drawing.Point(248, 453);
            this.gbpParseMode.Name = "gbpParseMode";
            this.gbpParseMode.Size = new System.Drawing.Size(240, 50);
            this.gbpParseMode.Text = "Parse Mode";
            // 
            // rbParseModeWPPM
            // 
            this.rbParseModeWPPM.Checked = true;
            this.rbParseModeWPPM.Location = new System.Drawing.Point(8, 20);
            this.rbParseModeWPPM.Name = "rbParseModeWPPM";
            this.rbParseModeWPPM.Size = new System.Drawing.Size(100, 20);
            this.rbParseModeWPPM.Text = "WPPM";
            this.rbParseModeWPPM.Click += new System.EventHandler(this.rbParseModeWPPM_Click);
            // 
            // rbParseModeDPPM
            // 
            this.rbParseModeDPPM.Location = new System.Drawing.Point(125, 20);
            this.rbParseModeDPPM.Name = "rbParseModeDPPM";
            this.rbParseModeDPPM.Size = new System.Drawing.Size(100, 20);
            this.rbParseModeDPPM.Text = "DPPM";
            this.rbParseModeDPPM.Click += new System.EventHandler(this.rbParseModeDPPM_Click);
            // 
            // gbpModulation
            // 
            this.gbpModulation.Controls.Add(this.rbModulation10);
            this.gbpModulation.Controls.Add(this.rbModulation100);
            this.gbpModulation.Location = new System.Drawing.Point(248, 507);
            this.gbpModulation.Name = "gbpModulation";
            this.gbpModulation.Size = new System.Drawing.Size(240, 50);
            this.gbpModulation.Text = "Modulation";
            // 
            // rbModulation10
            // 
            this.rbModulation10.Checked = true;
            this.rbModulation10.Location = new System.Drawing.Point(8, 20);
            this.rbModulation10.Name = "rbModulation10";
            this.rbModulation10.Size = new System.Drawing.Size(100, 20);
            this.rbModulation10.Text = "10%";
            this.rbModulation10.Click += new System.EventHandler(this.rbModulation10_Click);
            // 
            // rbModulation100
            // 
            this.rbModulation100.Location = new System.Drawing.Point(125, 20);
            this.rbModulation100.Name = "rbModulation100";
            this.rbModulation100.Size = new System.Drawing.Size(100, 20);
            this.rbModulation100.Text = "100%";
            this.rbModulation100.Click += new System.EventHandler(this.rbModulation100_Click);
            // 
            // gbpInventorySingle
            // 
            this.gbpInventorySingle.Controls.Add(this.btnInventoryNoAFI);
            this.gbpInventorySingle.Controls.Add(this.btnInventoryWithAFI);
            this.gbpInventorySingle.Location = new System.Drawing.Point(495, 3);
            this.gbpInventorySingle.Name = "gbpInventorySingle";
            this.gbpInventorySingle.Size = new System.Drawing.Size(150, 78);
            this.gbpInventorySingle.Text = "Inventory";
            // 
            // btnInventoryNoAFI
            // 
            this.btnInventoryNoAFI.Location = new System.Drawing.Point(8, 18);
            this.btnInventoryNoAFI.Name = "btnInventoryNoAFI";
            this.btnInventoryNoAFI.Size = new System.Drawing.Size(134, 23);
            this.btnInventoryNoAFI.Text = "Inventory";
            this.btnInventoryNoAFI.Click += new System.EventHandler(this.btnInventoryNoAFI_Click);
            // 
            // btnInventoryWithAFI
            // 
            this.btnInventoryWithAFI.Location = new System.Drawing.Point(8, 46);
            this.btnInventoryWithAFI.Name = "btnInventoryWithAFI";
            this.btnInventoryWithAFI.Size = new System.Drawing.Size(134, 23);
            this.btnInventoryWithAFI.Text = "Inventory With AFI";
            this.btnInventoryWithAFI.Click += new System.EventHandler(this.btnInventoryNoAFI_Click);
            // 
            // gbpInventoryMulti
            // 
            this.gbpInventoryMulti.Controls.Add(this.btnNewInventoryScanNoAFI);
            this.gbpInventoryMulti.Controls.Add(this.btnContinueInventoryScanNoAFI);
            this.gbpInventoryMulti.Controls.Add(this.btnNewInventoryScanWithAFI);
            this.gbpInventoryMulti.Controls.Add(this.btnContinueInventoryScanWithAFI);
            this.gbpInventoryMulti.Location = new System.Drawing.Point(650, 3);
            this.gbpInventoryMulti.Name = "gbpInventoryMulti";
            this.gbpInventoryMulti.Size = new System.Drawing.Size(335, 78);
            this.gbpInventoryMulti.Text = "Multi-Tag Inventory";
            // 
            // btnNewInventoryScanNoAFI
            // 
            this.btnNewInventoryScanNoAFI.Location = new System.Drawing.Point(8, 18);
            this.btnNewInventoryScanNoAFI.Name = "btnNewInventoryScanNoAFI";
            this.btnNewInventoryScanNoAFI.Size = new System.Drawing.Size(155, 23);
            this.btnNewInventoryScanNoAFI.Text = "New Scan";
            this.btnNewInventoryScanNoAFI.Click += new System.EventHandler(this.btnNewInventoryScanNoAFI_Click);
            // 
            // btnContinueInventoryScanNoAFI
            // 
            this.btnContinueInventoryScanNoAFI.Location = new System.Drawing.Point(172, 18);
            this.btnContinueInventoryScanNoAFI.Name = "btnContinueInventoryScanNoAFI";
            this.btnContinueInventoryScanNoAFI.Size = new System.Drawing.Size(155, 23);
            this.btnContinueInventoryScanNoAFI.Text = "Continue Scan";
            this.btnContinueInventoryScanNoAFI.Click += new System.EventHandler(this.btnNewInventoryScanNoAFI_Click);
            // 
            // btnNewInventoryScanWithAFI
            // 
            this.btnNewInventoryScanWithAFI.Location = new System.Drawing.Point(8, 46);
            this.btnNewInventoryScanWithAFI.Name = "btnNewInventoryScanWithAFI";
            this.btnNewInventoryScanWithAFI.Size = new System.Drawing.Size(155, 23);
            this.btnNewInventoryScanWithAFI.Text = "New Scan With AFI";
            this.btnNewInventoryScanWithAFI.Click += new System.EventHandler(this.btnNewInventoryScanNoAFI_Click);
            // 
            // btnContinueInventoryScanWithAFI
            // 
            this.btnContinueInventoryScanWithAFI.Location = new System.Drawing.Point(172, 46);
            this.btnContinueInventoryScanWithAFI.Name = "btnContinueInventoryScanWithAFI";
            this.btnContinueInventoryScanWithAFI.Size = new System.Drawing.Size(155, 23);
            this.btnContinueInventoryScanWithAFI.Text = "Continue Scan With AFI";
            this.btnContinueInventoryScanWithAFI.Click += new System.EventHandler(this.btnNewInventoryScanNoAFI_Click);
            // 
            // label28
            // 
            this.label28.Location = new System.Drawing.Point(495, 87);
            this.label28.Name = "label28";
            this.label28.Size = new System.Drawing.Size(120, 15);
            this.label28.Text = "UID List:";
            // 
            // label29
            // 
            this.label29.Location = new System.Drawing.Point(850, 87);
            this.label29.Name = "label29";
            this.label29.Size = new System.Drawing.Size(60, 15);
            this.label29.Text = "Tags:";
            // 
            // labelCardNum
            // 
            this.labelCardNum.Location = new System.Drawing.Point(912, 87);
            this.labelCardNum.Name = "labelCardNum";
            this.labelCardNum.Size = new System.Drawing.Size(70, 15);
            this.labelCardNum.Text = "0";
            // 
            // lbUIDList
            // 
            this.lbUIDList.FormattingEnabled = true;
            this.lbUIDList.ItemHeight = 12;
            this.lbUIDList.Location = new System.Drawing.Point(495, 105);
            this.lbUIDList.Name = "lbUIDList";
            this.lbUIDList.Size = new System.Drawing.Size(490, 82);
            // 
            // groupBox9
            // 
            this.groupBox9.Controls.Add(this.rbAddressMode);
            this.groupBox9.Controls.Add(this.rbSelectMode);
            this.groupBox9.Controls.Add(this.rbNonAddressMode);
            this.groupBox9.Controls.Add(this.cbUIDListforInfo);
            this.groupBox9.Location = new System.Drawing.Point(495, 190);
            this.groupBox9.Name = "groupBox9";
            this.groupBox9.Size = new System.Drawing.Size(490, 48);
            this.groupBox9.Text = "Mode";
            // 
            // rbAddressMode
            // 
            this.rbAddressMode.Checked = true;
            this.rbAddressMode.Location = new System.Drawing.Point(8, 18);
            this.rbAddressMode.Name = "rbAddressMode";
            this.rbAddressMode.Size = new System.Drawing.Size(80, 20);
            this.rbAddressMode.Text = "Address";
            this.rbAddressMode.Click += new System.EventHandler(this.rbAddressMode_Click);
            // 
            // rbSelectMode
            // 
            this.rbSelectMode.Location = new System.Drawing.Point(92, 18);
            this.rbSelectMode.Name = "rbSelectMode";
            this.rbSelectMode.Size = new System.Drawing.Size(70, 20);
            this.rbSelectMode.Text = "Select";
            this.rbSelectMode.Click += new System.EventHandler(this.rbSelectMode_Click);
            // 
            // rbNonAddressMode
            // 
            this.rbNonAddressMode.Location = new System.Drawing.Point(166, 18);
            this.rbNonAddressMode.Name = "rbNonAddressMode";
            this.rbNonAddressMode.Size = new System.Drawing.Size(100, 20);
            this.rbNonAddressMode.Text = "Non-Address";
            this.rbNonAddressMode.Click += new System.EventHandler(this.rbAddressMode_Click);
            // 
            // cbUIDListforInfo
            // 
            this.cbUIDListforInfo.FormattingEnabled = true;
            this.cbUIDListforInfo.Location = new System.Drawing.Point(275, 17);
            this.cbUIDListforInfo.Name = "cbUIDListforInfo";
            this.cbUIDListforInfo.Size = new System.Drawing.Size(205, 21);
            this.cbUIDListforInfo.SelectedIndexChanged += new System.EventHandler(this.cbUIDListforInfo_SelectedIndexChanged);
            // 
            // gpbSystemInfo
            // 
            this.gpbSystemInfo.Controls.Add(this.btnGetSystemInfo);
            this.gpbSystemInfo.Controls.Add(this.tbSystemInfoData);
            this.gpbSystemInfo.Controls.Add(this.tbSystemInfo);
            this.gpbSystemInfo.Location = new System.Drawing.Point(495, 242);
            this.gpbSystemInfo.Name = "gpbSystemInfo";
            this.gpbSystemInfo.Size = new System.Drawing.Size(490, 78);
            this.gpbSystemInfo.Text = "System Information";
            // 
            // btnGetSystemInfo
            // 
            this.btnGetSystemInfo.Enabled = false;
            this.btnGetSystemInfo.Location = new System.Drawing.Point(8, 18);
            this.btnGetSystemInfo.Name = "btnGetSystemInfo";
            this.btnGetSystemInfo.Size = new System.Drawing.Size(120, 23);
            this.btnGetSystemInfo.Text = "Get System Info";
            this.btnGetSystemInfo.Click += new System.EventHandler(this.btnGetSystemInfo_Click);
            // 
            // tbSystemInfoData
            // 
            this.tbSystemInfoData.Location = new System.Drawing.Point(135, 19);
            this.tbSystemInfoData.Name = "tbSystemInfoData";
            this.tbSystemInfoData.Size = new System.Drawing.Size(345, 21);
            // 
            // tbSystemInfo
            // 
            this.tbSystemInfo.Location = new System.Drawing.Point(8, 48);
            this.tbSystemInfo.Name = "tbSystemInfo";
            this.tbSystemInfo.Size = new System.Drawing.Size(472, 21);
            // 
            // gbpBlockOperation
            // 
            this.gbpBlockOperation.Controls.Add(this.label17);
            this.gbpBlockOperation.Controls.Add(this.cbWriteType);
            this.gbpBlockOperation.Controls.Add(this.label18);
            this.gbpBlockOperation.Controls.Add(this.cbMaxBlockNum);
            this.gbpBlockOperation.Controls.Add(this.label19);
            this.gbpBlockOperation.Controls.Add(this.cbBlockSize);
            this.gbpBlockOperation.Controls.Add(this.label20);
            this.gbpBlockOperation.Controls.Add(this.cbBlockNumToOperation);
            this.gbpBlockOperation.Controls.Add(this.label21);
            this.gbpBlockOperation.Controls.Add(this.cbBeginBlok);
            this.gbpBlockOperation.Controls.Add(this.label22);
            this.gbpBlockOperation.Controls.Add(this.cbEndBlockNum);
            this.gbpBlockOperation.Controls.Add(this.btnReadSingleBlock);
            this.gbpBlockOperation.Controls.Add(this.tbDataReaded);
            this.gbpBlockOperation.Controls.Add(this.btnWriteSingleBlock);
            this.gbpBlockOperation.Controls.Add(this.tbDataToWrite);
            this.gbpBlockOperation.Controls.Add(this.btnLcokBlock);
            this.gbpBlockOperation.Controls.Add(this.btnReadMultiBlock);
            this.gbpBlockOperation.Location = new System.Drawing.Point(495, 324);
            this.gbpBlockOperation.Name = "gbpBlockOperation";
            this.gbpBlockOperation.Size = new System.Drawing.Size(490, 172);
            this.gbpBlockOperation.Text = "Block Operation";
            // 
            // label17
            // 
            this.label17.Location = new System.Drawing.Point(8, 23);
            this.label17.Name = "label17";
            this.label17.Size = new System.Drawing.Size(70, 15);
            this.label17.Text = "Write Type:";
            // 
            // cbWriteType
            // 
            this.cbWriteType.FormattingEnabled = true;
            this.cbWriteType.Location = new System.Drawing.Point(80, 20);
            this.cbWriteType.Name = "cbWriteType";
            this.cbWriteType.Size = new System.Drawing.Size(70, 21);
            // 
            // label18
            // 
            this.label18.Location = new System.Drawing.Point(165, 23);
            this.label18.Name = "label18";
            this.label18.Size = new System.Drawing.Size(70, 15);
            this.label18.Text = "Max Block:";
            // 
            // cbMaxBlockNum
            // 
            this.cbMaxBlockNum.FormattingEnabled = true;
            this.cbMaxBlockNum.Location = new System.Drawing.Point(237, 20);
            this.cbMaxBlockNum.Name = "cbMaxBlockNum";
            this.cbMaxBlockNum.Size = new System.Drawing.Size(70, 21);
            this.cbMaxBlockNum.SelectedIndexChanged += new System.EventHandler(this.cbMaxBlockNum_SelectedIndexChanged);
            // 
            // label19
            // 
            this.label19.Location = new System.Drawing.Point(322, 23);
            this.label19.Name = "label19";
            this.label19.Size = new System.Drawing.Size(70, 15);
            this.label19.Text = "Block Size:";
            // 
            // cbBlockSize
            // 
            this.cbBlockSize.FormattingEnabled = true;
            this.cbBlockSize.Location = new System.Drawing.Point(400, 20);
            this.cbBlockSize.Name = "cbBlockSize";
            this.cbBlockSize.Size = new System.Drawing.Size(70, 21);
            this.cbBlockSize.SelectedIndexChanged += new System.EventHandler(this.cbBlockSize_SelectedIndexChanged);
            // 
            // label20
            // 
            this.label20.Location = new System.Drawing.Point(8, 53);
            this.label20.Name = "label20";
            this.label20.Size = new System.Drawing.Size(70, 15);
            this.label20.Text = "Block No.:";
            // 
            // cbBlockNumToOperation
            // 
            this.cbBlockNumToOperation.FormattingEnabled = true;
            this.cbBlockNumToOperation.Location = new System.Drawing.Point(80, 50);
            this.cbBlockNumToOperation.Name = "cbBlockNumToOperation";
            this.cbBlockNumToOperation.Size = new System.Drawing.Size(70, 21);
            this.cbBlockNumToOperation.SelectedIndexChanged += new System.EventHandler(this.cbBlockNumToOperation_SelectedIndexChanged);
            this.cbBlockNumToOperation.SelectionChangeCommitted += new System.EventHandler(this.cbBlockNumToOperation_SelectionChangeCommitted);
            // 
            // label21
            // 
            this.label21.Location = new System.Drawing.Point(165, 53);
            this.label21.Name = "label21";
            this.label21.Size = new System.Drawing.Size(70, 15);
            this.label21.Text = "Start Block:";
            // 
            // cbBeginBlok
            // 
            this.cbBeginBlok.FormattingEnabled = true;
            this.cbBeginBlok.Location = new System.Drawing.Point(237, 50);
            this.cbBeginBlok.Name = "cbBeginBlok";
            this.cbBeginBlok.Size = new System.Drawing.Size(70, 21);
            this.cbBeginBlok.SelectedIndexChanged += new System.EventHandler(this.cbBeginBlok_SelectedIndexChanged);
            // 
            // label22
            // 
            this.label22.Location = new System.Drawing.Point(322, 53);
            this.label22.Name = "label22";
            this.label22.Size = new System.Drawing.Size(70, 15);
            this.label22.Text = "End Block:";
            // 
            // cbEndBlockNum
            // 
            this.cbEndBlockNum.FormattingEnabled = true;
            this.cbEndBlockNum.Location = new System.Drawing.Point(400, 50);
            this.cbEndBlockNum.Name = "cbEndBlockNum";
            this.cbEndBlockNum.Size = new System.Drawing.Size(70, 21);
            // 
            // btnReadSingleBlock
            // 
            this.btnReadSingleBlock.Enabled = false;
            this.btnReadSingleBlock.Location = new System.Drawing.Point(8, 79);
            this.btnReadSingleBlock.Name = "btnReadSingleBlock";
            this.btnReadSingleBlock.Size = new System.Drawing.Size(110, 23);
            this.btnReadSingleBlock.Text = "Read Block";
            this.btnReadSingleBlock.Click += new System.EventHandler(this.btnReadSingleBlock_Click);
            // 
            // tbDataReaded
            // 
            this.tbDataReaded.Location = new System.Drawing.Point(125, 80);
            this.tbDataReaded.Name = "tbDataReaded";
            this.tbDataReaded.Size = new System.Drawing.Size(355, 21);
            // 
            // btnWriteSingleBlock
            // 
            this.btnWriteSingleBlock.Enabled = false;
            this.btnWriteSingleBlock.Location = new System.Drawing.Point(8, 109);
            this.btnWriteSingleBlock.Name = "btnWriteSingleBlock";
            this.btnWriteSingleBlock.Size = new System.Drawing.Size(110, 23);
            this.btnWriteSingleBlock.Text = "Write Block";
            this.btnWriteSingleBlock.Click += new System.EventHandler(this.btnWriteSingleBlock_Click);
            // 
            // tbDataToWrite
            // 
            this.tbDataToWrite.Location = new System.Drawing.Point(125, 110);
            this.tbDataToWrite.Name = "tbDataToWrite";
            this.tbDataToWrite.Size = new System.Drawing.Size(355, 21);
            this.tbDataToWrite.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.tbReaderAddr_KeyPress);
            // 
            // btnLcokBlock
            // 
            this.btnLcokBlock.Enabled = false;
            this.btnLcokBlock.Location = new System.Drawing.Point(8, 139);
            this.btnLcokBlock.Name = "btnLcokBlock";
            this.btnLcokBlock.Size = new System.Drawing.Size(110, 23);
            this.btnLcokBlock.Text = "Lock Block";
            this.btnLcokBlock.Click += new System.EventHandler(this.btnLcokBlock_Click);
            // 
            // btnReadMultiBlock
            // 
            this.btnReadMultiBlock.Enabled = false;
            this.btnReadMultiBlock.Location = new System.Drawing.Point(125, 139);
            this.btnReadMultiBlock.Name = "btnReadMultiBlock";
            this.btnReadMultiBlock.Size = new System.Drawing.Size(150, 23);
            this.btnReadMultiBlock.Text = "Read Multiple Blocks";
            this.btnReadMultiBlock.Click += new System.EventHandler(this.btnReadMultiBlock_Click);
            // 
            // gbpAFI
            // 
            this.gbpAFI.Controls.Add(this.label23);
            this.gbpAFI.Controls.Add(this.tbAFI);
            this.gbpAFI.Controls.Add(this.btnWriteAFI);
            this.gbpAFI.Controls.Add(this.btnLockAFI);
            this.gbpAFI.Enabled = false;
            this.gbpAFI.Location = new System.Drawing.Point(495, 500);
            this.gbpAFI.Name = "gbpAFI";
            this.gbpAFI.Size = new System.Drawing.Size(240, 78);
            this.gbpAFI.Text = "AFI";
            // 
            // label23
            // 
            this.label23.Location = new System.Drawing.Point(8, 33);
            this.label23.Name = "label23";
            this.label23.Size = new System.Drawing.Size(45, 15);
            this.label23.Text = "AFI:";
            // 
            // tbAFI
            // 
            this.tbAFI.Location = new System.Drawing.Point(55, 30);
            this.tbAFI.MaxLength = 2;
            this.tbAFI.Name = "tbAFI";
            this.tbAFI.Size = new System.Drawing.Size(40, 21);
            this.tbAFI.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.tbReaderAddr_KeyPress);
            // 
            // btnWriteAFI
            // 
            this.btnWriteAFI.Location = new System.Drawing.Point(105, 18);
            this.btnWriteAFI.Name = "btnWriteAFI";
            this.btnWriteAFI.Size = new System.Drawing.Size(125, 23);
            this.btnWriteAFI.Text = "Write AFI";
            this.btnWriteAFI.Click += new System.EventHandler(this.btnWriteAFI_Click);
            // 
            // btnLockAFI
            // 
            this.btnLockAFI.Location = new System.Drawing.Point(105, 46);
            this.btnLockAFI.Name = "btnLockAFI";
            this.btnLockAFI.Size = new System.Drawing.Size(125, 23);
            this.btnLockAFI.Text = "Lock AFI";
            this.btnLockAFI.Click += new System.EventHandler(this.btnLockAFI_Click);
            // 
            // gbpDSFID
            // 
            this.gbpDSFID.Controls.Add(this.label24);
            this.gbpDSFID.Controls.Add(this.tbDSFID);
            this.gbpDSFID.Controls.Add(this.btnWriteDSFID);
            this.gbpDSFID.Controls.Add(this.btnLockDSFID);
            this.gbpDSFID.Enabled = false;
            this.gbpDSFID.Location = new System.Drawing.Point(745, 500);
            this.gbpDSFID.Name = "gbpDSFID";
            this.gbpDSFID.Size = new System.Drawing.Size(240, 78);
            this.gbpDSFID.Text = "DSFID";
            // 
            // label24
            // 
            this.label24.Location = new System.Drawing.Point(8, 33);
            this.label24.Name = "label24";
            this.label24.Size = new System.Drawing.Size(45, 15);
            this.label24.Text = "DSFID:";
            // 
            // tbDSFID
            // 
            this.tbDSFID.Location = new System.Drawing.Point(55, 30);
            this.tbDSFID.MaxLength = 2;
            this.tbDSFID.Name = "tbDSFID";
            this.tbDSFID.Size = new System.Drawing.Size(40, 21);
            this.tbDSFID.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.tbReaderAddr_KeyPress);
            // 
            // btnWriteDSFID
            // 
            this.btnWriteDSFID.Location = new System.Drawing.Point(105, 18);
            this.btnWriteDSFID.Name = "btnWriteDSFID";
            this.btnWriteDSFID.Size = new System.Drawing.Size(125, 23);
            this.btnWriteDSFID.Text = "Write DSFID";
            this.btnWriteDSFID.Click += new System.EventHandler(this.btnWriteDSFID_Click);
            // 
            // btnLockDSFID
            // 
            this.btnLockDSFID.Location = new System.Drawing.Point(105, 46);
            this.btnLockDSFID.Name = "btnLockDSFID";
            this.btnLockDSFID.Size = new System.Drawing.Size(125, 23);
            this.btnLockDSFID.Text = "Lock DSFID";
            this.btnLockDSFID.Click += new System.EventHandler(this.btnLockDSFID_Click);
            // 
            // gbpOtherCmd
            // 
            this.gbpOtherCmd.Controls.Add(this.btnSelect);
            this.gbpOtherCmd.Controls.Add(this.btnStayQuite);
            this.gbpOtherCmd.Controls.Add(this.btnResetToReady);
            this.gbpOtherCmd.Enabled = false;
            this.gbpOtherCmd.Location = new System.Drawing.Point(495, 582);
            this.gbpOtherCmd.Name = "gbpOtherCmd";
            this.gbpOtherCmd.Size = new System.Drawing.Size(490, 50);
            this.gbpOtherCmd.Text = "Other Commands";
            // 
            // btnSelect
            // 
            this.btnSelect.Location = new System.Drawing.Point(8, 18);
            this.btnSelect.Name = "btnSelect";
            this.btnSelect.Size = new System.Drawing.Size(150, 23);
            this.btnSelect.Text = "Select";
            this.btnSelect.Click += new System.EventHandler(this.btnSelect_Click);
            // 
            // btnStayQuite
            // 
            this.btnStayQuite.Location = new System.Drawing.Point(170, 18);
            this.btnStayQuite.Name = "btnStayQuite";
            this.btnStayQuite.Size = new System.Drawing.Size(150, 23);
            this.btnStayQuite.Text = "Stay Quiet";
            this.btnStayQuite.Click += new System.EventHandler(this.btnStayQuite_Click);
            // 
            // btnResetToReady
            // 
            this.btnResetToReady.Location = new System.Drawing.Point(332, 18);
            this.btnResetToReady.Name = "btnResetToReady";
            this.btnResetToReady.Size = new System.Drawing.Size(150, 23);
            this.btnResetToReady.Text = "Reset To Ready";
            this.btnResetToReady.Click += new System.EventHandler(this.btnResetToReady_Click);
            // 
            // btnStartTestMode
            // 
            this.btnStartTestMode.Location = new System.Drawing.Point(8, 8);
            this.btnStartTestMode.Name = "btnStartTestMode";
            this.btnStartTestMode.Size = new System.Drawing.Size(120, 23);
            this.btnStartTestMode.Text = "Start";
            this.btnStartTestMode.Click += new System.EventHandler(this.btnStartTestMode_Click);
            // 
            // btnStopTestMode
            // 
            this.btnStopTestMode.Enabled = false;
            this.btnStopTestMode.Location = new System.Drawing.Point(135, 8);
            this.btnStopTestMode.Name = "btnStopTestMode";
            this.btnStopTestMode.Size = new System.Drawing.Size(120, 23);
            this.btnStopTestMode.Text = "Stop";
            this.btnStopTestMode.Click += new System.EventHandler(this.btnStopTestMode_Click);
            // 
            // lvTestMode
            // 
            this.lvTestMode.FullRowSelect = true;
            this.lvTestMode.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
                this.listViewCol_Number,
                this.listViewCol_Manufacturer,
                this.listViewCol_UID,
                this.listViewCol_DSFID});
            this.lvTestMode.Location = new System.Drawing.Point(8, 40);
            this.lvTestMode.Name = "lvTestMode";
            this.lvTestMode.Size = new System.Drawing.Size(976, 624);
            this.lvTestMode.UseCompatibleStateImageBehavior = false;
            this.lvTestMode.View = System.Windows.Forms.View.Details;
            // 
            // listViewCol_Number
            // 
            this.listViewCol_Number.Text = "Number";
            this.listViewCol_Number.Width = 80;
            // 
            // listViewCol_Manufacturer
            // 
            this.listViewCol_Manufacturer.Text = "Manufacturer";
            this.listViewCol_Manufacturer.Width = 220;
            // 
            // listViewCol_UID
            // 
            this.listViewCol_UID.Text = "UID";
            this.listViewCol_UID.Width = 220;
            // 
            // listViewCol_DSFID
            // 
            this.listViewCol_DSFID.Text = "DSFID";
            this.listViewCol_DSFID.Width = 80;
            // 
            // gbpScanModeSetting
            // 
            this.gbpScanModeSetting.Controls.Add(this.groupBox23);
            this.gbpScanModeSetting.Controls.Add(this.groupBox24);
            this.gbpScanModeSetting.Controls.Add(this.groupBox25);
            this.gbpScanModeSetting.Controls.Add(this.groupBox26);
            this.gbpScanModeSetting.Controls.Add(this.groupBox27);
            this.gbpScanModeSetting.Controls.Add(this.groupBox28);
            this.gbpScanModeSetting.Controls.Add(this.groupBox29);
            this.gbpScanModeSetting.Controls.Add(this.groupBox30);
            this.gbpScanModeSetting.Controls.Add(this.label31);
            this.gbpScanModeSetting.Controls.Add(this.cbScanModeStartBlock);
            this.gbpScanModeSetting.Controls.Add(this.label32);
            this.gbpScanModeSetting.Controls.Add(this.cbScanModeBlockCount);
            this.gbpScanModeSetting.Controls.Add(this.label34);
            this.gbpScanModeSetting.Controls.Add(this.cbScanModeStartByte);
            this.gbpScanModeSetting.Controls.Add(this.label33);
            this.gbpScanModeSetting.Controls.Add(this.cbScanModeByteCount);
            this.gbpScanModeSetting.Controls.Add(this.label36);
            this.gbpScanModeSetting.Controls.Add(this.cbScanModeSpaceMark);
            this.gbpScanModeSetting.Controls.Add(this.checkBScanModeCoustomSpaceMark);
            this.gbpScanModeSetting.Controls.Add(this.tbScanModeCoustomSpaceMark);
            this.gbpScanModeSetting.Controls.Add(this.label35);
            this.gbpScanModeSetting.Controls.Add(this.cbScanModeEndMark);
            this.gbpScanModeSetting.Controls.Add(this.checkBScanModeCoustomEndMark);
            this.gbpScanModeSetting.Controls.Add(this.tbScanModeCoustomEndMark);
            this.gbpScanModeSetting.Location = new System.Drawing.Point(8, 8);
            this.gbpScanModeSetting.Name = "gbpScanModeSetting";
            this.gbpScanModeSetting.Size = new System.Drawing.Size(976, 236);
            this.gbpScanModeSetting.Text = "Scan Mode Settings";
            // 
            // groupBox23
            // 
            this.groupBox23.Controls.Add(this.rbScanModeWithComAddr);
            this.groupBox23.Controls.Add(this.rbScanModeNoComAddr);
            this.groupBox23.Location = new System.Drawing.Point(8, 18);
            this.groupBox23.Name = "groupBox23";
            this.groupBox23.Size = new System.Drawing.Size(232, 48);
            this.groupBox23.Text = "Reader Address";
            // 
            // rbScanModeWithComAddr
            // 
            this.rbScanModeWithComAddr.Location = new System.Drawing.Point(8, 20);
            this.rbScanModeWithComAddr.Name = "rbScanModeWithComAddr";
            this.rbScanModeWithComAddr.Size = new System.Drawing.Size(114, 20);
            this.rbScanModeWithComAddr.Text = "With Address";
            // 
            // rbScanModeNoComAddr
            // 
            this.rbScanModeNoComAddr.Checked = true;
            this.rbScanModeNoComAddr.Location = new System.Drawing.Point(124, 20);
            this.rbScanModeNoComAddr.Name = "rbScanModeNoComAddr";
            this.rbScanModeNoComAddr.Size = new System.Drawing.Size(104, 20);
            this.rbScanModeNoComAddr.Text = "No Address";
            // 
            // groupBox24
            // 
            this.groupBox24.Controls.Add(this.rbScanModeWithUID);
            this.groupBox24.Controls.Add(this.rbScanModeNoUID);
            this.groupBox24.Location = new System.Drawing.Point(248, 18);
            this.groupBox24.Name = "groupBox24";
            this.groupBox24.Size = new System.Drawing.Size(232, 48);
            this.groupBox24.Text = "UID";
            // 
            // rbScanModeWithUID
            // 
            this.rbScanModeWithUID.Checked = true;
            this.rbScanModeWithUID.Location = new System.Drawing.Point(8, 20);
            this.rbScanModeWithUID.Name = "rbScanModeWithUID";
            this.rbScanModeWithUID.Size = new System.Drawing.Size(114, 20);
            this.rbScanModeWithUID.Text = "With UID";
            // 
            // rbScanModeNoUID
            // 
            this.rbScanModeNoUID.Location = new System.Drawing.Point(124, 20);
            this.rbScanModeNoUID.Name = "rbScanModeNoUID";
            this.rbScanModeNoUID.Size = new System.Drawing.Size(104, 20);
            this.rbScanModeNoUID.Text = "No UID";
            // 
            // groupBox25
            // 
            this.groupBox25.Controls.Add(this.rbScanModeIncludeSpecifyBlock);
            this.groupBox25.Controls.Add(this.rbScanModeExcludeSpecifyBlock);
            this.groupBox25.Location = new System.Drawing.Point(488, 18);
            this.groupBox25.Name = "groupBox25";
            this.groupBox25.Size = new System.Drawing.Size(232, 48);
            this.groupBox25.Text = "Block Data";
            // 
            // rbScanModeIncludeSpecifyBlock
            // 
            this.rbScanModeIncludeSpecifyBlock.Location = new System.Drawing.Point(8, 20);
            this.rbScanModeIncludeSpecifyBlock.Name = "rbScanModeIncludeSpecifyBlock";
            this.rbScanModeIncludeSpecifyBlock.Size = new System.Drawing.Size(114, 20);
            this.rbScanModeIncludeSpecifyBlock.Text = "With Block Data";
            // 
            // rbScanModeExcludeSpecifyBlock
            // 
            this.rbScanModeExcludeSpecifyBlock.Checked = true;
            this.rbScanModeExcludeSpecifyBlock.Location = new System.Drawing.Point(124, 20);
            this.rbScanModeExcludeSpecifyBlock.Name = "rbScanModeExcludeSpecifyBlock";
            this.rbScanModeExcludeSpecifyBlock.Size = new System.Drawing.Size(104, 20);
            this.rbScanModeExcludeSpecifyBlock.Text = "No Block Data";
            // 
            // groupBox26
            // 
            this.groupBox26.Controls.Add(this.rbScanModeWithSecWord);
            this.groupBox26.Controls.Add(this.rbScanModeNoSecWord);
            this.groupBox26.Location = new System.Drawing.Point(728, 18);
            this.groupBox26.Name = "groupBox26";
            this.groupBox26.Size = new System.Drawing.Size(232, 48);
            this.groupBox26.Text = "Security Word";
            // 
            // rbScanModeWithSecWord
            // 
            this.rbScanModeWithSecWord.Location = new System.Drawing.Point(8, 20);
            this.rbScanModeWithSecWord.Name = "rbScanModeWithSecWord";
            this.rbScanModeWithSecWord.Size = new System.Drawing.Size(114, 20);
            this.rbScanModeWithSecWord.Text = "With Sec. Word";
            // 
            // rbScanModeNoSecWord
            // 
            this.rbScanModeNoSecWord.Checked = true;
            this.rbScanModeNoSecWord.Location = new System.Drawing.Point(124, 20);
            this.rbScanModeNoSecWord.Name = "rbScanModeNoSecWord";
            this.rbScanModeNoSecWord.Size = new System.Drawing.Size(104, 20);
            this.rbScanModeNoSecWord.Text = "No Sec. Word";
            // 
            // groupBox27
            // 
            this.groupBox27.Controls.Add(this.rbScanModeHex);
            this.groupBox27.Controls.Add(this.rbScanModeAscii);
            this.groupBox27.Location = new System.Drawing.Point(8, 70);
            this.groupBox27.Name = "groupBox27";
            this.groupBox27.Size = new System.Drawing.Size(232, 48);
            this.groupBox27.Text = "Format";
            // 
            // rbScanModeHex
            // 
            this.rbScanModeHex.Checked = true;
            this.rbScanModeHex.Location = new System.Drawing.Point(8, 20);
            this.rbScanModeHex.Name = "rbScanModeHex";
            this.rbScanModeHex.Size = new System.Drawing.Size(114, 20);
            this.rbScanModeHex.Text = "Hex";
            // 
            // rbScanModeAscii
            // 
            this.rbScanModeAscii.Location = new System.Drawing.Point(124, 20);
            this.rbScanModeAscii.Name = "rbScanModeAscii";
            this.rbScanModeAscii.Size = new System.Drawing.Size(104, 20);
            this.rbScanModeAscii.Text = "ASCII";
            // 
            // groupBox28
            // 
            this.groupBox28.Controls.Add(this.rbScanModeSwitchRF);
            this.groupBox28.Controls.Add(this.rbScanModeNotSwitchRF);
            this.groupBox28.Location = new System.Drawing.Point(248, 70);
            this.groupBox28.Name = "groupBox28";
            this.groupBox28.Size = new System.Drawing.Size(232, 48);
            this.groupBox28.Text = "RF";
            // 
            // rbScanModeSwitchRF
            // 
            this.rbScanModeSwitchRF.Location = new System.Drawing.Point(8, 20);
            this.rbScanModeSwitchRF.Name = "rbScanModeSwitchRF";
            this.rbScanModeSwitchRF.Size = new System.Drawing.Size(114, 20);
            this.rbScanModeSwitchRF.Text = "Switch RF";
            // 
            // rbScanModeNotSwitchRF
            // 
            this.rbScanModeNotSwitchRF.Checked = true;
            this.rbScanModeNotSwitchRF.Location = new System.Drawing.Point(124, 20);
            this.rbScanModeNotSwitchRF.Name = "rbScanModeNotSwitchRF";
            this.rbScanModeNotSwitchRF.Size = new System.Drawing.Size(104, 20);
            this.rbScanModeNotSwitchRF.Text = "Not Switch RF";
            // 
            // groupBox29
            // 
            this.groupBox29.Controls.Add(this.rbScanModeBuzzerOn);
            this.groupBox29.Controls.Add(this.rbScanModeBuzzerOff);
            this.groupBox29.Location = new System.Drawing.Point(488, 70);
            this.groupBox29.Name = "groupBox29";
            this.groupBox29.Size = new System.Drawing.Size(232, 48);
            this.groupBox29.Text = "Buzzer";
            // 
            // rbScanModeBuzzerOn
            // 
            this.rbScanModeBuzzerOn.Location = new System.Drawing.Point(8, 20);
            this.rbScanModeBuzzerOn.Name = "rbScanModeBuzzerOn";
            this.rbScanModeBuzzerOn.Size = new System.Drawing.Size(114, 20);
            this.rbScanModeBuzzerOn.Text = "Buzzer On";
            // 
            // rbScanModeBuzzerOff
            // 
            this.rbScanModeBuzzerOff.Checked = true;
            this.rbScanModeBuzzerOff.Location = new System.Drawing.Point(124, 20);
            this.rbScanModeBuzzerOff.Name = "rbScanModeBuzzerOff";
            this.rbScanModeBuzzerOff.Size = new System.Drawing.Size(104, 20);
            this.rbScanModeBuzzerOff.Text = "Buzzer Off";
            // 
            // groupBox30
            // 
            this.groupBox30.Controls.Add(this.rbScanModeLedFlicker);
            this.groupBox30.Controls.Add(this.rbScanModeLedNoFlicker);
            this.groupBox30.Location = new System.Drawing.Point(728, 70);
            this.groupBox30.Name = "groupBox30";
            this.groupBox30.Size = new System.Drawing.Size(232, 48);
            this.groupBox30.Text = "LED";
            // 
            // rbScanModeLedFlicker
            // 
            this.rbScanModeLedFlicker.Location = new System.Drawing.Point(8, 20);
            this.rbScanModeLedFlicker.Name = "rbScanModeLedFlicker";
            this.rbScanModeLedFlicker.Size = new System.Drawing.Size(114, 20);
            this.rbScanModeLedFlicker.Text = "LED Flicker";
            // 
            // rbScanModeLedNoFlicker
            // 
            this.rbScanModeLedNoFlicker.Checked = true;
            this.rbScanModeLedNoFlicker.Location = new System.Drawing.Point(124, 20);
            this.rbScanModeLedNoFlicker.Name = "rbScanModeLedNoFlicker";
            this.rbScanModeLedNoFlicker.Size = new System.Drawing.Size(104, 20);
            this.rbScanModeLedNoFlicker.Text = "LED No Flicker";
            // 
            // label31
            // 
            this.label31.Location = new System.Drawing.Point(16, 132);
            this.label31.Name = "label31";
            this.label31.Size = new System.Drawing.Size(80, 15);
            this.label31.Text = "Start Block:";
            // 
            // cbScanModeStartBlock
            // 
            this.cbScanModeStartBlock.FormattingEnabled = true;
            for (int i = 0; i <= 255; i++)
            {
                this.cbScanModeStartBlock.Items.Add(i.ToString());
            }
            this.cbScanModeStartBlock.Location = new System.Drawing.Point(98, 129);
            this.cbScanModeStartBlock.Name = "cbScanModeStartBlock";
            this.cbScanModeStartBlock.Size = new System.Drawing.Size(60, 21);
            this.cbScanModeStartBlock.SelectedIndex = 0;
            // 
            // label32
            // 
            this.label32.Location = new System.Drawing.Point(256, 132);
            this.label32.Name = "label32";
            this.label32.Size = new System.Drawing.Size(80, 15);
            this.label32.Text = "Block Count:";
            // 
            // cbScanModeBlockCount
            // 
            this.cbScanModeBlockCount.FormattingEnabled = true;
            for (int i = 0; i <= 255; i++)
            {
                this.cbScanModeBlockCount.Items.Add(i.ToString());
            }
            this.cbScanModeBlockCount.Location = new System.Drawing.Point(338, 129);
            this.cbScanModeBlockCount.Name = "cbScanModeBlockCount";
            this.cbScanModeBlockCount.Size = new System.Drawing.Size(60, 21);
            this.cbScanModeBlockCount.SelectedIndex = 1;
            // 
            // label34
            // 
            this.label34.Location = new System.Drawing.Point(496, 132);
            this.label34.Name = "label34";
            this.label34.Size = new System.Drawing.Size(80, 15);
            this.label34.Text = "Start Byte:";
            // 
            // cbScanModeStartByte
            // 
            this.cbScanModeStartByte.FormattingEnabled = true;
            for (int i = 0; i <= 255; i++)
            {
                this.cbScanModeStartByte.Items.Add(i.ToString());
            }
            this.cbScanModeStartByte.Location = new System.Drawing.Point(578, 129);
            this.cbScanModeStartByte.Name = "cbScanModeStartByte";
            this.cbScanModeStartByte.Size = new System.Drawing.Size(60, 21);
            this.cbScanModeStartByte.SelectedIndex = 0;
            // 
            // label33
            // 
            this.label33.Location = new System.Drawing.Point(736, 132);
            this.label33.Name = "label33";
            this.label33.Size = new System.Drawing.Size(80, 15);
            this.label33.Text = "Byte Count:";
            // 
            // cbScanModeByteCount
            // 
            this.cbScanModeByteCount.FormattingEnabled = true;
            for (int i = 0; i <= 255; i++)
            {
                this.cbScanModeByteCount.Items.Add(i.ToString());
            }
            this.cbScanModeByteCount.Location = new System.Drawing.Point(818, 129);
            this.cbScanModeByteCount.Name = "cbScanModeByteCount";
            this.cbScanModeByteCount.Size = new System.Drawing.Size(60, 21);
            this.cbScanModeByteCount.SelectedIndex = 1;
            // 
            // label36
            // 
            this.label36.Location = new System.Drawing.Point(16, 170);
            this.label36.Name = "label36";
            this.label36.Size = new System.Drawing.Size(80, 15);
            this.label36.Text = "Space Mark:";
            // 
            // cbScanModeSpaceMark
            // 
            this.cbScanModeSpaceMark.FormattingEnabled = true;
            this.cbScanModeSpaceMark.Items.AddRange(new object[] {
                "Space",
                "Comma",
                "Semicolon",
                "Colon",
                "Tab",
                "Minus"});
            this.cbScanModeSpaceMark.Location = new System.Drawing.Point(98, 167);
            this.cbScanModeSpaceMark.Name = "cbScanModeSpaceMark";
            this.cbScanModeSpaceMark.Size = new System.Drawing.Size(100, 21);
            this.cbScanModeSpaceMark.SelectedIndex = 0;
            // 
            // checkBScanModeCoustomSpaceMark
            // 
            this.checkBScanModeCoustomSpaceMark.Location = new System.Drawing.Point(256, 168);
            this.checkBScanModeCoustomSpaceMark.Name = "checkBScanModeCoustomSpaceMark";
            this.checkBScanModeCoustomSpaceMark.Size = new System.Drawing.Size(150, 20);
            this.checkBScanModeCoustomSpaceMark.Text = "Custom (decimal):";
            // 
            // tbScanModeCoustomSpaceMark
            // 
            this.tbScanModeCoustomSpaceMark.Location = new System.Drawing.Point(410, 167);
            this.tbScanModeCoustomSpaceMark.Name = "tbScanModeCoustomSpaceMark";
            this.tbScanModeCoustomSpaceMark.Size = new System.Drawing.Size(50, 21);
            // 
            // label35
            // 
            this.label35.Location = new System.Drawing.Point(16, 202);
            this.label35.Name = "label35";
            this.label35.Size = new System.Drawing.Size(80, 15);
            this.label35.Text = "End Mark:";
            // 
            // cbScanModeEndMark
            // 
            this.cbScanModeEndMark.FormattingEnabled = true;
            this.cbScanModeEndMark.Items.AddRange(new object[] {
                "CR LF",
                "CR",
                "LF",
                "Tab",
                "Space",
                "Semicolon"});
            this.cbScanModeEndMark.Location = new System.Drawing.Point(98, 199);
            this.cbScanModeEndMark.Name = "cbScanModeEndMark";
            this.cbScanModeEndMark.Size = new System.Drawing.Size(100, 21);
            this.cbScanModeEndMark.SelectedIndex = 0;
            // 
            // checkBScanModeCoustomEndMark
            // 
            this.checkBScanModeCoustomEndMark.Location = new System.Drawing.Point(256, 200);
            this.checkBScanModeCoustomEndMark.Name = "checkBScanModeCoustomEndMark";
            this.checkBScanModeCoustomEndMark.Size = new System.Drawing.Size(150, 20);
            this.checkBScanModeCoustomEndMark.Text = "Custom (decimal):";
            // 
            // tbScanModeCoustomEndMark
            // 
            this.tbScanModeCoustomEndMark.Location = new System.Drawing.Point(410, 199);
            this.tbScanModeCoustomEndMark.Name = "tbScanModeCoustomEndMark";
            this.tbScanModeCoustomEndMark.Size = new System.Drawing.Size(50, 21);
            // 
            // btnStartScanMode
            // 
            this.btnStartScanMode.Location = new System.Drawing.Point(8, 252);
            this.btnStartScanMode.Name = "btnStartScanMode";
            this.btnStartScanMode.Size = new System.Drawing.Size(110, 23);
            this.btnStartScanMode.Text = "Start";
            this.btnStartScanMode.Click += new System.EventHandler(this.btnStartScanMode_Click);
            // 
            // btnStopScanMode
            // 
            this.btnStopScanMode.Enabled = false;
            this.btnStopScanMode.Location = new System.Drawing.Point(125, 252);
            this.btnStopScanMode.Name = "btnStopScanMode";
            this.btnStopScanMode.Size = new System.Drawing.Size(110, 23);
            this.btnStopScanMode.Text = "Stop";
            this.btnStopScanMode.Click += new System.EventHandler(this.btnStartScanMode_Click);
            // 
            // btnDisplayOn
            // 
            this.btnDisplayOn.Enabled = false;
            this.btnDisplayOn.Location = new System.Drawing.Point(242, 252);
            this.btnDisplayOn.Name = "btnDisplayOn";
            this.btnDisplayOn.Size = new System.Drawing.Size(110, 23);
            this.btnDisplayOn.Text = "Display On";
            this.btnDisplayOn.Click += new System.EventHandler(this.btnDisplayOn_Click);
            // 
            // btnDisplayOff
            // 
            this.btnDisplayOff.Enabled = false;
            this.btnDisplayOff.Location = new System.Drawing.Point(359, 252);
            this.btnDisplayOff.Name = "btnDisplayOff";
            this.btnDisplayOff.Size = new System.Drawing.Size(110, 23);
            this.btnDisplayOff.Text = "Display Off";
            this.btnDisplayOff.Click += new System.EventHandler(this.btnDisplayOff_Click);
            // 
            // btnCleanScanModeData
            // 
            this.btnCleanScanModeData.Location = new System.Drawing.Point(476, 252);
            this.btnCleanScanModeData.Name = "btnCleanScanModeData";
            this.btnCleanScanModeData.Size = new System.Drawing.Size(110, 23);
            this.btnCleanScanModeData.Text = "Clear";
            this.btnCleanScanModeData.Click += new System.EventHandler(this.btnCleanScanModeData_Click);
            // 
            // tbScanModeData
            // 
            this.tbScanModeData.Location = new System.Drawing.Point(8, 284);
            this.tbScanModeData.Multiline = true;
            this.tbScanModeData.Name = "tbScanModeData";
            this.tbScanModeData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical;
            this.tbScanModeData.Size = new System.Drawing.Size(976, 380);
            // 
            // gbpTransparentRead
            // 
            this.gbpTransparentRead.Controls.Add(this.Label8);
            this.gbpTransparentRead.Controls.Add(this.tbCmdTramsparentRead);
            this.gbpTransparentRead.Controls.Add(this.btnTransparentRead);
            this.gbpTransparentRead.Controls.Add(this.Label9);
            this.gbpTransparentRead.Controls.Add(this.tbResponeTramsparentRead);
            this.gbpTransparentRead.Controls.Add(this.Label46);
            this.gbpTransparentRead.Location = new System.Drawing.Point(8, 8);
            this.gbpTransparentRead.Name = "gbpTransparentRead";
            this.gbpTransparentRead.Size = new System.Drawing.Size(976, 110);
            this.gbpTransparentRead.Text = "Transparent Read";
            // 
            // Label8
            // 
            this.Label8.Location = new System.Drawing.Point(8, 23);
            this.Label8.Name = "Label8";
            this.Label8.Size = new System.Drawing.Size(70, 15);
            this.Label8.Text = "Command:";
            // 
            // tbCmdTramsparentRead
            // 
            this.tbCmdTramsparentRead.Location = new System.Drawing.Point(80, 20);
            this.tbCmdTramsparentRead.Name = "tbCmdTramsparentRead";
            this.tbCmdTramsparentRead.Size = new System.Drawing.Size(760, 21);
            this.tbCmdTramsparentRead.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.tbCmdTramsparentRead_KeyPress);
            // 
            // btnTransparentRead
            // 
            this.btnTransparentRead.Location = new System.Drawing.Point(852, 19);
            this.btnTransparentRead.Name = "btnTransparentRead";
            this.btnTransparentRead.Size = new System.Drawing.Size(110, 23);
            this.btnTransparentRead.Text = "Send";
            this.btnTransparentRead.Click += new System.EventHandler(this.btnTransparentRead_Click);
            // 
            // Label9
            // 
            this.Label9.Location = new System.Drawing.Point(8, 53);
            this.Label9.Name = "Label9";
            this.Label9.Size = new System.Drawing.Size(70, 15);
            this.Label9.Text = "Response:";
            // 
            // tbResponeTramsparentRead
            // 
            this.tbResponeTramsparentRead.Location = new System.Drawing.Point(80, 50);
            this.tbResponeTramsparentRead.Name = "tbResponeTramsparentRead";
            this.tbResponeTramsparentRead.Size = new System.Drawing.Size(760, 21);
            // 
            // Label46
            // 
            this.Label46.Location = new System.Drawing.Point(80, 80);
            this.Label46.Name = "Label46";
            this.Label46.Size = new System.Drawing.Size(300, 15);
            this.Label46.Text = "Hex bytes, spaces allowed";
            // 
            // gbpTransparentWrite
            // 
            this.gbpTransparentWrite.Controls.Add(this.Label53);
            this.gbpTransparentWrite.Controls.Add(this.tbCmdTramsparentWrite);
            this.gbpTransparentWrite.Controls.Add(this.btnTransparentWrite);
            this.gbpTransparentWrite.Controls.Add(this.Label54);
            this.gbpTransparentWrite.Controls.Add(this.tbResponeTramsparentWrite);
            this.gbpTransparentWrite.Controls.Add(this.Label50);
            this.gbpTransparentWrite.Location = new System.Drawing.Point(8, 124);
            this.gbpTransparentWrite.Name = "gbpTransparentWrite";
            this.gbpTransparentWrite.Size = new System.Drawing.Size(976, 110);
            this.gbpTransparentWrite.Text = "Transparent Write";
            // 
            // Label53
            // 
            this.Label53.Location = new System.Drawing.Point(8, 23);
            this.Label53.Name = "Label53";
            this.Label53.Size = new System.Drawing.Size(70, 15);
            this.Label53.Text = "Command:";
            // 
            // tbCmdTramsparentWrite
            // 
            this.tbCmdTramsparentWrite.Location = new System.Drawing.Point(80, 20);
            this.tbCmdTramsparentWrite.Name = "tbCmdTramsparentWrite";
            this.tbCmdTramsparentWrite.Size = new System.Drawing.Size(760, 21);
            this.tbCmdTramsparentWrite.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.tbCmdTramsparentRead_KeyPress);
            // 
            // btnTransparentWrite
            // 
            this.btnTransparentWrite.Location = new System.Drawing.Point(852, 19);
            this.btnTransparentWrite.Name = "btnTransparentWrite";
            this.btnTransparentWrite.Size = new System.Drawing.Size(110, 23);
            this.btnTransparentWrite.Text = "Send";
            this.btnTransparentWrite.Click += new System.EventHandler(this.btnTransparentWrite_Click);
            // 
            // Label54
            // 
            this.Label54.Location = new System.Drawing.Point(8, 53);
            this.Label54.Name = "Label54";
            this.Label54.Size = new System.Drawing.Size(70, 15);
            this.Label54.Text = "Response:";
            // 
            // tbResponeTramsparentWrite
            // 
            this.tbResponeTramsparentWrite.Location = new System.Drawing.Point(80, 50);
            this.tbResponeTramsparentWrite.Name = "tbResponeTramsparentWrite";
            this.tbResponeTramsparentWrite.Size = new System.Drawing.Size(760, 21);
            // 
            // Label50
            // 
            this.Label50.Location = new System.Drawing.Point(80, 80);
            this.Label50.Name = "Label50";
            this.Label50.Size = new System.Drawing.Size(300, 15);
            this.Label50.Text = "Hex bytes, spaces allowed";
            // 
            // gbpSpecifyRsptimeTransparentCmd
            // 
            this.gbpSpecifyRsptimeTransparentCmd.Controls.Add(this.Label10);
            this.gbpSpecifyRsptimeTransparentCmd.Controls.Add(this.tbCmdTransparentSpecifyResponeTime);
            this.gbpSpecifyRsptimeTransparentCmd.Controls.Add(this.btnTransparentSpecifyResponeTime);
            this.gbpSpecifyRsptimeTransparentCmd.Controls.Add(this.Label11);
            this.gbpSpecifyRsptimeTransparentCmd.Controls.Add(this.tbResponeTransparentSpecifyResponeTime);
            this.gbpSpecifyRsptimeTransparentCmd.Controls.Add(this.Label51);
            this.gbpSpecifyRsptimeTransparentCmd.Location = new System.Drawing.Point(8, 240);
            this.gbpSpecifyRsptimeTransparentCmd.Name = "gbpSpecifyRsptimeTransparentCmd";
            this.gbpSpecifyRsptimeTransparentCmd.Size = new System.Drawing.Size(976, 110);
            this.gbpSpecifyRsptimeTransparentCmd.Text = "Transparent Command With Response Time";
            // 
            // Label10
            // 
            this.Label10.Location = new System.Drawing.Point(8, 23);
            this.Label10.Name = "Label10";
            this.Label10.Size = new System.Drawing.Size(70, 15);
            this.Label10.Text = "Command:";
            // 
            // tbCmdTransparentSpecifyResponeTime
            // 
            this.tbCmdTransparentSpecifyResponeTime.Location = new System.Drawing.Point(80, 20);
            this.tbCmdTransparentSpecifyResponeTime.Name = "tbCmdTransparentSpecifyResponeTime";
            this.tbCmdTransparentSpecifyResponeTime.Size = new System.Drawing.Size(760, 21);
            this.tbCmdTransparentSpecifyResponeTime.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.tbCmdTramsparentRead_KeyPress);
            // 
            // btnTransparentSpecifyResponeTime
            // 
            this.btnTransparentSpecifyResponeTime.Location = new System.Drawing.Point(852, 19);
            this.btnTransparentSpecifyResponeTime.Name = "btnTransparentSpecifyResponeTime";
            this.btnTransparentSpecifyResponeTime.Size = new System.Drawing.Size(110, 23);
            this.btnTransparentSpecifyResponeTime.Text = "Send";
            this.btnTransparentSpecifyResponeTime.Click += new System.EventHandler(this.btnTransparentSpecifyResponeTime_Click);
            // 
            // Label11
            // 
            this.Label11.Location = new System.Drawing.Point(8, 53);
            this.Label11.Name = "Label11";
            this.Label11.Size = new System.Drawing.Size(70, 15);
            this.Label11.Text = "Response:";
            // 
            // tbResponeTransparentSpecifyResponeTime
            // 
            this.tbResponeTransparentSpecifyResponeTime.Location = new System.Drawing.Point(80, 50);
            this.tbResponeTransparentSpecifyResponeTime.Name = "tbResponeTransparentSpecifyResponeTime";
            this.tbResponeTransparentSpecifyResponeTime.Size = new System.Drawing.Size(760, 21);
            // 
            // Label51
            // 
            this.Label51.Location = new System.Drawing.Point(80, 80);
            this.Label51.Name = "Label51";
            this.Label51.Size = new System.Drawing.Size(300, 15);
            this.Label51.Text = "Hex bytes, spaces allowed";
            // 
            // Label52
            // 
            this.Label52.Location = new System.Drawing.Point(8, 360);
            this.Label52.Name = "Label52";
            this.Label52.Size = new System.Drawing.Size(400, 15);
            this.Label52.Text = "Commands and responses are shown in hex.";
            // 
            // gbpRFSwitch2
            // 
            this.gbpRFSwitch2.Controls.Add(this.button2);
            this.gbpRFSwitch2.Controls.Add(this.button1);
            this.gbpRFSwitch2.Location = new System.Drawing.Point(8, 8);
            this.gbpRFSwitch2.Name = "gbpRFSwitch2";
            this.gbpRFSwitch2.Size = new System.Drawing.Size(240, 50);
            this.gbpRFSwitch2.Text = "RF";
            // 
            // button2
            // 
            this.button2.Location = new System.Drawing.Point(8, 18);
            this.button2.Name = "button2";
            this.button2.Size = new System.Drawing.Size(105, 23);
            this.button2.Text = "Open RF";
            this.button2.Click += new System.EventHandler(this.btnOpenRF_Click);
            // 
            // button1
            // 
            this.button1.Location = new System.Drawing.Point(125, 18);
            this.button1.Name = "button1";
            this.button1.Size = new System.Drawing.Size(105, 23);
            this.button1.Text = "Close RF";
            this.button1.Click += new System.EventHandler(this.btnCloseRF_Click);
            // 
            // gbpUserBlockLength
            // 
            this.gbpUserBlockLength.Controls.Add(this.label37);
            this.gbpUserBlockLength.Controls.Add(this.cbUserBlockSizeSet);
            this.gbpUserBlockLength.Controls.Add(this.btnSetUserBlockSize);
            this.gbpUserBlockLength.Controls.Add(this.label38);
            this.gbpUserBlockLength.Controls.Add(this.tbUserBlockSizeGet);
            this.gbpUserBlockLength.Controls.Add(this.btnGetUserBlockSize);
            this.gbpUserBlockLength.Location = new System.Drawing.Point(8, 64);
            this.gbpUserBlockLength.Name = "gbpUserBlockLength";
            this.gbpUserBlockLength.Size = new System.Drawing.Size(240, 80);
            this.gbpUserBlockLength.Text = "Block Length";
            // 
            // label37
            // 
            this.label37.Location = new System.Drawing.Point(8, 22);
            this.label37.Name = "label37";
            this.label37.Size = new System.Drawing.Size(50, 15);
            this.label37.Text = "Set:";
            // 
            // cbUserBlockSizeSet
            // 
            this.cbUserBlockSizeSet.FormattingEnabled = true;
            for (int i = 1; i <= 8; i++)
            {
                this.cbUserBlockSizeSet.Items.Add(i.ToString());
            }
            this.cbUserBlockSizeSet.Location = new System.Drawing.Point(60, 19);
            this.cbUserBlockSizeSet.Name = "cbUserBlockSizeSet";
            this.cbUserBlockSizeSet.Size = new System.Drawing.Size(50, 21);
            this.cbUserBlockSizeSet.SelectedIndex = 3;
            // 
            // btnSetUserBlockSize
            // 
            this.btnSetUserBlockSize.Location = new System.Drawing.Point(125, 18);
            this.btnSetUserBlockSize.Name = "btnSetUserBlockSize";
            this.btnSetUserBlockSize.Size = new System.Drawing.Size(105, 23);
            this.btnSetUserBlockSize.Text = "Set Length";
            this.btnSetUserBlockSize.Click += new System.EventHandler(this.btnSetUserBlockSize_Click);
            // 
            // label38
            // 
            this.label38.Location = new System.Drawing.Point(8, 50);
            this.label38.Name = "label38";
            this.label38.Size = new System.Drawing.Size(50, 15);
            this.label38.Text = "Current:";
            // 
            // tbUserBlockSizeGet
            // 
            this.tbUserBlockSizeGet.Location = new System.Drawing.Point(60, 47);
            this.tbUserBlockSizeGet.Name = "tbUserBlockSizeGet";
            this.tbUserBlockSizeGet.Size = new System.Drawing.Size(50, 21);
            // 
            // btnGetUserBlockSize
            // 
            this.btnGetUserBlockSize.Location = new System.Drawing.Point(125, 46);
            this.btnGetUserBlockSize.Name = "btnGetUserBlockSize";
            this.btnGetUserBlockSize.Size = new System.Drawing.Size(105, 23);
            this.btnGetUserBlockSize.Text = "Get Length";
            this.btnGetUserBlockSize.Click += new System.EventHandler(this.btnGetUserBlockSize_Click);
            // 
            // gbpInventory
            // 
            this.gbpInventory.Controls.Add(this.label39);
            this.gbpInventory.Controls.Add(this.panel1);
            this.gbpInventory.Controls.Add(this.label40);
            this.gbpInventory.Controls.Add(this.panel2);
            this.gbpInventory.Controls.Add(this.label49);
            this.gbpInventory.Controls.Add(this.tbUserAFI);
            this.gbpInventory.Controls.Add(this.label42);
            this.gbpInventory.Location = new System.Drawing.Point(256, 8);
            this.gbpInventory.Name = "gbpInventory";
            this.gbpInventory.Size = new System.Drawing.Size(728, 136);
            this.gbpInventory.Text = "Inventory";
            // 
            // label39
            // 
            this.label39.Location = new System.Drawing.Point(8, 27);
            this.label39.Name = "label39";
            this.label39.Size = new System.Drawing.Size(70, 15);
            this.label39.Text = "No AFI:";
            // 
            // panel1
            // 
            this.panel1.Controls.Add(this.btnUserInventoryNoAFI);
            this.panel1.Controls.Add(this.btnUserNewInventoryScanNoAFI);
            this.panel1.Controls.Add(this.btnUserContinueInventoryScanNoAFI);
            this.panel1.Location = new System.Drawing.Point(80, 18);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(640, 32);
            // 
            // btnUserInventoryNoAFI
            // 
            this.btnUserInventoryNoAFI.Location = new System.Drawing.Point(0, 4);
            this.btnUserInventoryNoAFI.Name = "btnUserInventoryNoAFI";
            this.btnUserInventoryNoAFI.Size = new System.Drawing.Size(200, 23);
            this.btnUserInventoryNoAFI.Text = "Inventory";
            this.btnUserInventoryNoAFI.Click += new System.EventHandler(this.btnInventoryNoAFI_Click);
            // 
            // btnUserNewInventoryScanNoAFI
            // 
            this.btnUserNewInventoryScanNoAFI.Location = new System.Drawing.Point(210, 4);
            this.btnUserNewInventoryScanNoAFI.Name = "btnUserNewInventoryScanNoAFI";
            this.btnUserNewInventoryScanNoAFI.Size = new System.Drawing.Size(200, 23);
            this.btnUserNewInventoryScanNoAFI.Text = "New Scan";
            this.btnUserNewInventoryScanNoAFI.Click += new System.EventHandler(this.btnUserNewInventoryScanNoAFI_Click);
            // 
            // btnUserContinueInventoryScanNoAFI
            // 
            this.btnUserContinueInventoryScanNoAFI.Location = new System.Drawing.Point(420, 4);
            this.btnUserContinueInventoryScanNoAFI.Name = "btnUserContinueInventoryScanNoAFI";
            this.btnUserContinueInventoryScanNoAFI.Size = new System.Drawing.Size(200, 23);
            this.btnUserContinueInventoryScanNoAFI.Text = "Continue Scan";
            this.btnUserContinueInventoryScanNoAFI.Click += new System.EventHandler(this.btnUserNewInventoryScanNoAFI_Click);
            // 
            // label40
            // 
            this.label40.Location = new System.Drawing.Point(8, 63);
            this.label40.Name = "label40";
            this.label40.Size = new System.Drawing.Size(70, 15);
            this.label40.Text = "With AFI:";
            // 
            // panel2
            // 
            this.panel2.Controls.Add(this.btnUserInventoryWithAFI);
            this.panel2.Controls.Add(this.btnUserNewInventoryScanWithAFI);
            this.panel2.Controls.Add(this.btnUserContinueInventoryScanWithAFI);
            this.panel2.Location = new System.Drawing.Point(80, 54);
            this.panel2.Name = "panel2";
            this.panel2.Size = new System.Drawing.Size(640, 32);
            // 
            // btnUserInventoryWithAFI
            // 
            this.btnUserInventoryWithAFI.Location = new System.Drawing.Point(0, 4);
            this.btnUserInventoryWithAFI.Name = "btnUserInventoryWithAFI";
            this.btnUserInventoryWithAFI.Size = new System.Drawing.Size(200, 23);
            this.btnUserInventoryWithAFI.Text = "Inventory With AFI";
            this.btnUserInventoryWithAFI.Click += new System.EventHandler(this.btnInventoryNoAFI_Click);
            // 
            // btnUserNewInventoryScanWithAFI
            // 
            this.btnUserNewInventoryScanWithAFI.Location = new System.Drawing.Point(210, 4);
            this.btnUserNewInventoryScanWithAFI.Name = "btnUserNewInventoryScanWithAFI";
            this.btnUserNewInventoryScanWithAFI.Size = new System.Drawing.Size(200, 23);
            this.btnUserNewInventoryScanWithAFI.Text = "New Scan With AFI";
            this.btnUserNewInventoryScanWithAFI.Click += new System.EventHandler(this.btnUserNewInventoryScanNoAFI_Click);
            // 
            // btnUserContinueInventoryScanWithAFI
            // 
            this.btnUserContinueInventoryScanWithAFI.Location = new System.Drawing.Point(420, 4);
            this.btnUserContinueInventoryScanWithAFI.Name = "btnUserContinueInventoryScanWithAFI";
            this.btnUserContinueInventoryScanWithAFI.Size = new System.Drawing.Size(200, 23);
            this.btnUserContinueInventoryScanWithAFI.Text = "Continue Scan With AFI";
            this.btnUserContinueInventoryScanWithAFI.Click += new System.EventHandler(this.btnUserNewInventoryScanNoAFI_Click);
            // 
            // label49
            // 
            this.label49.Location = new System.Drawing.Point(8, 101);
            this.label49.Name = "label49";
            this.label49.Size = new System.Drawing.Size(70, 15);
            this.label49.Text = "AFI:";
            // 
            // tbUserAFI
            // 
            this.tbUserAFI.Location = new System.Drawing.Point(80, 98);
            this.tbUserAFI.MaxLength = 2;
            this.tbUserAFI.Name = "tbUserAFI";
            this.tbUserAFI.Size = new System.Drawing.Size(40, 21);
            this.tbUserAFI.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.tbReaderAddr_KeyPress);
            // 
            // label42
            // 
            this.label42.Location = new System.Drawing.Point(125, 101);
            this.label42.Name = "label42";
            this.label42.Size = new System.Drawing.Size(60, 15);
            this.label42.Text = "(hex)";
            // 
            // gbpUserBlockOperation
            // 
            this.gbpUserBlockOperation.Controls.Add(this.label41);
            this.gbpUserBlockOperation.Controls.Add(this.cbUserUidList);
            this.gbpUserBlockOperation.Controls.Add(this.groupBox38);
            this.gbpUserBlockOperation.Controls.Add(this.label48);
            this.gbpUserBlockOperation.Controls.Add(this.cbUserWriteType);
            this.gbpUserBlockOperation.Controls.Add(this.label47);
            this.gbpUserBlockOperation.Controls.Add(this.cbUserMaxBlockNum);
            this.gbpUserBlockOperation.Controls.Add(this.label45);
            this.gbpUserBlockOperation.Controls.Add(this.cbUserBlockNumber);
            this.gbpUserBlockOperation.Controls.Add(this.label44);
            this.gbpUserBlockOperation.Controls.Add(this.cbUserStartBlockNumber);
            this.gbpUserBlockOperation.Controls.Add(this.label43);
            this.gbpUserBlockOperation.Controls.Add(this.cbUserEndBlockNumber);
            this.gbpUserBlockOperation.Controls.Add(this.btnUserReadSingleBlock);
            this.gbpUserBlockOperation.Controls.Add(this.tbUserDataGetted);
            this.gbpUserBlockOperation.Controls.Add(this.btnUserWriteSingleBlock);
            this.gbpUserBlockOperation.Controls.Add(this.tbUserDataToWrite);
            this.gbpUserBlockOperation.Controls.Add(this.btnUserReadMultiBlock);
            this.gbpUserBlockOperation.Location = new System.Drawing.Point(8, 150);
            this.gbpUserBlockOperation.Name = "gbpUserBlockOperation";
            this.gbpUserBlockOperation.Size = new System.Drawing.Size(976, 190);
            this.gbpUserBlockOperation.Text = "Block Operation";
            // 
            // label41
            // 
            this.label41.Location = new System.Drawing.Point(8, 27);
            this.label41.Name = "label41";
            this.label41.Size = new System.Drawing.Size(45, 15);
            this.label41.Text = "UID:";
            // 
            // cbUserUidList
            // 
            this.cbUserUidList.FormattingEnabled = true;
            this.cbUserUidList.Location = new System.Drawing.Point(55, 24);
            this.cbUserUidList.Name = "cbUserUidList";
            this.cbUserUidList.Size = new System.Drawing.Size(205, 21);
            // 
            // groupBox38
            // 
            this.groupBox38.Controls.Add(this.rbtnUserAddressMode);
            this.groupBox38.Controls.Add(this.rbtnUserSelectMode);
            this.groupBox38.Controls.Add(this.rbtnUserNonAddressMode);
            this.groupBox38.Location = new System.Drawing.Point(280, 10);
            this.groupBox38.Name = "groupBox38";
            this.groupBox38.Size = new System.Drawing.Size(330, 44);
            this.groupBox38.Text = "Mode";
            // 
            // rbtnUserAddressMode
            // 
            this.rbtnUserAddressMode.Checked = true;
            this.rbtnUserAddressMode.Location = new System.Drawing.Point(8, 17);
            this.rbtnUserAddressMode.Name = "rbtnUserAddressMode";
            this.rbtnUserAddressMode.Size = new System.Drawing.Size(90, 20);
            this.rbtnUserAddressMode.Text = "Address";
            // 
            // rbtnUserSelectMode
            // 
            this.rbtnUserSelectMode.Location = new System.Drawing.Point(105, 17);
            this.rbtnUserSelectMode.Name = "rbtnUserSelectMode";
            this.rbtnUserSelectMode.Size = new System.Drawing.Size(90, 20);
            this.rbtnUserSelectMode.Text = "Select";
            // 
            // rbtnUserNonAddressMode
            // 
            this.rbtnUserNonAddressMode.Location = new System.Drawing.Point(202, 17);
            this.rbtnUserNonAddressMode.Name = "rbtnUserNonAddressMode";
            this.rbtnUserNonAddressMode.Size = new System.Drawing.Size(110, 20);
            this.rbtnUserNonAddressMode.Text = "Non-Address";
            // 
            // label48
            // 
            this.label48.Location = new System.Drawing.Point(8, 67);
            this.label48.Name = "label48";
            this.label48.Size = new System.Drawing.Size(75, 15);
            this.label48.Text = "Write Type:";
            // 
            // cbUserWriteType
            // 
            this.cbUserWriteType.FormattingEnabled = true;
            this.cbUserWriteType.Items.AddRange(new object[] {
                "A",
                "B"});
            this.cbUserWriteType.Location = new System.Drawing.Point(85, 64);
            this.cbUserWriteType.Name = "cbUserWriteType";
            this.cbUserWriteType.Size = new System.Drawing.Size(60, 21);
            this.cbUserWriteType.SelectedIndex = 0;
            // 
            // label47
            // 
            this.label47.Location = new System.Drawing.Point(168, 67);
            this.label47.Name = "label47";
            this.label47.Size = new System.Drawing.Size(75, 15);
            this.label47.Text = "Max Block:";
            // 
            // cbUserMaxBlockNum
            // 
            this.cbUserMaxBlockNum.FormattingEnabled = true;
            for (int i = 0; i <= 255; i++)
            {
                this.cbUserMaxBlockNum.Items.Add(i.ToString());
            }
            this.cbUserMaxBlockNum.Location = new System.Drawing.Point(245, 64);
            this.cbUserMaxBlockNum.Name = "cbUserMaxBlockNum";
            this.cbUserMaxBlockNum.Size = new System.Drawing.Size(60, 21);
            this.cbUserMaxBlockNum.SelectedIndexChanged += new System.EventHandler(this.cbUserMaxBlock_SelectedIndexChanged);
            // 
            // label45
            // 
            this.label45.Location = new System.Drawing.Point(328, 67);
            this.label45.Name = "label45";
            this.label45.Size = new System.Drawing.Size(75, 15);
            this.label45.Text = "Block No.:";
            // 
            // cbUserBlockNumber
            // 
            this.cbUserBlockNumber.FormattingEnabled = true;
            this.cbUserBlockNumber.Location = new System.Drawing.Point(405, 64);
            this.cbUserBlockNumber.Name = "cbUserBlockNumber";
            this.cbUserBlockNumber.Size = new System.Drawing.Size(60, 21);
            this.cbUserBlockNumber.SelectedIndexChanged += new System.EventHandler(this.cbUserBlockNumber_SelectedIndexChanged);
            // 
            // label44
            // 
            this.label44.Location = new System.Drawing.Point(488, 67);
            this.label44.Name = "label44";
            this.label44.Size = new System.Drawing.Size(75, 15);
            this.label44.Text = "Start Block:";
            // 
            // cbUserStartBlockNumber
            // 
            this.cbUserStartBlockNumber.FormattingEnabled = true;
            this.cbUserStartBlockNumber.Location = new System.Drawing.Point(565, 64);
            this.cbUserStartBlockNumber.Name = "cbUserStartBlockNumber";
            this.cbUserStartBlockNumber.Size = new System.Drawing.Size(60, 21);
            // 
            // label43
            // 
            this.label43.Location = new System.Drawing.Point(648, 67);
            this.label43.Name = "label43";
            this.label43.Size = new System.Drawing.Size(75, 15);
            this.label43.Text = "End Block:";
            // 
            // cbUserEndBlockNumber
            // 
            this.cbUserEndBlockNumber.FormattingEnabled = true;
            this.cbUserEndBlockNumber.Location = new System.Drawing.Point(725, 64);
            this.cbUserEndBlockNumber.Name = "cbUserEndBlockNumber";
            this.cbUserEndBlockNumber.Size = new System.Drawing.Size(60, 21);
            // 
            // btnUserReadSingleBlock
            // 
            this.btnUserReadSingleBlock.Enabled = false;
            this.btnUserReadSingleBlock.Location = new System.Drawing.Point(8, 95);
            this.btnUserReadSingleBlock.Name = "btnUserReadSingleBlock";
            this.btnUserReadSingleBlock.Size = new System.Drawing.Size(150, 23);
            this.btnUserReadSingleBlock.Text = "Read Block";
            this.btnUserReadSingleBlock.Click += new System.EventHandler(this.btnUserReadSingleBlock_Click);
            // 
            // tbUserDataGetted
            // 
            this.tbUserDataGetted.Location = new System.Drawing.Point(165, 96);
            this.tbUserDataGetted.Name = "tbUserDataGetted";
            this.tbUserDataGetted.Size = new System.Drawing.Size(500, 21);
            // 
            // btnUserWriteSingleBlock
            // 
            this.btnUserWriteSingleBlock.Enabled = false;
            this.btnUserWriteSingleBlock.Location = new System.Drawing.Point(8, 125);
            this.btnUserWriteSingleBlock.Name = "btnUserWriteSingleBlock";
            this.btnUserWriteSingleBlock.Size = new System.Drawing.Size(150, 23);
            this.btnUserWriteSingleBlock.Text = "Write Block";
            this.btnUserWriteSingleBlock.Click += new System.EventHandler(this.btnUserWriteSingleBlock_Click);
            // 
            // tbUserDataToWrite
            // 
            this.tbUserDataToWrite.Location = new System.Drawing.Point(165, 126);
            this.tbUserDataToWrite.Name = "tbUserDataToWrite";
            this.tbUserDataToWrite.Size = new System.Drawing.Size(500, 21);
            this.tbUserDataToWrite.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.tbReaderAddr_KeyPress);
            // 
            // btnUserReadMultiBlock
            // 
            this.btnUserReadMultiBlock.Enabled = false;
            this.btnUserReadMultiBlock.Location = new System.Drawing.Point(8, 155);
            this.btnUserReadMultiBlock.Name = "btnUserReadMultiBlock";
            this.btnUserReadMultiBlock.Size = new System.Drawing.Size(150, 23);
            this.btnUserReadMultiBlock.Text = "Read Multiple Blocks";
            this.btnUserReadMultiBlock.Click += new System.EventHandler(this.btnUserReadMultiBlock_Click);
            // 
            // timerTestMode
            // 
            this.timerTestMode.Interval = 200;
            this.timerTestMode.Tick += new System.EventHandler(this.timerTestMode_Tick);
            // 
            // timerScanMode
            // 
            this.timerScanMode.Interval = 500;
            this.timerScanMode.Tick += new System.EventHandler(this.timerScanMode_Tick);
            // 
            // frmDL810Demo
            // 
            this.ClientSize = new System.Drawing.Size(1000, 720);
            this.Controls.Add(this.StatusBar1);
            this.Controls.Add(this.tabControl1);
            this.Name = "frmDL810Demo";
            this.Text = "ISO 15693 Reader Demo";
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.frmDL810_00Demo_FormClosing);
            ((System.ComponentModel.ISupportInitialize)(this.statusBPCmdInfo)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.statusBPCommunicationStatus)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.statusBPTagInfo)).EndInit();
            this.tabControl1.ResumeLayout(false);
            this.tpGeneralOperation.ResumeLayout(false);
            this.tpGeneralOperation.PerformLayout();
            this.tpTestMode.ResumeLayout(false);
            this.tpScanMode.ResumeLayout(false);
            this.tpScanMode.PerformLayout();
            this.tpTransparentCmd.ResumeLayout(false);
            this.tpTransparentCmd.PerformLayout();
            this.tpCoustomDataLen.ResumeLayout(false);
            this.groupBox8.ResumeLayout(false);
            this.groupBox8.PerformLayout();
            this.gpbReaderInfo.ResumeLayout(false);
            this.gpbReaderInfo.PerformLayout();
            this.gbpRFSwitch.ResumeLayout(false);
            this.gbpWriteReaderAddress.ResumeLayout(false);
            this.gbpWriteReaderAddress.PerformLayout();
            this.gbpWriteInventoryTime.ResumeLayout(false);
            this.gbpWriteInventoryTime.PerformLayout();
            this.gbpTagAccessTime.ResumeLayout(false);
            this.gbpTagAccessTime.PerformLayout();
            this.gbpOutput.ResumeLayout(false);
            this.gbpOutput.PerformLayout();
            this.gbpInput.ResumeLayout(false);
            this.gbpInput.PerformLayout();
            this.gbpRelay.ResumeLayout(false);
            this.gbpGetReceiveChannel.ResumeLayout(false);
            this.gbpGetReceiveChannel.PerformLayout();
            this.gbpSetReceiveChannel.ResumeLayout(false);
            this.gbpSetReceiveChannel.PerformLayout();
            this.gbpGetANT.ResumeLayout(false);
            this.gbpGetANT.PerformLayout();
            this.gbpSetANT.ResumeLayout(false);
            this.gbpSetANT.PerformLayout();
            this.gbpParseMode.ResumeLayout(false);
            this.gbpParseMode.PerformLayout();
            this.gbpModulation.ResumeLayout(false);
            this.gbpModulation.PerformLayout();
            this.gbpInventorySingle.ResumeLayout(false);
            this.gbpInventoryMulti.ResumeLayout(false);
            this.groupBox9.ResumeLayout(false);
            this.groupBox9.PerformLayout();
            this.gpbSystemInfo.ResumeLayout(false);
            this.gpbSystemInfo.PerformLayout();
            this.gbpBlockOperation.ResumeLayout(false);
            this.gbpBlockOperation.PerformLayout();
            this.gbpAFI.ResumeLayout(false);
            this.gbpAFI.PerformLayout();
            this.gbpDSFID.ResumeLayout(false);
            this.gbpDSFID.PerformLayout();
            this.gbpOtherCmd.ResumeLayout(false);
            this.gbpScanModeSetting.ResumeLayout(false);
            this.gbpScanModeSetting.PerformLayout();
            this.groupBox23.ResumeLayout(false);
            this.groupBox23.PerformLayout();
            this.groupBox24.ResumeLayout(false);
            this.groupBox24.PerformLayout();
            this.groupBox25.ResumeLayout(false);
            this.groupBox25.PerformLayout();
            this.groupBox26.ResumeLayout(false);
            this.groupBox26.PerformLayout();
            this.groupBox27.ResumeLayout(false);
            this.groupBox27.PerformLayout();
            this.groupBox28.ResumeLayout(false);
            this.groupBox28.PerformLayout();
            this.groupBox29.ResumeLayout(false);
            this.groupBox29.PerformLayout();
            this.groupBox30.ResumeLayout(false);
            this.groupBox30.PerformLayout();
            this.gbpTransparentRead.ResumeLayout(false);
            this.gbpTransparentRead.PerformLayout();
            this.gbpTransparentWrite.ResumeLayout(false);
            this.gbpTransparentWrite.PerformLayout();
            this.gbpSpecifyRsptimeTransparentCmd.ResumeLayout(false);
            this.gbpSpecifyRsptimeTransparentCmd.PerformLayout();
            this.gbpRFSwitch2.ResumeLayout(false);
            this.gbpUserBlockLength.ResumeLayout(false);
            this.gbpUserBlockLength.PerformLayout();
            this.gbpInventory.ResumeLayout(false);
            this.gbpInventory.PerformLayout();
            this.panel1.ResumeLayout(false);
            this.panel2.ResumeLayout(false);
            this.gbpUserBlockOperation.ResumeLayout(false);
            this.gbpUserBlockOperation.PerformLayout();
            this.groupBox38.ResumeLayout(false);
            this.groupBox38.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.StatusBar StatusBar1;
        private System.Windows.Forms.TabControl tabControl1;
        private System.Windows.Forms.StatusBarPanel statusBPCmdInfo;
        private System.Windows.Forms.StatusBarPanel statusBPCommunicationStatus;
        private System.Windows.Forms.StatusBarPanel statusBPTagInfo;
        private System.Windows.Forms.TabPage tpGeneralOperation;
        private System.Windows.Forms.TabPage tpTestMode;
        private System.Windows.Forms.TabPage tpScanMode;
        private System.Windows.Forms.TabPage tpTransparentCmd;
        private System.Windows.Forms.TabPage tpCoustomDataLen;
        private System.Windows.Forms.GroupBox groupBox8;
        private System.Windows.Forms.Label label7;
        private System.Windows.Forms.ComboBox cbComPortList;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.TextBox tbReaderAddr;
        private System.Windows.Forms.Button btnOpenComPort;
        private System.Windows.Forms.Button btnCloseComPort;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.ComboBox cbAlreadyOpenedPortList;
        private System.Windows.Forms.GroupBox gpbReaderInfo;
        private System.Windows.Forms.Button btnGetReaderInfo;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.TextBox tbReaderInfoType;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.TextBox tbReaderInfoVersion;
        private System.Windows.Forms.Label label12;
        private System.Windows.Forms.TextBox tbReadInfoAddr;
        private System.Windows.Forms.Label label13;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.TextBox tbReaderInfoProtocol;
        private System.Windows.Forms.Label label4;
        private System.Windows.Forms.TextBox tbReaderInfoInventoryScanTime;
        private System.Windows.Forms.GroupBox gbpRFSwitch;
        private System.Windows.Forms.Button btnOpenRF;
        private System.Windows.Forms.Button btnCloseRF;
        private System.Windows.Forms.GroupBox gbpWriteReaderAddress;
        private System.Windows.Forms.Label label14;
        private System.Windows.Forms.TextBox tbAddressToWrite;
        private System.Windows.Forms.Button btnWriteAddress;
        private System.Windows.Forms.GroupBox gbpWriteInventoryTime;
        private System.Windows.Forms.Label label25;
        private System.Windows.Forms.ComboBox cbInventoryScanTimeToWrite;
        private System.Windows.Forms.Button btnWriteInventoryScanTime;
        private System.Windows.Forms.GroupBox gbpTagAccessTime;
        private System.Windows.Forms.Label label26;
        private System.Windows.Forms.ComboBox cbAccessTimeToSet;
        private System.Windows.Forms.Button btnSetAccessTime;
        private System.Windows.Forms.Label label27;
        private System.Windows.Forms.TextBox tbAccessTimeGetted;
        private System.Windows.Forms.Button btnGetAccessTime;
        private System.Windows.Forms.GroupBox gbpOutput;
        private System.Windows.Forms.Label label15;
        private System.Windows.Forms.ComboBox cbOutput1Status;
        private System.Windows.Forms.Label label16;
        private System.Windows.Forms.ComboBox cbOutput2Status;
        private System.Windows.Forms.Button btnSetOutputStatus;
        private System.Windows.Forms.GroupBox gbpInput;
        private System.Windows.Forms.TextBox tbInputStatus;
        private System.Windows.Forms.Button btnGetInputStatus;
        private System.Windows.Forms.GroupBox gbpRelay;
        private System.Windows.Forms.ComboBox cbRelayControl;
        private System.Windows.Forms.Button btnSetRelay;
        private System.Windows.Forms.GroupBox gbpGetReceiveChannel;
        private System.Windows.Forms.TextBox tbReceiveChannelStatus;
        private System.Windows.Forms.Button btnGetReceiveChannelStatus;
        private System.Windows.Forms.GroupBox gbpSetReceiveChannel;
        private System.Windows.Forms.CheckBox checkBSetRTXChannel;
        private System.Windows.Forms.CheckBox checkBSetRXChannel;
        private System.Windows.Forms.Button btnSetReceiveChannel;
        private System.Windows.Forms.GroupBox gbpGetANT;
        private System.Windows.Forms.TextBox tbANTCurrentUsed;
        private System.Windows.Forms.Button btnGetCurrentANT;
        private System.Windows.Forms.GroupBox gbpSetANT;
        private System.Windows.Forms.RadioButton rbANT1;
        private System.Windows.Forms.RadioButton rbANT2;
        private System.Windows.Forms.RadioButton rbANT3;
        private System.Windows.Forms.RadioButton rbANT4;
        private System.Windows.Forms.Button bntSetActiveANT;
        private System.Windows.Forms.GroupBox gbpParseMode;
        private System.Windows.Forms.RadioButton rbParseModeWPPM;
        private System.Windows.Forms.RadioButton rbParseModeDPPM;
        private System.Windows.Forms.GroupBox gbpModulation;
        private System.Windows.Forms.RadioButton rbModulation10;
        private System.Windows.Forms.RadioButton rbModulation100;
        private System.Windows.Forms.GroupBox gbpInventorySingle;
        private System.Windows.Forms.Button btnInventoryNoAFI;
        private System.Windows.Forms.Button btnInventoryWithAFI;
        private System.Windows.Forms.GroupBox gbpInventoryMulti;
        private System.Windows.Forms.Button btnNewInventoryScanNoAFI;
        private System.Windows.Forms.Button btnContinueInventoryScanNoAFI;
        private System.Windows.Forms.Button btnNewInventoryScanWithAFI;
        private System.Windows.Forms.Button btnContinueInventoryScanWithAFI;
        private System.Windows.Forms.Label label28;
        private System.Windows.Forms.Label label29;
        private System.Windows.Forms.Label labelCardNum;
        private System.Windows.Forms.ListBox lbUIDList;
        private System.Windows.Forms.GroupBox groupBox9;
        private System.Windows.Forms.RadioButton rbAddressMode;
        private System.Windows.Forms.RadioButton rbSelectMode;
        private System.Windows.Forms.RadioButton rbNonAddressMode;
        private System.Windows.Forms.ComboBox cbUIDListforInfo;
        private System.Windows.Forms.GroupBox gpbSystemInfo;
        private System.Windows.Forms.Button btnGetSystemInfo;
        private System.Windows.Forms.TextBox tbSystemInfoData;
        private System.Windows.Forms.TextBox tbSystemInfo;
        private System.Windows.Forms.GroupBox gbpBlockOperation;
        private System.Windows.Forms.Label label17;
        private System.Windows.Forms.ComboBox cbWriteType;
        private System.Windows.Forms.Label label18;
        private System.Windows.Forms.ComboBox cbMaxBlockNum;
        private System.Windows.Forms.Label label19;
        private System.Windows.Forms.ComboBox cbBlockSize;
        private System.Windows.Forms.Label label20;
        private System.Windows.Forms.ComboBox cbBlockNumToOperation;
        private System.Windows.Forms.Label label21;
        private System.Windows.Forms.ComboBox cbBeginBlok;
        private System.Windows.Forms.Label label22;
        private System.Windows.Forms.ComboBox cbEndBlockNum;
        private System.Windows.Forms.Button btnReadSingleBlock;
        private System.Windows.Forms.TextBox tbDataReaded;
        private System.Windows.Forms.Button btnWriteSingleBlock;
        private System.Windows.Forms.TextBox tbDataToWrite;
        private System.Windows.Forms.Button btnLcokBlock;
        private System.Windows.Forms.Button btnReadMultiBlock;
        private System.Windows.Forms.GroupBox gbpAFI;
        private System.Windows.Forms.Label label23;
        private System.Windows.Forms.TextBox tbAFI;
        private System.Windows.Forms.Button btnWriteAFI;
        private System.Windows.Forms.Button btnLockAFI;
        private System.Windows.Forms.GroupBox gbpDSFID;
        private System.Windows.Forms.Label label24;
        private System.Windows.Forms.TextBox tbDSFID;
        private System.Windows.Forms.Button btnWriteDSFID;
        private System.Windows.Forms.Button btnLockDSFID;
        private System.Windows.Forms.GroupBox gbpOtherCmd;
        private System.Windows.Forms.Button btnSelect;
        private System.Windows.Forms.Button btnStayQuite;
        private System.Windows.Forms.Button btnResetToReady;
        private System.Windows.Forms.Button btnStartTestMode;
        private System.Windows.Forms.Button btnStopTestMode;
        private System.Windows.Forms.ListView lvTestMode;
        private System.Windows.Forms.ColumnHeader listViewCol_Number;
        private System.Windows.Forms.ColumnHeader listViewCol_Manufacturer;
        private System.Windows.Forms.ColumnHeader listViewCol_UID;
        private System.Windows.Forms.ColumnHeader listViewCol_DSFID;
        private System.Windows.Forms.GroupBox gbpScanModeSetting;
        private System.Windows.Forms.GroupBox groupBox23;
        private System.Windows.Forms.RadioButton rbScanModeWithComAddr;
        private System.Windows.Forms.RadioButton rbScanModeNoComAddr;
        private System.Windows.Forms.GroupBox groupBox24;
        private System.Windows.Forms.RadioButton rbScanModeWithUID;
        private System.Windows.Forms.RadioButton rbScanModeNoUID;
        private System.Windows.Forms.GroupBox groupBox25;
        private System.Windows.Forms.RadioButton rbScanModeIncludeSpecifyBlock;
        private System.Windows.Forms.RadioButton rbScanModeExcludeSpecifyBlock;
        private System.Windows.Forms.GroupBox groupBox26;
        private System.Windows.Forms.RadioButton rbScanModeWithSecWord;
        private System.Windows.Forms.RadioButton rbScanModeNoSecWord;
        private System.Windows.Forms.GroupBox groupBox27;
        private System.Windows.Forms.RadioButton rbScanModeHex;
        private System.Windows.Forms.RadioButton rbScanModeAscii;
        private System.Windows.Forms.GroupBox groupBox28;
        private System.Windows.Forms.RadioButton rbScanModeSwitchRF;
        private System.Windows.Forms.RadioButton rbScanModeNotSwitchRF;
        private System.Windows.Forms.GroupBox groupBox29;
        private System.Windows.Forms.RadioButton rbScanModeBuzzerOn;
        private System.Windows.Forms.RadioButton rbScanModeBuzzerOff;
        private System.Windows.Forms.GroupBox groupBox30;
        private System.Windows.Forms.RadioButton rbScanModeLedFlicker;
        private System.Windows.Forms.RadioButton rbScanModeLedNoFlicker;
        private System.Windows.Forms.Label label31;
        private System.Windows.Forms.ComboBox cbScanModeStartBlock;
        private System.Windows.Forms.Label label32;
        private System.Windows.Forms.ComboBox cbScanModeBlockCount;
        private System.Windows.Forms.Label label34;
        private System.Windows.Forms.ComboBox cbScanModeStartByte;
        private System.Windows.Forms.Label label33;
        private System.Windows.Forms.ComboBox cbScanModeByteCount;
        private System.Windows.Forms.Label label36;
        private System.Windows.Forms.ComboBox cbScanModeSpaceMark;
        private System.Windows.Forms.CheckBox checkBScanModeCoustomSpaceMark;
        private System.Windows.Forms.TextBox tbScanModeCoustomSpaceMark;
        private System.Windows.Forms.Label label35;
        private System.Windows.Forms.ComboBox cbScanModeEndMark;
        private System.Windows.Forms.CheckBox checkBScanModeCoustomEndMark;
        private System.Windows.Forms.TextBox tbScanModeCoustomEndMark;
        private System.Windows.Forms.Button btnStartScanMode;
        private System.Windows.Forms.Button btnStopScanMode;
        private System.Windows.Forms.Button btnDisplayOn;
        private System.Windows.Forms.Button btnDisplayOff;
        private System.Windows.Forms.Button btnCleanScanModeData;
        private System.Windows.Forms.TextBox tbScanModeData;
        private System.Windows.Forms.GroupBox gbpTransparentRead;
        private System.Windows.Forms.Label Label8;
        private System.Windows.Forms.TextBox tbCmdTramsparentRead;
        private System.Windows.Forms.Button btnTransparentRead;
        private System.Windows.Forms.Label Label9;
        private System.Windows.Forms.TextBox tbResponeTramsparentRead;
        private System.Windows.Forms.Label Label46;
        private System.Windows.Forms.GroupBox gbpTransparentWrite;
        private System.Windows.Forms.Label Label53;
        private System.Windows.Forms.TextBox tbCmdTramsparentWrite;
        private System.Windows.Forms.Button btnTransparentWrite;
        private System.Windows.Forms.Label Label54;
        private System.Windows.Forms.TextBox tbResponeTramsparentWrite;
        private System.Windows.Forms.Label Label50;
        private System.Windows.Forms.GroupBox gbpSpecifyRsptimeTransparentCmd;
        private System.Windows.Forms.Label Label10;
        private System.Windows.Forms.TextBox tbCmdTransparentSpecifyResponeTime;
        private System.Windows.Forms.Button btnTransparentSpecifyResponeTime;
        private System.Windows.Forms.Label Label11;
        private System.Windows.Forms.TextBox tbResponeTransparentSpecifyResponeTime;
        private System.Windows.Forms.Label Label51;
        private System.Windows.Forms.Label Label52;
        private System.Windows.Forms.GroupBox gbpRFSwitch2;
        private System.Windows.Forms.Button button2;
        private System.Windows.Forms.Button button1;
        private System.Windows.Forms.GroupBox gbpUserBlockLength;
        private System.Windows.Forms.Label label37;
        private System.Windows.Forms.ComboBox cbUserBlockSizeSet;
        private System.Windows.Forms.Button btnSetUserBlockSize;
        private System.Windows.Forms.Label label38;
        private System.Windows.Forms.TextBox tbUserBlockSizeGet;
        private System.Windows.Forms.Button btnGetUserBlockSize;
        private System.Windows.Forms.GroupBox gbpInventory;
        private System.Windows.Forms.Label label39;
        private System.Windows.Forms.Panel panel1;
        private System.Windows.Forms.Button btnUserInventoryNoAFI;
        private System.Windows.Forms.Button btnUserNewInventoryScanNoAFI;
        private System.Windows.Forms.Button btnUserContinueInventoryScanNoAFI;
        private System.Windows.Forms.Label label40;
        private System.Windows.Forms.Panel panel2;
        private System.Windows.Forms.Button btnUserInventoryWithAFI;
        private System.Windows.Forms.Button btnUserNewInventoryScanWithAFI;
        private System.Windows.Forms.Button btnUserContinueInventoryScanWithAFI;
        private System.Windows.Forms.Label label49;
        private System.Windows.Forms.TextBox tbUserAFI;
        private System.Windows.Forms.Label label42;
        private System.Windows.Forms.GroupBox gbpUserBlockOperation;
        private System.Windows.Forms.Label label41;
        private System.Windows.Forms.ComboBox cbUserUidList;
        private System.Windows.Forms.GroupBox groupBox38;
        private System.Windows.Forms.RadioButton rbtnUserAddressMode;
        private System.Windows.Forms.RadioButton rbtnUserSelectMode;
        private System.Windows.Forms.RadioButton rbtnUserNonAddressMode;
        private System.Windows.Forms.Label label48;
        private System.Windows.Forms.ComboBox cbUserWriteType;
        private System.Windows.Forms.Label label47;
        private System.Windows.Forms.ComboBox cbUserMaxBlockNum;
        private System.Windows.Forms.Label label45;
        private System.Windows.Forms.ComboBox cbUserBlockNumber;
        private System.Windows.Forms.Label label44;
        private System.Windows.Forms.ComboBox cbUserStartBlockNumber;
        private System.Windows.Forms.Label label43;
        private System.Windows.Forms.ComboBox cbUserEndBlockNumber;
        private System.Windows.Forms.Button btnUserReadSingleBlock;
        private System.Windows.Forms.TextBox tbUserDataGetted;
        private System.Windows.Forms.Button btnUserWriteSingleBlock;
        private System.Windows.Forms.TextBox tbUserDataToWrite;
        private System.Windows.Forms.Button btnUserReadMultiBlock;
        private System.Windows.Forms.Timer timerTestMode;
        private System.Windows.Forms.Timer timerScanMode;
    }
}
