Partial Class FrmDL810DemoEN
    Inherits System.Windows.Forms.Form

    Private WithEvents btnNewInventoryScanWithAFI As System.Windows.Forms.Button
    Private WithEvents btnNewInventoryScanNoAFI As System.Windows.Forms.Button
    Private WithEvents gbpInventorySingle As System.Windows.Forms.GroupBox
    Private WithEvents btnInventoryWithAFI As System.Windows.Forms.Button
    Private WithEvents btnInventoryNoAFI As System.Windows.Forms.Button
    Private WithEvents gbpOtherCmd As System.Windows.Forms.GroupBox
    Private WithEvents btnStayQuite As System.Windows.Forms.Button
    Private WithEvents btnResetToReady As System.Windows.Forms.Button
    Private WithEvents btnSelect As System.Windows.Forms.Button
    Private WithEvents gbpDSFID As System.Windows.Forms.GroupBox
    Private WithEvents label24 As System.Windows.Forms.Label
    Private WithEvents btnLockDSFID As System.Windows.Forms.Button
    Private WithEvents tbDSFID As System.Windows.Forms.TextBox
    Private WithEvents btnWriteDSFID As System.Windows.Forms.Button
    Private WithEvents gbpAFI As System.Windows.Forms.GroupBox
    Private WithEvents label23 As System.Windows.Forms.Label
    Private WithEvents btnLockAFI As System.Windows.Forms.Button
    Private WithEvents tbAFI As System.Windows.Forms.TextBox
    Private WithEvents btnWriteAFI As System.Windows.Forms.Button
    Private WithEvents gpbSystemInfo As System.Windows.Forms.GroupBox
    Private WithEvents tbSystemInfo As System.Windows.Forms.TextBox
    Private WithEvents tbSystemInfoData As System.Windows.Forms.TextBox
    Private WithEvents btnGetSystemInfo As System.Windows.Forms.Button
    Private WithEvents gbpBlockOperation As System.Windows.Forms.GroupBox
    Private WithEvents btnReadMultiBlock As System.Windows.Forms.Button
    Private WithEvents btnLcokBlock As System.Windows.Forms.Button
    Private WithEvents tbDataToWrite As System.Windows.Forms.TextBox
    Private WithEvents btnWriteSingleBlock As System.Windows.Forms.Button
    Private WithEvents tbDataReaded As System.Windows.Forms.TextBox
    Private WithEvents btnReadSingleBlock As System.Windows.Forms.Button
    Private WithEvents label22 As System.Windows.Forms.Label
    Private WithEvents cbbEndBlockNum As System.Windows.Forms.ComboBox
    Private WithEvents label21 As System.Windows.Forms.Label
    Private WithEvents cbbBeginBlok As System.Windows.Forms.ComboBox
    Private WithEvents label20 As System.Windows.Forms.Label
    Private WithEvents cbbBlockNumToOperation As System.Windows.Forms.ComboBox
    Private WithEvents label19 As System.Windows.Forms.Label
    Private WithEvents cbbBlockSize As System.Windows.Forms.ComboBox
    Private WithEvents label18 As System.Windows.Forms.Label
    Private WithEvents cbbMaxBlockNum As System.Windows.Forms.ComboBox
    Private WithEvents label17 As System.Windows.Forms.Label
    Private WithEvents cbbWriteType As System.Windows.Forms.ComboBox
    Private WithEvents gpbReaderInfo As System.Windows.Forms.GroupBox
    Private WithEvents label13 As System.Windows.Forms.Label
    Private WithEvents label12 As System.Windows.Forms.Label
    Private WithEvents tbReadInfoAddr As System.Windows.Forms.TextBox
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents tbReaderInfoProtocol As System.Windows.Forms.TextBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents tbReaderInfoInventoryScanTime As System.Windows.Forms.TextBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents tbReaderInfoVersion As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents tbReaderInfoType As System.Windows.Forms.TextBox
    Private WithEvents btnGetReaderInfo As System.Windows.Forms.Button
    Private WithEvents groupBox9 As System.Windows.Forms.GroupBox
    Private WithEvents rdbNonAddressMode As System.Windows.Forms.RadioButton
    Private WithEvents rdbSelectMode As System.Windows.Forms.RadioButton
    Private WithEvents rdbAddressMode As System.Windows.Forms.RadioButton

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.statusBPCmdInfo = New System.Windows.Forms.StatusBarPanel()
        Me.statusBPCommunicationStatus = New System.Windows.Forms.StatusBarPanel()
        Me.statusBPTagInfo = New System.Windows.Forms.StatusBarPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpCmd = New System.Windows.Forms.TabPage()
        Me.groupBox8 = New System.Windows.Forms.GroupBox()
        Me.label7 = New System.Windows.Forms.Label()
        Me.cbbComPortList = New System.Windows.Forms.ComboBox()
        Me.btnOpenComPort = New System.Windows.Forms.Button()
        Me.btnCloseComPort = New System.Windows.Forms.Button()
        Me.label6 = New System.Windows.Forms.Label()
        Me.cbbAlreadyOpenedPortList = New System.Windows.Forms.ComboBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.tbReaderAddr = New System.Windows.Forms.TextBox()
        Me.gpbReaderInfo = New System.Windows.Forms.GroupBox()
        Me.btnGetReaderInfo = New System.Windows.Forms.Button()
        Me.label1 = New System.Windows.Forms.Label()
        Me.tbReaderInfoType = New System.Windows.Forms.TextBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.tbReaderInfoVersion = New System.Windows.Forms.TextBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.tbReadInfoAddr = New System.Windows.Forms.TextBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.tbReaderInfoProtocol = New System.Windows.Forms.TextBox()
        Me.label12 = New System.Windows.Forms.Label()
        Me.label13 = New System.Windows.Forms.Label()
        Me.tbReaderInfoInventoryScanTime = New System.Windows.Forms.TextBox()
        Me.gbpRFSwitch = New System.Windows.Forms.GroupBox()
        Me.btnOpenRF = New System.Windows.Forms.Button()
        Me.btnCloseRF = New System.Windows.Forms.Button()
        Me.gbpWriteReaderAddress = New System.Windows.Forms.GroupBox()
        Me.label14 = New System.Windows.Forms.Label()
        Me.tbAddressToWrite = New System.Windows.Forms.TextBox()
        Me.btnWriteAddress = New System.Windows.Forms.Button()
        Me.gbpWriteInventoryTime = New System.Windows.Forms.GroupBox()
        Me.label25 = New System.Windows.Forms.Label()
        Me.cbbInventoryScanTimeToWrite = New System.Windows.Forms.ComboBox()
        Me.btnWriteInventoryScanTime = New System.Windows.Forms.Button()
        Me.gbpTagAccessTime = New System.Windows.Forms.GroupBox()
        Me.label26 = New System.Windows.Forms.Label()
        Me.cbbAccessTimeToSet = New System.Windows.Forms.ComboBox()
        Me.btnSetAccessTime = New System.Windows.Forms.Button()
        Me.label27 = New System.Windows.Forms.Label()
        Me.tbAccessTimeGetted = New System.Windows.Forms.TextBox()
        Me.btnGetAccessTime = New System.Windows.Forms.Button()
        Me.gbpInput = New System.Windows.Forms.GroupBox()
        Me.tbInputStatus = New System.Windows.Forms.TextBox()
        Me.btnGetInputStatus = New System.Windows.Forms.Button()
        Me.gbpOutput = New System.Windows.Forms.GroupBox()
        Me.label15 = New System.Windows.Forms.Label()
        Me.cbbOutput1Status = New System.Windows.Forms.ComboBox()
        Me.label16 = New System.Windows.Forms.Label()
        Me.cbbOutput2Status = New System.Windows.Forms.ComboBox()
        Me.btnSetOutputStatus = New System.Windows.Forms.Button()
        Me.gbpRelay = New System.Windows.Forms.GroupBox()
        Me.cbbRelayControl = New System.Windows.Forms.ComboBox()
        Me.btnSetRelay = New System.Windows.Forms.Button()
        Me.gbpGetReceiveChannel = New System.Windows.Forms.GroupBox()
        Me.tbReceiveChannelStatus = New System.Windows.Forms.TextBox()
        Me.btnGetReceiveChannelStatus = New System.Windows.Forms.Button()
        Me.gbpSetReceiveChannel = New System.Windows.Forms.GroupBox()
        Me.checkBSetRTXChannel = New System.Windows.Forms.CheckBox()
        Me.checkBSetRXChannel = New System.Windows.Forms.CheckBox()
        Me.btnSetReceiveChannel = New System.Windows.Forms.Button()
        Me.gbpGetANT = New System.Windows.Forms.GroupBox()
        Me.tbANTCurrentUsed = New System.Windows.Forms.TextBox()
        Me.btnGetCurrentANT = New System.Windows.Forms.Button()
        Me.gbpSetANT = New System.Windows.Forms.GroupBox()
        Me.rbANT1 = New System.Windows.Forms.RadioButton()
        Me.rbANT2 = New System.Windows.Forms.RadioButton()
        Me.rbANT3 = New System.Windows.Forms.RadioButton()
        Me.rbANT4 = New System.Windows.Forms.RadioButton()
        Me.bntSetActiveANT = New System.Windows.Forms.Button()
        Me.gbpParseMode = New System.Windows.Forms.GroupBox()
        Me.rdbParseModeWPPM = New System.Windows.Forms.RadioButton()
        Me.rdbParseModeDPPM = New System.Windows.Forms.RadioButton()
        Me.gbpModulation = New System.Windows.Forms.GroupBox()
        Me.rdbModulation10 = New System.Windows.Forms.RadioButton()
        Me.rdbModulation100 = New System.Windows.Forms.RadioButton()
        Me.gbpInventorySingle = New System.Windows.Forms.GroupBox()
        Me.btnInventoryNoAFI = New System.Windows.Forms.Button()
        Me.btnInventoryWithAFI = New System.Windows.Forms.Button()
        Me.gbpInventoryMulti = New System.Windows.Forms.GroupBox()
        Me.btnNewInventoryScanNoAFI = New System.Windows.Forms.Button()
        Me.btnContinueInventoryScanNoAFI = New System.Windows.Forms.Button()
        Me.btnNewInventoryScanWithAFI = New System.Windows.Forms.Button()
        Me.btnContinueInventoryScanWithAFI = New System.Windows.Forms.Button()
        Me.label28 = New System.Windows.Forms.Label()
        Me.label29 = New System.Windows.Forms.Label()
        Me.labelCardNum = New System.Windows.Forms.Label()
        Me.lbUIDList = New System.Windows.Forms.ListBox()
        Me.groupBox9 = New System.Windows.Forms.GroupBox()
        Me.rdbAddressMode = New System.Windows.Forms.RadioButton()
        Me.rdbSelectMode = New System.Windows.Forms.RadioButton()
        Me.rdbNonAddressMode = New System.Windows.Forms.RadioButton()
        Me.cbbUIDListforInfo = New System.Windows.Forms.ComboBox()
        Me.gpbSystemInfo = New System.Windows.Forms.GroupBox()
        Me.btnGetSystemInfo = New System.Windows.Forms.Button()
        Me.tbSystemInfoData = New System.Windows.Forms.TextBox()
        Me.tbSystemInfo = New System.Windows.Forms.TextBox()
        Me.gbpBlockOperation = New System.Windows.Forms.GroupBox()
        Me.label17 = New System.Windows.Forms.Label()
        Me.cbbWriteType = New System.Windows.Forms.ComboBox()
        Me.label18 = New System.Windows.Forms.Label()
        Me.cbbMaxBlockNum = New System.Windows.Forms.ComboBox()
        Me.label19 = New System.Windows.Forms.Label()
        Me.cbbBlockSize = New System.Windows.Forms.ComboBox()
        Me.label20 = New System.Windows.Forms.Label()
        Me.cbbBlockNumToOperation = New System.Windows.Forms.ComboBox()
        Me.label21 = New System.Windows.Forms.Label()
        Me.cbbBeginBlok = New System.Windows.Forms.ComboBox()
        Me.label22 = New System.Windows.Forms.Label()
        Me.cbbEndBlockNum = New System.Windows.Forms.ComboBox()
        Me.btnReadSingleBlock = New System.Windows.Forms.Button()
        Me.tbDataReaded = New System.Windows.Forms.TextBox()
        Me.btnWriteSingleBlock = New System.Windows.Forms.Button()
        Me.tbDataToWrite = New System.Windows.Forms.TextBox()
        Me.btnLcokBlock = New System.Windows.Forms.Button()
        Me.btnReadMultiBlock = New System.Windows.Forms.Button()
        Me.gbpAFI = New System.Windows.Forms.GroupBox()
        Me.label23 = New System.Windows.Forms.Label()
        Me.tbAFI = New System.Windows.Forms.TextBox()
        Me.btnWriteAFI = New System.Windows.Forms.Button()
        Me.btnLockAFI = New System.Windows.Forms.Button()
        Me.gbpDSFID = New System.Windows.Forms.GroupBox()
        Me.label24 = New System.Windows.Forms.Label()
        Me.tbDSFID = New System.Windows.Forms.TextBox()
        Me.btnWriteDSFID = New System.Windows.Forms.Button()
        Me.btnLockDSFID = New System.Windows.Forms.Button()
        Me.gbpOtherCmd = New System.Windows.Forms.GroupBox()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.btnStayQuite = New System.Windows.Forms.Button()
        Me.btnResetToReady = New System.Windows.Forms.Button()
        Me.tpTestMode = New System.Windows.Forms.TabPage()
        Me.btnStartTestMode = New System.Windows.Forms.Button()
        Me.btnStopTestMode = New System.Windows.Forms.Button()
        Me.lvTestMode = New System.Windows.Forms.ListView()
        Me.listViewCol_Number = New System.Windows.Forms.ColumnHeader()
        Me.listViewCol_Manufacturer = New System.Windows.Forms.ColumnHeader()
        Me.listViewCol_UID = New System.Windows.Forms.ColumnHeader()
        Me.listViewCol_DSFID = New System.Windows.Forms.ColumnHeader()
        Me.tpScanMode = New System.Windows.Forms.TabPage()
        Me.gbpScanModeSetting = New System.Windows.Forms.GroupBox()
        Me.groupBox23 = New System.Windows.Forms.GroupBox()
        Me.rdbScanModeWithComAddr = New System.Windows.Forms.RadioButton()
        Me.rdbScanModeNoComAddr = New System.Windows.Forms.RadioButton()
        Me.groupBox24 = New System.Windows.Forms.GroupBox()
        Me.rdbScanModeWithUID = New System.Windows.Forms.RadioButton()
        Me.rdbScanModeNoUID = New System.Windows.Forms.RadioButton()
        Me.groupBox25 = New System.Windows.Forms.GroupBox()
        Me.rdbScanModeIncludeSpecifyBlock = New System.Windows.Forms.RadioButton()
        Me.rdbScanModeExcludeSpecifyBlock = New System.Windows.Forms.RadioButton()
        Me.groupBox26 = New System.Windows.Forms.GroupBox()
        Me.rdbScanModeWithSecWord = New System.Windows.Forms.RadioButton()
        Me.rdbScanModeNoSecWord = New System.Windows.Forms.RadioButton()
        Me.groupBox27 = New System.Windows.Forms.GroupBox()
        Me.rdbScanModeHex = New System.Windows.Forms.RadioButton()
        Me.rdbScanModeAscii = New System.Windows.Forms.RadioButton()
        Me.groupBox28 = New System.Windows.Forms.GroupBox()
        Me.rdbScanModeSwitchRF = New System.Windows.Forms.RadioButton()
        Me.rdbScanModeNotSwitchRF = New System.Windows.Forms.RadioButton()
        Me.groupBox29 = New System.Windows.Forms.GroupBox()
        Me.rdbScanModeBuzzerOn = New System.Windows.Forms.RadioButton()
        Me.rdbScanModeBuzzerOff = New System.Windows.Forms.RadioButton()
        Me.groupBox30 = New System.Windows.Forms.GroupBox()
        Me.rdbScanModeLedFlicker = New System.Windows.Forms.RadioButton()
        Me.rdbScanModeLedNoFlicker = New System.Windows.Forms.RadioButton()
        Me.label31 = New System.Windows.Forms.Label()
        Me.cbbScanModeStartBlock = New System.Windows.Forms.ComboBox()
        Me.label32 = New System.Windows.Forms.Label()
        Me.cbbScanModeBlockCount = New System.Windows.Forms.ComboBox()
        Me.label34 = New System.Windows.Forms.Label()
        Me.cbbScanModeStartByte = New System.Windows.Forms.ComboBox()
        Me.label33 = New System.Windows.Forms.Label()
        Me.cbbScanModeByteCount = New System.Windows.Forms.ComboBox()
        Me.label36 = New System.Windows.Forms.Label()
        Me.cbbScanModeSpaceMark = New System.Windows.Forms.ComboBox()
        Me.ckbScanModeCoustomSpaceMark = New System.Windows.Forms.CheckBox()
        Me.tbScanModeCoustomSpaceMark = New System.Windows.Forms.TextBox()
        Me.label35 = New System.Windows.Forms.Label()
        Me.cbbScanModeEndMark = New System.Windows.Forms.ComboBox()
        Me.ckbScanModeCoustomEndMark = New System.Windows.Forms.CheckBox()
        Me.tbScanModeCoustomEndMark = New System.Windows.Forms.TextBox()
        Me.btnStartScanMode = New System.Windows.Forms.Button()
        Me.btnStopScanMode = New System.Windows.Forms.Button()
        Me.btnDisplayOn = New System.Windows.Forms.Button()
        Me.btnDisplayOff = New System.Windows.Forms.Button()
        Me.btnCleanScanModeData = New System.Windows.Forms.Button()
        Me.tbScanModeData = New System.Windows.Forms.TextBox()
        Me.tpCustomizeBlockLength = New System.Windows.Forms.TabPage()
        Me.gbpRFSwitch2 = New System.Windows.Forms.GroupBox()
        Me.button2 = New System.Windows.Forms.Button()
        Me.button1 = New System.Windows.Forms.Button()
        Me.gbpUserBlockLength = New System.Windows.Forms.GroupBox()
        Me.label41 = New System.Windows.Forms.Label()
        Me.cbUserBlockSizeSet = New System.Windows.Forms.ComboBox()
        Me.btnSetUserBlockSize = New System.Windows.Forms.Button()
        Me.label42 = New System.Windows.Forms.Label()
        Me.tbUserBlockSizeGet = New System.Windows.Forms.TextBox()
        Me.btnGetUserBlockSize = New System.Windows.Forms.Button()
        Me.gbpInventory = New System.Windows.Forms.GroupBox()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.btnUserInventoryNoAFI = New System.Windows.Forms.Button()
        Me.btnUserInventoryWithAFI = New System.Windows.Forms.Button()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.btnUserNewInventoryScanNoAFI = New System.Windows.Forms.Button()
        Me.btnUserContinueInventoryScanNoAFI = New System.Windows.Forms.Button()
        Me.btnUserNewInventoryScanWithAFI = New System.Windows.Forms.Button()
        Me.btnUserContinueInventoryScanWithAFI = New System.Windows.Forms.Button()
        Me.label49 = New System.Windows.Forms.Label()
        Me.tbUserAFI = New System.Windows.Forms.TextBox()
        Me.gbpUserBlockOperation = New System.Windows.Forms.GroupBox()
        Me.label37 = New System.Windows.Forms.Label()
        Me.cbbUserUidList = New System.Windows.Forms.ComboBox()
        Me.groupBox38 = New System.Windows.Forms.GroupBox()
        Me.rdbUserAddressMode = New System.Windows.Forms.RadioButton()
        Me.rdbUserSelectMode = New System.Windows.Forms.RadioButton()
        Me.rdbUserNonAddressMode = New System.Windows.Forms.RadioButton()
        Me.label48 = New System.Windows.Forms.Label()
        Me.cbbUserWriteType = New System.Windows.Forms.ComboBox()
        Me.label47 = New System.Windows.Forms.Label()
        Me.cbbUserMaxBlockNum = New System.Windows.Forms.ComboBox()
        Me.label45 = New System.Windows.Forms.Label()
        Me.cbbUserBlockNumber = New System.Windows.Forms.ComboBox()
        Me.label44 = New System.Windows.Forms.Label()
        Me.cbbUserStartBlockNumber = New System.Windows.Forms.ComboBox()
        Me.label43 = New System.Windows.Forms.Label()
        Me.cbbUserEndBlockNumber = New System.Windows.Forms.ComboBox()
        Me.btnUserReadSingleBlock = New System.Windows.Forms.Button()
        Me.label38 = New System.Windows.Forms.Label()
        Me.tbUserDataGetted = New System.Windows.Forms.TextBox()
        Me.btnUserWriteSingleBlock = New System.Windows.Forms.Button()
        Me.label39 = New System.Windows.Forms.Label()
        Me.tbUserDataToWrite = New System.Windows.Forms.TextBox()
        Me.btnUserReadMultiBlock = New System.Windows.Forms.Button()
        Me.label40 = New System.Windows.Forms.Label()
        Me.tpTransparentCmd = New System.Windows.Forms.TabPage()
        Me.gbpTransparentRead = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbCmdTransparentRead = New System.Windows.Forms.TextBox()
        Me.btnTransparentRead = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tbResponeTransparentRead = New System.Windows.Forms.TextBox()
        Me.gbpTransparentWrite = New System.Windows.Forms.GroupBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.tbCmdTransparentWrite = New System.Windows.Forms.TextBox()
        Me.btnTransparentWrite = New System.Windows.Forms.Button()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.tbResponeTransparentWrite = New System.Windows.Forms.TextBox()
        Me.gbpSpecifyRsptimeTransparentCmd = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbCmdTransparentSpecifyResponeTime = New System.Windows.Forms.TextBox()
        Me.btnTransparentSpecifyResponeTime = New System.Windows.Forms.Button()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tbResponeTransparentSpecifyResponeTime = New System.Windows.Forms.TextBox()
        Me.timerTestMode = New System.Windows.Forms.Timer(Me.components)
        Me.timerScanMode = New System.Windows.Forms.Timer(Me.components)
        CType(Me.statusBPCmdInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.statusBPCommunicationStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.statusBPTagInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tpCmd.SuspendLayout()
        Me.groupBox8.SuspendLayout()
        Me.gpbReaderInfo.SuspendLayout()
        Me.gbpRFSwitch.SuspendLayout()
        Me.gbpWriteReaderAddress.SuspendLayout()
        Me.gbpWriteInventoryTime.SuspendLayout()
        Me.gbpTagAccessTime.SuspendLayout()
        Me.gbpInput.SuspendLayout()
        Me.gbpOutput.SuspendLayout()
        Me.gbpRelay.SuspendLayout()
        Me.gbpGetReceiveChannel.SuspendLayout()
        Me.gbpSetReceiveChannel.SuspendLayout()
        Me.gbpGetANT.SuspendLayout()
        Me.gbpSetANT.SuspendLayout()
        Me.gbpParseMode.SuspendLayout()
        Me.gbpModulation.SuspendLayout()
        Me.gbpInventorySingle.SuspendLayout()
        Me.gbpInventoryMulti.SuspendLayout()
        Me.groupBox9.SuspendLayout()
        Me.gpbSystemInfo.SuspendLayout()
        Me.gbpBlockOperation.SuspendLayout()
        Me.gbpAFI.SuspendLayout()
        Me.gbpDSFID.SuspendLayout()
        Me.gbpOtherCmd.SuspendLayout()
        Me.tpTestMode.SuspendLayout()
        Me.tpScanMode.SuspendLayout()
        Me.gbpScanModeSetting.SuspendLayout()
        Me.groupBox23.SuspendLayout()
        Me.groupBox24.SuspendLayout()
        Me.groupBox25.SuspendLayout()
        Me.groupBox26.SuspendLayout()
        Me.groupBox27.SuspendLayout()
        Me.groupBox28.SuspendLayout()
        Me.groupBox29.SuspendLayout()
        Me.groupBox30.SuspendLayout()
        Me.tpCustomizeBlockLength.SuspendLayout()
        Me.gbpRFSwitch2.SuspendLayout()
        Me.gbpUserBlockLength.SuspendLayout()
        Me.gbpInventory.SuspendLayout()
        Me.panel1.SuspendLayout()
        Me.panel2.SuspendLayout()
        Me.gbpUserBlockOperation.SuspendLayout()
        Me.groupBox38.SuspendLayout()
        Me.tpTransparentCmd.SuspendLayout()
        Me.gbpTransparentRead.SuspendLayout()
        Me.gbpTransparentWrite.SuspendLayout()
        Me.gbpSpecifyRsptimeTransparentCmd.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusBar1
        '
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.statusBPCmdInfo, Me.statusBPCommunicationStatus, Me.statusBPTagInfo})
        Me.StatusBar1.Location = New System.Drawing.Point(0, 698)
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(1000, 22)
        '
        'statusBPCmdInfo
        '
        Me.statusBPCmdInfo.Name = "statusBPCmdInfo"
        Me.statusBPCmdInfo.Width = 500
        '
        'statusBPCommunicationStatus
        '
        Me.statusBPCommunicationStatus.Name = "statusBPCommunicationStatus"
        Me.statusBPCommunicationStatus.Width = 150
        '
        'statusBPTagInfo
        '
        Me.statusBPTagInfo.Name = "statusBPTagInfo"
        Me.statusBPTagInfo.Width = 350
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpCmd)
        Me.TabControl1.Controls.Add(Me.tpTestMode)
        Me.TabControl1.Controls.Add(Me.tpScanMode)
        Me.TabControl1.Controls.Add(Me.tpCustomizeBlockLength)
        Me.TabControl1.Controls.Add(Me.tpTransparentCmd)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(1000, 698)
        '
        'tpCmd
        '
        Me.tpCmd.Controls.Add(Me.groupBox8)
        Me.tpCmd.Controls.Add(Me.gpbReaderInfo)
        Me.tpCmd.Controls.Add(Me.gbpRFSwitch)
        Me.tpCmd.Controls.Add(Me.gbpWriteReaderAddress)
        Me.tpCmd.Controls.Add(Me.gbpWriteInventoryTime)
        Me.tpCmd.Controls.Add(Me.gbpTagAccessTime)
        Me.tpCmd.Controls.Add(Me.gbpInput)
        Me.tpCmd.Controls.Add(Me.gbpOutput)
        Me.tpCmd.Controls.Add(Me.gbpRelay)
        Me.tpCmd.Controls.Add(Me.gbpGetReceiveChannel)
        Me.tpCmd.Controls.Add(Me.gbpSetReceiveChannel)
        Me.tpCmd.Controls.Add(Me.gbpGetANT)
        Me.tpCmd.Controls.Add(Me.gbpSetANT)
        Me.tpCmd.Controls.Add(Me.gbpParseMode)
        Me.tpCmd.Controls.Add(Me.gbpModulation)
        Me.tpCmd.Controls.Add(Me.gbpInventorySingle)
        Me.tpCmd.Controls.Add(Me.gbpInventoryMulti)
        Me.tpCmd.Controls.Add(Me.label28)
        Me.tpCmd.Controls.Add(Me.label29)
        Me.tpCmd.Controls.Add(Me.labelCardNum)
        Me.tpCmd.Controls.Add(Me.lbUIDList)
        Me.tpCmd.Controls.Add(Me.groupBox9)
        Me.tpCmd.Controls.Add(Me.cbbUIDListforInfo)
        Me.tpCmd.Controls.Add(Me.gpbSystemInfo)
        Me.tpCmd.Controls.Add(Me.gbpBlockOperation)
        Me.tpCmd.Controls.Add(Me.gbpAFI)
        Me.tpCmd.Controls.Add(Me.gbpDSFID)
        Me.tpCmd.Controls.Add(Me.gbpOtherCmd)
        Me.tpCmd.Location = New System.Drawing.Point(4, 22)
        Me.tpCmd.Name = "tpCmd"
        Me.tpCmd.Size = New System.Drawing.Size(992, 672)
        Me.tpCmd.Text = "Commands"
        '
        'groupBox8
        '
        Me.groupBox8.Controls.Add(Me.label7)
        Me.groupBox8.Controls.Add(Me.cbbComPortList)
        Me.groupBox8.Controls.Add(Me.btnOpenComPort)
        Me.groupBox8.Controls.Add(Me.btnCloseComPort)
        Me.groupBox8.Controls.Add(Me.label6)
        Me.groupBox8.Controls.Add(Me.cbbAlreadyOpenedPortList)
        Me.groupBox8.Controls.Add(Me.label2)
        Me.groupBox8.Controls.Add(Me.tbReaderAddr)
        Me.groupBox8.Location = New System.Drawing.Point(6, 6)
        Me.groupBox8.Name = "groupBox8"
        Me.groupBox8.Size = New System.Drawing.Size(484, 78)
        Me.groupBox8.Text = "Communication Port"
        '
        'label7
        '
        Me.label7.Location = New System.Drawing.Point(10, 23)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(85, 16)
        Me.label7.Text = "Port:"
        '
        'cbbComPortList
        '
        Me.cbbComPortList.Items.AddRange(New Object() {"Auto", "COM1", "COM2", "COM3", "COM4", "COM5", "COM6", "COM7", "COM8", "COM9", "COM10", "COM11", "COM12", "COM13", "COM14", "COM15", "COM16"})
        Me.cbbComPortList.Location = New System.Drawing.Point(100, 20)
        Me.cbbComPortList.Name = "cbbComPortList"
        Me.cbbComPortList.Size = New System.Drawing.Size(85, 21)
        '
        'btnOpenComPort
        '
        Me.btnOpenComPort.Location = New System.Drawing.Point(200, 19)
        Me.btnOpenComPort.Name = "btnOpenComPort"
        Me.btnOpenComPort.Size = New System.Drawing.Size(110, 23)
        Me.btnOpenComPort.Text = "Open Port"
        '
        'btnCloseComPort
        '
        Me.btnCloseComPort.Location = New System.Drawing.Point(320, 19)
        Me.btnCloseComPort.Name = "btnCloseComPort"
        Me.btnCloseComPort.Size = New System.Drawing.Size(110, 23)
        Me.btnCloseComPort.Text = "Close Port"
        '
        'label6
        '
        Me.label6.Location = New System.Drawing.Point(10, 51)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(85, 16)
        Me.label6.Text = "Opened ports:"
        '
        'cbbAlreadyOpenedPortList
        '
        Me.cbbAlreadyOpenedPortList.Location = New System.Drawing.Point(100, 48)
        Me.cbbAlreadyOpenedPortList.Name = "cbbAlreadyOpenedPortList"
        Me.cbbAlreadyOpenedPortList.Size = New System.Drawing.Size(85, 21)
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(200, 51)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(110, 16)
        Me.label2.Text = "Reader address:"
        '
        'tbReaderAddr
        '
        Me.tbReaderAddr.Location = New System.Drawing.Point(320, 48)
        Me.tbReaderAddr.MaxLength = 2
        Me.tbReaderAddr.Name = "tbReaderAddr"
        Me.tbReaderAddr.Size = New System.Drawing.Size(40, 20)
        Me.tbReaderAddr.Text = "FF"
        '
        'gpbReaderInfo
        '
        Me.gpbReaderInfo.Controls.Add(Me.btnGetReaderInfo)
        Me.gpbReaderInfo.Controls.Add(Me.label1)
        Me.gpbReaderInfo.Controls.Add(Me.tbReaderInfoType)
        Me.gpbReaderInfo.Controls.Add(Me.label3)
        Me.gpbReaderInfo.Controls.Add(Me.tbReaderInfoVersion)
        Me.gpbReaderInfo.Controls.Add(Me.label4)
        Me.gpbReaderInfo.Controls.Add(Me.tbReadInfoAddr)
        Me.gpbReaderInfo.Controls.Add(Me.label5)
        Me.gpbReaderInfo.Controls.Add(Me.tbReaderInfoProtocol)
        Me.gpbReaderInfo.Controls.Add(Me.label12)
        Me.gpbReaderInfo.Controls.Add(Me.label13)
        Me.gpbReaderInfo.Controls.Add(Me.tbReaderInfoInventoryScanTime)
        Me.gpbReaderInfo.Location = New System.Drawing.Point(6, 88)
        Me.gpbReaderInfo.Name = "gpbReaderInfo"
        Me.gpbReaderInfo.Size = New System.Drawing.Size(484, 104)
        Me.gpbReaderInfo.Text = "Reader Information"
        '
        'btnGetReaderInfo
        '
        Me.btnGetReaderInfo.Location = New System.Drawing.Point(10, 19)
        Me.btnGetReaderInfo.Name = "btnGetReaderInfo"
        Me.btnGetReaderInfo.Size = New System.Drawing.Size(130, 23)
        Me.btnGetReaderInfo.Text = "Get Reader Info"
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(10, 51)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(45, 16)
        Me.label1.Text = "Type:"
        '
        'tbReaderInfoType
        '
        Me.tbReaderInfoType.Location = New System.Drawing.Point(60, 48)
        Me.tbReaderInfoType.Name = "tbReaderInfoType"
        Me.tbReaderInfoType.Size = New System.Drawing.Size(120, 20)
        '
        'label3
        '
        Me.label3.Location = New System.Drawing.Point(190, 51)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(60, 16)
        Me.label3.Text = "Version:"
        '
        'tbReaderInfoVersion
        '
        Me.tbReaderInfoVersion.Location = New System.Drawing.Point(255, 48)
        Me.tbReaderInfoVersion.Name = "tbReaderInfoVersion"
        Me.tbReaderInfoVersion.Size = New System.Drawing.Size(70, 20)
        '
        'label4
        '
        Me.label4.Location = New System.Drawing.Point(335, 51)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(60, 16)
        Me.label4.Text = "Address:"
        '
        'tbReadInfoAddr
        '
        Me.tbReadInfoAddr.Location = New System.Drawing.Point(400, 48)
        Me.tbReadInfoAddr.Name = "tbReadInfoAddr"
        Me.tbReadInfoAddr.Size = New System.Drawing.Size(70, 20)
        '
        'label5
        '
        Me.label5.Location = New System.Drawing.Point(10, 79)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(60, 16)
        Me.label5.Text = "Protocol:"
        '
        'tbReaderInfoProtocol
        '
        Me.tbReaderInfoProtocol.Location = New System.Drawing.Point(75, 76)
        Me.tbReaderInfoProtocol.Name = "tbReaderInfoProtocol"
        Me.tbReaderInfoProtocol.Size = New System.Drawing.Size(105, 20)
        '
        'label12
        '
        Me.label12.Location = New System.Drawing.Point(190, 72)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(75, 16)
        Me.label12.Text = "Inventory"
        '
        'label13
        '
        Me.label13.Location = New System.Drawing.Point(190, 86)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(75, 16)
        Me.label13.Text = "scan time:"
        '
        'tbReaderInfoInventoryScanTime
        '
        Me.tbReaderInfoInventoryScanTime.Location = New System.Drawing.Point(270, 76)
        Me.tbReaderInfoInventoryScanTime.Name = "tbReaderInfoInventoryScanTime"
        Me.tbReaderInfoInventoryScanTime.Size = New System.Drawing.Size(55, 20)
        '
        'gbpRFSwitch
        '
        Me.gbpRFSwitch.Controls.Add(Me.btnOpenRF)
        Me.gbpRFSwitch.Controls.Add(Me.btnCloseRF)
        Me.gbpRFSwitch.Location = New System.Drawing.Point(6, 196)
        Me.gbpRFSwitch.Name = "gbpRFSwitch"
        Me.gbpRFSwitch.Size = New System.Drawing.Size(156, 78)
        Me.gbpRFSwitch.Text = "RF"
        '
        'btnOpenRF
        '
        Me.btnOpenRF.Location = New System.Drawing.Point(10, 20)
        Me.btnOpenRF.Name = "btnOpenRF"
        Me.btnOpenRF.Size = New System.Drawing.Size(136, 23)
        Me.btnOpenRF.Text = "Open RF"
        '
        'btnCloseRF
        '
        Me.btnCloseRF.Location = New System.Drawing.Point(10, 48)
        Me.btnCloseRF.Name = "btnCloseRF"
        Me.btnCloseRF.Size = New System.Drawing.Size(136, 23)
        Me.btnCloseRF.Text = "Close RF"
        '
        'gbpWriteReaderAddress
        '
        Me.gbpWriteReaderAddress.Controls.Add(Me.label14)
        Me.gbpWriteReaderAddress.Controls.Add(Me.tbAddressToWrite)
        Me.gbpWriteReaderAddress.Controls.Add(Me.btnWriteAddress)
        Me.gbpWriteReaderAddress.Location = New System.Drawing.Point(167, 196)
        Me.gbpWriteReaderAddress.Name = "gbpWriteReaderAddress"
        Me.gbpWriteReaderAddress.Size = New System.Drawing.Size(156, 78)
        Me.gbpWriteReaderAddress.Text = "Write Reader Address"
        '
        'label14
        '
        Me.label14.Location = New System.Drawing.Point(10, 23)
        Me.label14.Name = "label14"
        Me.label14.Size = New System.Drawing.Size(80, 16)
        Me.label14.Text = "New address:"
        '
        'tbAddressToWrite
        '
        Me.tbAddressToWrite.Location = New System.Drawing.Point(95, 20)
        Me.tbAddressToWrite.MaxLength = 2
        Me.tbAddressToWrite.Name = "tbAddressToWrite"
        Me.tbAddressToWrite.Size = New System.Drawing.Size(50, 20)
        '
        'btnWriteAddress
        '
        Me.btnWriteAddress.Location = New System.Drawing.Point(10, 48)
        Me.btnWriteAddress.Name = "btnWriteAddress"
        Me.btnWriteAddress.Size = New System.Drawing.Size(136, 23)
        Me.btnWriteAddress.Text = "Write Address"
        '
        'gbpWriteInventoryTime
        '
        Me.gbpWriteInventoryTime.Controls.Add(Me.label25)
        Me.gbpWriteInventoryTime.Controls.Add(Me.cbbInventoryScanTimeToWrite)
        Me.gbpWriteInventoryTime.Controls.Add(Me.btnWriteInventoryScanTime)
        Me.gbpWriteInventoryTime.Location = New System.Drawing.Point(328, 196)
        Me.gbpWriteInventoryTime.Name = "gbpWriteInventoryTime"
        Me.gbpWriteInventoryTime.Size = New System.Drawing.Size(156, 78)
        Me.gbpWriteInventoryTime.Text = "Inventory Scan Time"
        '
        'label25
        '
        Me.label25.Location = New System.Drawing.Point(10, 23)
        Me.label25.Name = "label25"
        Me.label25.Size = New System.Drawing.Size(70, 16)
        Me.label25.Text = "Scan time:"
        '
        'cbbInventoryScanTimeToWrite
        '
        For i As Integer = 3 To 255
            Me.cbbInventoryScanTimeToWrite.Items.Add(i.ToString())
        Next
        Me.cbbInventoryScanTimeToWrite.Location = New System.Drawing.Point(85, 20)
        Me.cbbInventoryScanTimeToWrite.Name = "cbbInventoryScanTimeToWrite"
        Me.cbbInventoryScanTimeToWrite.Size = New System.Drawing.Size(60, 21)
        '
        'btnWriteInventoryScanTime
        '
        Me.btnWriteInventoryScanTime.Location = New System.Drawing.Point(10, 48)
        Me.btnWriteInventoryScanTime.Name = "btnWriteInventoryScanTime"
        Me.btnWriteInventoryScanTime.Size = New System.Drawing.Size(136, 23)
        Me.btnWriteInventoryScanTime.Text = "Write Scan Time"
        '
        'gbpTagAccessTime
        '
        Me.gbpTagAccessTime.Controls.Add(Me.label26)
        Me.gbpTagAccessTime.Controls.Add(Me.cbbAccessTimeToSet)
        Me.gbpTagAccessTime.Controls.Add(Me.btnSetAccessTime)
        Me.gbpTagAccessTime.Controls.Add(Me.label27)
        Me.gbpTagAccessTime.Controls.Add(Me.tbAccessTimeGetted)
        Me.gbpTagAccessTime.Controls.Add(Me.btnGetAccessTime)
        Me.gbpTagAccessTime.Location = New System.Drawing.Point(6, 278)
        Me.gbpTagAccessTime.Name = "gbpTagAccessTime"
        Me.gbpTagAccessTime.Size = New System.Drawing.Size(317, 78)
        Me.gbpTagAccessTime.Text = "Tag Access Time"
        '
        'label26
        '
        Me.label26.Location = New System.Drawing.Point(10, 23)
        Me.label26.Name = "label26"
        Me.label26.Size = New System.Drawing.Size(65, 16)
        Me.label26.Text = "Set time:"
        '
        'cbbAccessTimeToSet
        '
        For i As Integer = 0 To 255
            Me.cbbAccessTimeToSet.Items.Add(i.ToString())
        Next
        Me.cbbAccessTimeToSet.Location = New System.Drawing.Point(80, 20)
        Me.cbbAccessTimeToSet.Name = "cbbAccessTimeToSet"
        Me.cbbAccessTimeToSet.Size = New System.Drawing.Size(60, 21)
        '
        'btnSetAccessTime
        '
        Me.btnSetAccessTime.Location = New System.Drawing.Point(155, 19)
        Me.btnSetAccessTime.Name = "btnSetAccessTime"
        Me.btnSetAccessTime.Size = New System.Drawing.Size(150, 23)
        Me.btnSetAccessTime.Text = "Set Access Time"
        '
        'label27
        '
        Me.label27.Location = New System.Drawing.Point(10, 51)
        Me.label27.Name = "label27"
        Me.label27.Size = New System.Drawing.Size(65, 16)
        Me.label27.Text = "Current:"
        '
        'tbAccessTimeGetted
        '
        Me.tbAccessTimeGetted.Location = New System.Drawing.Point(80, 48)
        Me.tbAccessTimeGetted.Name = "tbAccessTimeGetted"
        Me.tbAccessTimeGetted.Size = New System.Drawing.Size(60, 20)
        '
        'btnGetAccessTime
        '
        Me.btnGetAccessTime.Location = New System.Drawing.Point(155, 47)
        Me.btnGetAccessTime.Name = "btnGetAccessTime"
        Me.btnGetAccessTime.Size = New System.Drawing.Size(150, 23)
        Me.btnGetAccessTime.Text = "Get Access Time"
        '
        'gbpInput
        '
        Me.gbpInput.Controls.Add(Me.tbInputStatus)
        Me.gbpInput.Controls.Add(Me.btnGetInputStatus)
        Me.gbpInput.Location = New System.Drawing.Point(328, 278)
        Me.gbpInput.Name = "gbpInput"
        Me.gbpInput.Size = New System.Drawing.Size(156, 78)
        Me.gbpInput.Text = "Input"
        '
        'tbInputStatus
        '
        Me.tbInputStatus.Location = New System.Drawing.Point(10, 20)
        Me.tbInputStatus.Name = "tbInputStatus"
        Me.tbInputStatus.Size = New System.Drawing.Size(136, 20)
        '
        'btnGetInputStatus
        '
        Me.btnGetInputStatus.Location = New System.Drawing.Point(10, 48)
        Me.btnGetInputStatus.Name = "btnGetInputStatus"
        Me.btnGetInputStatus.Size = New System.Drawing.Size(136, 23)
        Me.btnGetInputStatus.Text = "Get Input"
        '
        'gbpOutput
        '
        Me.gbpOutput.Controls.Add(Me.label15)
        Me.gbpOutput.Controls.Add(Me.cbbOutput1Status)
        Me.gbpOutput.Controls.Add(Me.label16)
        Me.gbpOutput.Controls.Add(Me.cbbOutput2Status)
        Me.gbpOutput.Controls.Add(Me.btnSetOutputStatus)
        Me.gbpOutput.Location = New System.Drawing.Point(6, 360)
        Me.gbpOutput.Name = "gbpOutput"
        Me.gbpOutput.Size = New System.Drawing.Size(317, 78)
        Me.gbpOutput.Text = "Output"
        '
        'label15
        '
        Me.label15.Location = New System.Drawing.Point(10, 23)
        Me.label15.Name = "label15"
        Me.label15.Size = New System.Drawing.Size(65, 16)
        Me.label15.Text = "Output1"
        '
        'cbbOutput1Status
        '
        Me.cbbOutput1Status.Items.AddRange(New Object() {"Low", "High"})
        Me.cbbOutput1Status.Location = New System.Drawing.Point(80, 20)
        Me.cbbOutput1Status.Name = "cbbOutput1Status"
        Me.cbbOutput1Status.Size = New System.Drawing.Size(70, 21)
        '
        'label16
        '
        Me.label16.Location = New System.Drawing.Point(10, 51)
        Me.label16.Name = "label16"
        Me.label16.Size = New System.Drawing.Size(65, 16)
        Me.label16.Text = "Output2"
        '
        'cbbOutput2Status
        '
        Me.cbbOutput2Status.Items.AddRange(New Object() {"Low", "High"})
        Me.cbbOutput2Status.Location = New System.Drawing.Point(80, 48)
        Me.cbbOutput2Status.Name = "cbbOutput2Status"
        Me.cbbOutput2Status.Size = New System.Drawing.Size(70, 21)
        '
        'btnSetOutputStatus
        '
        Me.btnSetOutputStatus.Location = New System.Drawing.Point(165, 33)
        Me.btnSetOutputStatus.Name = "btnSetOutputStatus"
        Me.btnSetOutputStatus.Size = New System.Drawing.Size(140, 23)
        Me.btnSetOutputStatus.Text = "Set Output"
        '
        'gbpRelay
        '
        Me.gbpRelay.Controls.Add(Me.cbbRelayControl)
        Me.gbpRelay.Controls.Add(Me.btnSetRelay)
        Me.gbpRelay.Location = New System.Drawing.Point(328, 360)
        Me.gbpRelay.Name = "gbpRelay"
        Me.gbpRelay.Size = New System.Drawing.Size(156, 78)
        Me.gbpRelay.Text = "Relay"
        '
        'cbbRelayControl
        '
        Me.cbbRelayControl.Items.AddRange(New Object() {"Off", "On"})
        Me.cbbRelayControl.Location = New System.Drawing.Point(10, 20)
        Me.cbbRelayControl.Name = "cbbRelayControl"
        Me.cbbRelayControl.Size = New System.Drawing.Size(136, 21)
        '
        'btnSetRelay
        '
        Me.btnSetRelay.Location = New System.Drawing.Point(10, 48)
        Me.btnSetRelay.Name = "btnSetRelay"
        Me.btnSetRelay.Size = New System.Drawing.Size(136, 23)
        Me.btnSetRelay.Text = "Set Relay"
        '
        'gbpGetReceiveChannel
        '
        Me.gbpGetReceiveChannel.Controls.Add(Me.tbReceiveChannelStatus)
        Me.gbpGetReceiveChannel.Controls.Add(Me.btnGetReceiveChannelStatus)
        Me.gbpGetReceiveChannel.Location = New System.Drawing.Point(6, 442)
        Me.gbpGetReceiveChannel.Name = "gbpGetReceiveChannel"
        Me.gbpGetReceiveChannel.Size = New System.Drawing.Size(156, 78)
        Me.gbpGetReceiveChannel.Text = "Receive Channel"
        '
        'tbReceiveChannelStatus
        '
        Me.tbReceiveChannelStatus.Location = New System.Drawing.Point(10, 20)
        Me.tbReceiveChannelStatus.Name = "tbReceiveChannelStatus"
        Me.tbReceiveChannelStatus.Size = New System.Drawing.Size(136, 20)
        '
        'btnGetReceiveChannelStatus
        '
        Me.btnGetReceiveChannelStatus.Location = New System.Drawing.Point(10, 48)
        Me.btnGetReceiveChannelStatus.Name = "btnGetReceiveChannelStatus"
        Me.btnGetReceiveChannelStatus.Size = New System.Drawing.Size(136, 23)
        Me.btnGetReceiveChannelStatus.Text = "Get Channel"
        '
        'gbpSetReceiveChannel
        '
        Me.gbpSetReceiveChannel.Controls.Add(Me.checkBSetRTXChannel)
        Me.gbpSetReceiveChannel.Controls.Add(Me.checkBSetRXChannel)
        Me.gbpSetReceiveChannel.Controls.Add(Me.btnSetReceiveChannel)
        Me.gbpSetReceiveChannel.Location = New System.Drawing.Point(167, 442)
        Me.gbpSetReceiveChannel.Name = "gbpSetReceiveChannel"
        Me.gbpSetReceiveChannel.Size = New System.Drawing.Size(156, 78)
        Me.gbpSetReceiveChannel.Text = "Set Receive Channel"
        '
        'checkBSetRTXChannel
        '
        Me.checkBSetRTXChannel.Location = New System.Drawing.Point(10, 20)
        Me.checkBSetRTXChannel.Checked = True
        Me.checkBSetRTXChannel.Name = "checkBSetRTXChannel"
        Me.checkBSetRTXChannel.Size = New System.Drawing.Size(65, 20)
        Me.checkBSetRTXChannel.Text = "TX/RX"
        '
        'checkBSetRXChannel
        '
        Me.checkBSetRXChannel.Location = New System.Drawing.Point(80, 20)
        Me.checkBSetRXChannel.Name = "checkBSetRXChannel"
        Me.checkBSetRXChannel.Size = New System.Drawing.Size(70, 20)
        Me.checkBSetRXChannel.Text = "RX only"
        '
        'btnSetReceiveChannel
        '
        Me.btnSetReceiveChannel.Location = New System.Drawing.Point(10, 48)
        Me.btnSetReceiveChannel.Name = "btnSetReceiveChannel"
        Me.btnSetReceiveChannel.Size = New System.Drawing.Size(136, 23)
        Me.btnSetReceiveChannel.Text = "Set Channel"
        '
        'gbpGetANT
        '
        Me.gbpGetANT.Controls.Add(Me.tbANTCurrentUsed)
        Me.gbpGetANT.Controls.Add(Me.btnGetCurrentANT)
        Me.gbpGetANT.Location = New System.Drawing.Point(328, 442)
        Me.gbpGetANT.Name = "gbpGetANT"
        Me.gbpGetANT.Size = New System.Drawing.Size(156, 78)
        Me.gbpGetANT.Text = "Antenna"
        '
        'tbANTCurrentUsed
        '
        Me.tbANTCurrentUsed.Location = New System.Drawing.Point(10, 20)
        Me.tbANTCurrentUsed.Name = "tbANTCurrentUsed"
        Me.tbANTCurrentUsed.Size = New System.Drawing.Size(136, 20)
        '
        'btnGetCurrentANT
        '
        Me.btnGetCurrentANT.Location = New System.Drawing.Point(10, 48)
        Me.btnGetCurrentANT.Name = "btnGetCurrentANT"
        Me.btnGetCurrentANT.Size = New System.Drawing.Size(136, 23)
        Me.btnGetCurrentANT.Text = "Get Antenna"
        '
        'gbpSetANT
        '
        Me.gbpSetANT.Controls.Add(Me.rbANT1)
        Me.gbpSetANT.Controls.Add(Me.rbANT2)
        Me.gbpSetANT.Controls.Add(Me.rbANT3)
        Me.gbpSetANT.Controls.Add(Me.rbANT4)
        Me.gbpSetANT.Controls.Add(Me.bntSetActiveANT)
        Me.gbpSetANT.Location = New System.Drawing.Point(6, 524)
        Me.gbpSetANT.Name = "gbpSetANT"
        Me.gbpSetANT.Size = New System.Drawing.Size(156, 84)
        Me.gbpSetANT.Text = "Set Antenna"
        '
        'rbANT1
        '
        Me.rbANT1.Location = New System.Drawing.Point(10, 16)
        Me.rbANT1.Checked = True
        Me.rbANT1.Name = "rbANT1"
        Me.rbANT1.Size = New System.Drawing.Size(65, 20)
        Me.rbANT1.Text = "ANT1"
        '
        'rbANT2
        '
        Me.rbANT2.Location = New System.Drawing.Point(80, 16)
        Me.rbANT2.Name = "rbANT2"
        Me.rbANT2.Size = New System.Drawing.Size(65, 20)
        Me.rbANT2.Text = "ANT2"
        '
        'rbANT3
        '
        Me.rbANT3.Location = New System.Drawing.Point(10, 36)
        Me.rbANT3.Name = "rbANT3"
        Me.rbANT3.Size = New System.Drawing.Size(65, 20)
        Me.rbANT3.Text = "ANT3"
        '
        'rbANT4
        '
        Me.rbANT4.Location = New System.Drawing.Point(80, 36)
        Me.rbANT4.Name = "rbANT4"
        Me.rbANT4.Size = New System.Drawing.Size(65, 20)
        Me.rbANT4.Text = "ANT4"
        '
        'bntSetActiveANT
        '
        Me.bntSetActiveANT.Location = New System.Drawing.Point(10, 57)
        Me.bntSetActiveANT.Name = "bntSetActiveANT"
        Me.bntSetActiveANT.Size = New System.Drawing.Size(136, 23)
        Me.bntSetActiveANT.Text = "Set Antenna"
        '
        'gbpParseMode
        '
        Me.gbpParseMode.Controls.Add(Me.rdbParseModeWPPM)
        Me.gbpParseMode.Controls.Add(Me.rdbParseModeDPPM)
        Me.gbpParseMode.Location = New System.Drawing.Point(167, 524)
        Me.gbpParseMode.Name = "gbpParseMode"
        Me.gbpParseMode.Size = New System.Drawing.Size(156, 84)
        Me.gbpParseMode.Text = "Parse Mode"
        '
        'rdbParseModeWPPM
        '
        Me.rdbParseModeWPPM.Location = New System.Drawing.Point(10, 22)
        Me.rdbParseModeWPPM.Checked = True
        Me.rdbParseModeWPPM.Name = "rdbParseModeWPPM"
        Me.rdbParseModeWPPM.Size = New System.Drawing.Size(136, 20)
        Me.rdbParseModeWPPM.Text = "WPPM"
        '
        'rdbParseModeDPPM
        '
        Me.rdbParseModeDPPM.Location = New System.Drawing.Point(10, 48)
        Me.rdbParseModeDPPM.Name = "rdbParseModeDPPM"
        Me.rdbParseModeDPPM.Size = New System.Drawing.Size(136, 20)
        Me.rdbParseModeDPPM.Text = "DPPM"
        '
        'gbpModulation
        '
        Me.gbpModulation.Controls.Add(Me.rdbModulation10)
        Me.gbpModulation.Controls.Add(Me.rdbModulation100)
        Me.gbpModulation.Location = New System.Drawing.Point(328, 524)
        Me.gbpModulation.Name = "gbpModulation"
        Me.gbpModulation.Size = New System.Drawing.Size(156, 84)
        Me.gbpModulation.Text = "Modulation"
        '
        'rdbModulation10
        '
        Me.rdbModulation10.Location = New System.Drawing.Point(10, 22)
        Me.rdbModulation10.Checked = True
        Me.rdbModulation10.Name = "rdbModulation10"
        Me.rdbModulation10.Size = New System.Drawing.Size(136, 20)
        Me.rdbModulation10.Text = "10%"
        '
        'rdbModulation100
        '
        Me.rdbModulation100.Location = New System.Drawing.Point(10, 48)
        Me.rdbModulation100.Name = "rdbModulation100"
        Me.rdbModulation100.Size = New System.Drawing.Size(136, 20)
        Me.rdbModulation100.Text = "100%"
        '
        'gbpInventorySingle
        '
        Me.gbpInventorySingle.Controls.Add(Me.btnInventoryNoAFI)
        Me.gbpInventorySingle.Controls.Add(Me.btnInventoryWithAFI)
        Me.gbpInventorySingle.Location = New System.Drawing.Point(496, 6)
        Me.gbpInventorySingle.Name = "gbpInventorySingle"
        Me.gbpInventorySingle.Size = New System.Drawing.Size(150, 78)
        Me.gbpInventorySingle.Text = "Inventory"
        '
        'btnInventoryNoAFI
        '
        Me.btnInventoryNoAFI.Location = New System.Drawing.Point(10, 20)
        Me.btnInventoryNoAFI.Name = "btnInventoryNoAFI"
        Me.btnInventoryNoAFI.Size = New System.Drawing.Size(130, 23)
        Me.btnInventoryNoAFI.Text = "Inventory"
        '
        'btnInventoryWithAFI
        '
        Me.btnInventoryWithAFI.Location = New System.Drawing.Point(10, 48)
        Me.btnInventoryWithAFI.Name = "btnInventoryWithAFI"
        Me.btnInventoryWithAFI.Size = New System.Drawing.Size(130, 23)
        Me.btnInventoryWithAFI.Text = "Inventory with AFI"
        '
        'gbpInventoryMulti
        '
        Me.gbpInventoryMulti.Controls.Add(Me.btnNewInventoryScanNoAFI)
        Me.gbpInventoryMulti.Controls.Add(Me.btnContinueInventoryScanNoAFI)
        Me.gbpInventoryMulti.Controls.Add(Me.btnNewInventoryScanWithAFI)
        Me.gbpInventoryMulti.Controls.Add(Me.btnContinueInventoryScanWithAFI)
        Me.gbpInventoryMulti.Location = New System.Drawing.Point(652, 6)
        Me.gbpInventoryMulti.Name = "gbpInventoryMulti"
        Me.gbpInventoryMulti.Size = New System.Drawing.Size(334, 78)
        Me.gbpInventoryMulti.Text = "Multi-Tag Inventory"
        '
        'btnNewInventoryScanNoAFI
        '
        Me.btnNewInventoryScanNoAFI.Location = New System.Drawing.Point(10, 20)
        Me.btnNewInventoryScanNoAFI.Name = "btnNewInventoryScanNoAFI"
        Me.btnNewInventoryScanNoAFI.Size = New System.Drawing.Size(155, 23)
        Me.btnNewInventoryScanNoAFI.Text = "New Scan"
        '
        'btnContinueInventoryScanNoAFI
        '
        Me.btnContinueInventoryScanNoAFI.Location = New System.Drawing.Point(170, 20)
        Me.btnContinueInventoryScanNoAFI.Name = "btnContinueInventoryScanNoAFI"
        Me.btnContinueInventoryScanNoAFI.Size = New System.Drawing.Size(155, 23)
        Me.btnContinueInventoryScanNoAFI.Text = "Continue Scan"
        '
        'btnNewInventoryScanWithAFI
        '
        Me.btnNewInventoryScanWithAFI.Location = New System.Drawing.Point(10, 48)
        Me.btnNewInventoryScanWithAFI.Name = "btnNewInventoryScanWithAFI"
        Me.btnNewInventoryScanWithAFI.Size = New System.Drawing.Size(155, 23)
        Me.btnNewInventoryScanWithAFI.Text = "New Scan with AFI"
        '
        'btnContinueInventoryScanWithAFI
        '
        Me.btnContinueInventoryScanWithAFI.Location = New System.Drawing.Point(170, 48)
        Me.btnContinueInventoryScanWithAFI.Name = "btnContinueInventoryScanWithAFI"
        Me.btnContinueInventoryScanWithAFI.Size = New System.Drawing.Size(155, 23)
        Me.btnContinueInventoryScanWithAFI.Text = "Continue Scan with AFI"
        '
        'label28
        '
        Me.label28.Location = New System.Drawing.Point(496, 90)
        Me.label28.Name = "label28"
        Me.label28.Size = New System.Drawing.Size(120, 16)
        Me.label28.Text = "UID list:"
        '
        'label29
        '
        Me.label29.Location = New System.Drawing.Point(630, 90)
        Me.label29.Name = "label29"
        Me.label29.Size = New System.Drawing.Size(60, 16)
        Me.label29.Text = "Tags:"
        '
        'labelCardNum
        '
        Me.labelCardNum.Location = New System.Drawing.Point(695, 90)
        Me.labelCardNum.Name = "labelCardNum"
        Me.labelCardNum.Size = New System.Drawing.Size(40, 16)
        Me.labelCardNum.Text = "0"
        '
        'lbUIDList
        '
        Me.lbUIDList.Location = New System.Drawing.Point(496, 108)
        Me.lbUIDList.Name = "lbUIDList"
        Me.lbUIDList.Size = New System.Drawing.Size(240, 92)
        '
        'groupBox9
        '
        Me.groupBox9.Controls.Add(Me.rdbAddressMode)
        Me.groupBox9.Controls.Add(Me.rdbSelectMode)
        Me.groupBox9.Controls.Add(Me.rdbNonAddressMode)
        Me.groupBox9.Location = New System.Drawing.Point(742, 86)
        Me.groupBox9.Name = "groupBox9"
        Me.groupBox9.Size = New System.Drawing.Size(244, 88)
        Me.groupBox9.Text = "Access Mode"
        '
        'rdbAddressMode
        '
        Me.rdbAddressMode.Location = New System.Drawing.Point(10, 18)
        Me.rdbAddressMode.Checked = True
        Me.rdbAddressMode.Name = "rdbAddressMode"
        Me.rdbAddressMode.Size = New System.Drawing.Size(220, 20)
        Me.rdbAddressMode.Text = "Address mode"
        '
        'rdbSelectMode
        '
        Me.rdbSelectMode.Location = New System.Drawing.Point(10, 40)
        Me.rdbSelectMode.Name = "rdbSelectMode"
        Me.rdbSelectMode.Size = New System.Drawing.Size(220, 20)
        Me.rdbSelectMode.Text = "Select mode"
        '
        'rdbNonAddressMode
        '
        Me.rdbNonAddressMode.Location = New System.Drawing.Point(10, 62)
        Me.rdbNonAddressMode.Name = "rdbNonAddressMode"
        Me.rdbNonAddressMode.Size = New System.Drawing.Size(220, 20)
        Me.rdbNonAddressMode.Text = "Non-address mode"
        '
        'cbbUIDListforInfo
        '
        Me.cbbUIDListforInfo.Location = New System.Drawing.Point(742, 179)
        Me.cbbUIDListforInfo.Name = "cbbUIDListforInfo"
        Me.cbbUIDListforInfo.Size = New System.Drawing.Size(244, 21)
        '
        'gpbSystemInfo
        '
        Me.gpbSystemInfo.Controls.Add(Me.btnGetSystemInfo)
        Me.gpbSystemInfo.Controls.Add(Me.tbSystemInfoData)
        Me.gpbSystemInfo.Controls.Add(Me.tbSystemInfo)
        Me.gpbSystemInfo.Location = New System.Drawing.Point(496, 206)
        Me.gpbSystemInfo.Name = "gpbSystemInfo"
        Me.gpbSystemInfo.Size = New System.Drawing.Size(490, 78)
        Me.gpbSystemInfo.Text = "System Information"
        '
        'btnGetSystemInfo
        '
        Me.btnGetSystemInfo.Location = New System.Drawing.Point(10, 19)
        Me.btnGetSystemInfo.Name = "btnGetSystemInfo"
        Me.btnGetSystemInfo.Size = New System.Drawing.Size(130, 23)
        Me.btnGetSystemInfo.Text = "Get System Info"
        '
        'tbSystemInfoData
        '
        Me.tbSystemInfoData.Location = New System.Drawing.Point(150, 20)
        Me.tbSystemInfoData.Name = "tbSystemInfoData"
        Me.tbSystemInfoData.Size = New System.Drawing.Size(330, 20)
        '
        'tbSystemInfo
        '
        Me.tbSystemInfo.Location = New System.Drawing.Point(10, 48)
        Me.tbSystemInfo.Name = "tbSystemInfo"
        Me.tbSystemInfo.Size = New System.Drawing.Size(470, 20)
        '
        'gbpBlockOperation
        '
        Me.gbpBlockOperation.Controls.Add(Me.label17)
        Me.gbpBlockOperation.Controls.Add(Me.cbbWriteType)
        Me.gbpBlockOperation.Controls.Add(Me.label18)
        Me.gbpBlockOperation.Controls.Add(Me.cbbMaxBlockNum)
        Me.gbpBlockOperation.Controls.Add(Me.label19)
        Me.gbpBlockOperation.Controls.Add(Me.cbbBlockSize)
        Me.gbpBlockOperation.Controls.Add(Me.label20)
        Me.gbpBlockOperation.Controls.Add(Me.cbbBlockNumToOperation)
        Me.gbpBlockOperation.Controls.Add(Me.label21)
        Me.gbpBlockOperation.Controls.Add(Me.cbbBeginBlok)
        Me.gbpBlockOperation.Controls.Add(Me.label22)
        Me.gbpBlockOperation.Controls.Add(Me.cbbEndBlockNum)
        Me.gbpBlockOperation.Controls.Add(Me.btnReadSingleBlock)
        Me.gbpBlockOperation.Controls.Add(Me.tbDataReaded)
        Me.gbpBlockOperation.Controls.Add(Me.btnWriteSingleBlock)
        Me.gbpBlockOperation.Controls.Add(Me.tbDataToWrite)
        Me.gbpBlockOperation.Controls.Add(Me.btnLcokBlock)
        Me.gbpBlockOperation.Controls.Add(Me.btnReadMultiBlock)
        Me.gbpBlockOperation.Location = New System.Drawing.Point(496, 288)
        Me.gbpBlockOperation.Name = "gbpBlockOperation"
        Me.gbpBlockOperation.Size = New System.Drawing.Size(490, 168)
        Me.gbpBlockOperation.Text = "Block Operation"
        '
        'label17
        '
        Me.label17.Location = New System.Drawing.Point(10, 23)
        Me.label17.Name = "label17"
        Me.label17.Size = New System.Drawing.Size(75, 16)
        Me.label17.Text = "Write type:"
        '
        'cbbWriteType
        '
        Me.cbbWriteType.Location = New System.Drawing.Point(90, 20)
        Me.cbbWriteType.Name = "cbbWriteType"
        Me.cbbWriteType.Size = New System.Drawing.Size(55, 21)
        '
        'label18
        '
        Me.label18.Location = New System.Drawing.Point(160, 23)
        Me.label18.Name = "label18"
        Me.label18.Size = New System.Drawing.Size(75, 16)
        Me.label18.Text = "Max block:"
        '
        'cbbMaxBlockNum
        '
        Me.cbbMaxBlockNum.Location = New System.Drawing.Point(240, 20)
        Me.cbbMaxBlockNum.Name = "cbbMaxBlockNum"
        Me.cbbMaxBlockNum.Size = New System.Drawing.Size(60, 21)
        '
        'label19
        '
        Me.label19.Location = New System.Drawing.Point(315, 23)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(75, 16)
        Me.label19.Text = "Block size:"
        '
        'cbbBlockSize
        '
        Me.cbbBlockSize.Location = New System.Drawing.Point(395, 20)
        Me.cbbBlockSize.Name = "cbbBlockSize"
        Me.cbbBlockSize.Size = New System.Drawing.Size(55, 21)
        '
        'label20
        '
        Me.label20.Location = New System.Drawing.Point(10, 51)
        Me.label20.Name = "label20"
        Me.label20.Size = New System.Drawing.Size(75, 16)
        Me.label20.Text = "Block:"
        '
        'cbbBlockNumToOperation
        '
        Me.cbbBlockNumToOperation.Location = New System.Drawing.Point(90, 48)
        Me.cbbBlockNumToOperation.Name = "cbbBlockNumToOperation"
        Me.cbbBlockNumToOperation.Size = New System.Drawing.Size(55, 21)
        '
        'label21
        '
        Me.label21.Location = New System.Drawing.Point(160, 51)
        Me.label21.Name = "label21"
        Me.label21.Size = New System.Drawing.Size(75, 16)
        Me.label21.Text = "From block:"
        '
        'cbbBeginBlok
        '
        Me.cbbBeginBlok.Location = New System.Drawing.Point(240, 48)
        Me.cbbBeginBlok.Name = "cbbBeginBlok"
        Me.cbbBeginBlok.Size = New System.Drawing.Size(60, 21)
        '
        'label22
        '
        Me.label22.Location = New System.Drawing.Point(315, 51)
        Me.label22.Name = "label22"
        Me.label22.Size = New System.Drawing.Size(75, 16)
        Me.label22.Text = "To block:"
        '
        'cbbEndBlockNum
        '
        Me.cbbEndBlockNum.Location = New System.Drawing.Point(395, 48)
        Me.cbbEndBlockNum.Name = "cbbEndBlockNum"
        Me.cbbEndBlockNum.Size = New System.Drawing.Size(55, 21)
        '
        'btnReadSingleBlock
        '
        Me.btnReadSingleBlock.Location = New System.Drawing.Point(10, 78)
        Me.btnReadSingleBlock.Name = "btnReadSingleBlock"
        Me.btnReadSingleBlock.Size = New System.Drawing.Size(120, 23)
        Me.btnReadSingleBlock.Text = "Read Block"
        '
        'tbDataReaded
        '
        Me.tbDataReaded.Location = New System.Drawing.Point(140, 79)
        Me.tbDataReaded.Name = "tbDataReaded"
        Me.tbDataReaded.Size = New System.Drawing.Size(340, 20)
        '
        'btnWriteSingleBlock
        '
        Me.btnWriteSingleBlock.Location = New System.Drawing.Point(10, 106)
        Me.btnWriteSingleBlock.Name = "btnWriteSingleBlock"
        Me.btnWriteSingleBlock.Size = New System.Drawing.Size(120, 23)
        Me.btnWriteSingleBlock.Text = "Write Block"
        '
        'tbDataToWrite
        '
        Me.tbDataToWrite.Location = New System.Drawing.Point(140, 107)
        Me.tbDataToWrite.Name = "tbDataToWrite"
        Me.tbDataToWrite.Size = New System.Drawing.Size(340, 20)
        '
        'btnLcokBlock
        '
        Me.btnLcokBlock.Location = New System.Drawing.Point(10, 134)
        Me.btnLcokBlock.Name = "btnLcokBlock"
        Me.btnLcokBlock.Size = New System.Drawing.Size(120, 23)
        Me.btnLcokBlock.Text = "Lock Block"
        '
        'btnReadMultiBlock
        '
        Me.btnReadMultiBlock.Location = New System.Drawing.Point(140, 134)
        Me.btnReadMultiBlock.Name = "btnReadMultiBlock"
        Me.btnReadMultiBlock.Size = New System.Drawing.Size(160, 23)
        Me.btnReadMultiBlock.Text = "Read Multiple Blocks"
        '
        'gbpAFI
        '
        Me.gbpAFI.Controls.Add(Me.label23)
        Me.gbpAFI.Controls.Add(Me.tbAFI)
        Me.gbpAFI.Controls.Add(Me.btnWriteAFI)
        Me.gbpAFI.Controls.Add(Me.btnLockAFI)
        Me.gbpAFI.Location = New System.Drawing.Point(496, 460)
        Me.gbpAFI.Name = "gbpAFI"
        Me.gbpAFI.Size = New System.Drawing.Size(240, 78)
        Me.gbpAFI.Text = "AFI"
        '
        'label23
        '
        Me.label23.Location = New System.Drawing.Point(10, 23)
        Me.label23.Name = "label23"
        Me.label23.Size = New System.Drawing.Size(40, 16)
        Me.label23.Text = "AFI:"
        '
        'tbAFI
        '
        Me.tbAFI.Location = New System.Drawing.Point(55, 20)
        Me.tbAFI.MaxLength = 2
        Me.tbAFI.Name = "tbAFI"
        Me.tbAFI.Size = New System.Drawing.Size(40, 20)
        '
        'btnWriteAFI
        '
        Me.btnWriteAFI.Location = New System.Drawing.Point(105, 19)
        Me.btnWriteAFI.Name = "btnWriteAFI"
        Me.btnWriteAFI.Size = New System.Drawing.Size(125, 23)
        Me.btnWriteAFI.Text = "Write AFI"
        '
        'btnLockAFI
        '
        Me.btnLockAFI.Location = New System.Drawing.Point(105, 47)
        Me.btnLockAFI.Name = "btnLockAFI"
        Me.btnLockAFI.Size = New System.Drawing.Size(125, 23)
        Me.btnLockAFI.Text = "Lock AFI"
        '
        'gbpDSFID
        '
        Me.gbpDSFID.Controls.Add(Me.label24)
        Me.gbpDSFID.Controls.Add(Me.tbDSFID)
        Me.gbpDSFID.Controls.Add(Me.btnWriteDSFID)
        Me.gbpDSFID.Controls.Add(Me.btnLockDSFID)
        Me.gbpDSFID.Location = New System.Drawing.Point(746, 460)
        Me.gbpDSFID.Name = "gbpDSFID"
        Me.gbpDSFID.Size = New System.Drawing.Size(240, 78)
        Me.gbpDSFID.Text = "DSFID"
        '
        'label24
        '
        Me.label24.Location = New System.Drawing.Point(10, 23)
        Me.label24.Name = "label24"
        Me.label24.Size = New System.Drawing.Size(45, 16)
        Me.label24.Text = "DSFID:"
        '
        'tbDSFID
        '
        Me.tbDSFID.Location = New System.Drawing.Point(60, 20)
        Me.tbDSFID.MaxLength = 2
        Me.tbDSFID.Name = "tbDSFID"
        Me.tbDSFID.Size = New System.Drawing.Size(40, 20)
        '
        'btnWriteDSFID
        '
        Me.btnWriteDSFID.Location = New System.Drawing.Point(105, 19)
        Me.btnWriteDSFID.Name = "btnWriteDSFID"
        Me.btnWriteDSFID.Size = New System.Drawing.Size(125, 23)
        Me.btnWriteDSFID.Text = "Write DSFID"
        '
        'btnLockDSFID
        '
        Me.btnLockDSFID.Location = New System.Drawing.Point(105, 47)
        Me.btnLockDSFID.Name = "btnLockDSFID"
        Me.btnLockDSFID.Size = New System.Drawing.Size(125, 23)
        Me.btnLockDSFID.Text = "Lock DSFID"
        '
        'gbpOtherCmd
        '
        Me.gbpOtherCmd.Controls.Add(Me.btnSelect)
        Me.gbpOtherCmd.Controls.Add(Me.btnStayQuite)
        Me.gbpOtherCmd.Controls.Add(Me.btnResetToReady)
        Me.gbpOtherCmd.Location = New System.Drawing.Point(496, 542)
        Me.gbpOtherCmd.Name = "gbpOtherCmd"
        Me.gbpOtherCmd.Size = New System.Drawing.Size(490, 52)
        Me.gbpOtherCmd.Text = "Other Commands"
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(10, 19)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(150, 23)
        Me.btnSelect.Text = "Select"
        '
        'btnStayQuite
        '
        Me.btnStayQuite.Location = New System.Drawing.Point(170, 19)
        Me.btnStayQuite.Name = "btnStayQuite"
        Me.btnStayQuite.Size = New System.Drawing.Size(150, 23)
        Me.btnStayQuite.Text = "Stay Quiet"
        '
        'btnResetToReady
        '
        Me.btnResetToReady.Location = New System.Drawing.Point(330, 19)
        Me.btnResetToReady.Name = "btnResetToReady"
        Me.btnResetToReady.Size = New System.Drawing.Size(150, 23)
        Me.btnResetToReady.Text = "Reset to Ready"
        '
        'tpTestMode
        '
        Me.tpTestMode.Controls.Add(Me.btnStartTestMode)
        Me.tpTestMode.Controls.Add(Me.btnStopTestMode)
        Me.tpTestMode.Controls.Add(Me.lvTestMode)
        Me.tpTestMode.Location = New System.Drawing.Point(4, 22)
        Me.tpTestMode.Name = "tpTestMode"
        Me.tpTestMode.Size = New System.Drawing.Size(992, 672)
        Me.tpTestMode.Text = "Test Mode"
        '
        'btnStartTestMode
        '
        Me.btnStartTestMode.Location = New System.Drawing.Point(6, 6)
        Me.btnStartTestMode.Name = "btnStartTestMode"
        Me.btnStartTestMode.Size = New System.Drawing.Size(110, 23)
        Me.btnStartTestMode.Text = "Start"
        '
        'btnStopTestMode
        '
        Me.btnStopTestMode.Location = New System.Drawing.Point(122, 6)
        Me.btnStopTestMode.Name = "btnStopTestMode"
        Me.btnStopTestMode.Size = New System.Drawing.Size(110, 23)
        Me.btnStopTestMode.Text = "Stop"
        '
        'lvTestMode
        '
        Me.lvTestMode.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.listViewCol_Number, Me.listViewCol_Manufacturer, Me.listViewCol_UID, Me.listViewCol_DSFID})
        Me.lvTestMode.Location = New System.Drawing.Point(6, 36)
        Me.lvTestMode.FullRowSelect = True
        Me.lvTestMode.View = System.Windows.Forms.View.Details
        Me.lvTestMode.Name = "lvTestMode"
        Me.lvTestMode.Size = New System.Drawing.Size(978, 626)
        '
        'listViewCol_Number
        '
        Me.listViewCol_Number.Text = "Number"
        Me.listViewCol_Number.Width = 70
        '
        'listViewCol_Manufacturer
        '
        Me.listViewCol_Manufacturer.Text = "Manufacturer"
        Me.listViewCol_Manufacturer.Width = 250
        '
        'listViewCol_UID
        '
        Me.listViewCol_UID.Text = "UID"
        Me.listViewCol_UID.Width = 250
        '
        'listViewCol_DSFID
        '
        Me.listViewCol_DSFID.Text = "DSFID"
        Me.listViewCol_DSFID.Width = 80
        '
        'tpScanMode
        '
        Me.tpScanMode.Controls.Add(Me.gbpScanModeSetting)
        Me.tpScanMode.Controls.Add(Me.btnStartScanMode)
        Me.tpScanMode.Controls.Add(Me.btnStopScanMode)
        Me.tpScanMode.Controls.Add(Me.btnDisplayOn)
        Me.tpScanMode.Controls.Add(Me.btnDisplayOff)
        Me.tpScanMode.Controls.Add(Me.btnCleanScanModeData)
        Me.tpScanMode.Controls.Add(Me.tbScanModeData)
        Me.tpScanMode.Location = New System.Drawing.Point(4, 22)
        Me.tpScanMode.Name = "tpScanMode"
        Me.tpScanMode.Size = New System.Drawing.Size(992, 672)
        Me.tpScanMode.Text = "Scan Mode"
        '
        'gbpScanModeSetting
        '
        Me.gbpScanModeSetting.Controls.Add(Me.groupBox23)
        Me.gbpScanModeSetting.Controls.Add(Me.groupBox24)
        Me.gbpScanModeSetting.Controls.Add(Me.groupBox25)
        Me.gbpScanModeSetting.Controls.Add(Me.groupBox26)
        Me.gbpScanModeSetting.Controls.Add(Me.groupBox27)
        Me.gbpScanModeSetting.Controls.Add(Me.groupBox28)
        Me.gbpScanModeSetting.Controls.Add(Me.groupBox29)
        Me.gbpScanModeSetting.Controls.Add(Me.groupBox30)
        Me.gbpScanModeSetting.Controls.Add(Me.label31)
        Me.gbpScanModeSetting.Controls.Add(Me.cbbScanModeStartBlock)
        Me.gbpScanModeSetting.Controls.Add(Me.label32)
        Me.gbpScanModeSetting.Controls.Add(Me.cbbScanModeBlockCount)
        Me.gbpScanModeSetting.Controls.Add(Me.label34)
        Me.gbpScanModeSetting.Controls.Add(Me.cbbScanModeStartByte)
        Me.gbpScanModeSetting.Controls.Add(Me.label33)
        Me.gbpScanModeSetting.Controls.Add(Me.cbbScanModeByteCount)
        Me.gbpScanModeSetting.Controls.Add(Me.label36)
        Me.gbpScanModeSetting.Controls.Add(Me.cbbScanModeSpaceMark)
        Me.gbpScanModeSetting.Controls.Add(Me.ckbScanModeCoustomSpaceMark)
        Me.gbpScanModeSetting.Controls.Add(Me.tbScanModeCoustomSpaceMark)
        Me.gbpScanModeSetting.Controls.Add(Me.label35)
        Me.gbpScanModeSetting.Controls.Add(Me.cbbScanModeEndMark)
        Me.gbpScanModeSetting.Controls.Add(Me.ckbScanModeCoustomEndMark)
        Me.gbpScanModeSetting.Controls.Add(Me.tbScanModeCoustomEndMark)
        Me.gbpScanModeSetting.Location = New System.Drawing.Point(6, 6)
        Me.gbpScanModeSetting.Name = "gbpScanModeSetting"
        Me.gbpScanModeSetting.Size = New System.Drawing.Size(980, 230)
        Me.gbpScanModeSetting.Text = "Scan Mode Settings"
        '
        'groupBox23
        '
        Me.groupBox23.Controls.Add(Me.rdbScanModeWithComAddr)
        Me.groupBox23.Controls.Add(Me.rdbScanModeNoComAddr)
        Me.groupBox23.Location = New System.Drawing.Point(10, 20)
        Me.groupBox23.Name = "groupBox23"
        Me.groupBox23.Size = New System.Drawing.Size(235, 50)
        Me.groupBox23.Text = "Reader Address"
        '
        'rdbScanModeWithComAddr
        '
        Me.rdbScanModeWithComAddr.Location = New System.Drawing.Point(10, 20)
        Me.rdbScanModeWithComAddr.Name = "rdbScanModeWithComAddr"
        Me.rdbScanModeWithComAddr.Size = New System.Drawing.Size(105, 20)
        Me.rdbScanModeWithComAddr.Text = "With address"
        '
        'rdbScanModeNoComAddr
        '
        Me.rdbScanModeNoComAddr.Location = New System.Drawing.Point(120, 20)
        Me.rdbScanModeNoComAddr.Checked = True
        Me.rdbScanModeNoComAddr.Name = "rdbScanModeNoComAddr"
        Me.rdbScanModeNoComAddr.Size = New System.Drawing.Size(105, 20)
        Me.rdbScanModeNoComAddr.Text = "Without address"
        '
        'groupBox24
        '
        Me.groupBox24.Controls.Add(Me.rdbScanModeWithUID)
        Me.groupBox24.Controls.Add(Me.rdbScanModeNoUID)
        Me.groupBox24.Location = New System.Drawing.Point(250, 20)
        Me.groupBox24.Name = "groupBox24"
        Me.groupBox24.Size = New System.Drawing.Size(235, 50)
        Me.groupBox24.Text = "UID"
        '
        'rdbScanModeWithUID
        '
        Me.rdbScanModeWithUID.Location = New System.Drawing.Point(10, 20)
        Me.rdbScanModeWithUID.Checked = True
        Me.rdbScanModeWithUID.Name = "rdbScanModeWithUID"
        Me.rdbScanModeWithUID.Size = New System.Drawing.Size(105, 20)
        Me.rdbScanModeWithUID.Text = "With UID"
        '
        'rdbScanModeNoUID
        '
        Me.rdbScanModeNoUID.Location = New System.Drawing.Point(120, 20)
        Me.rdbScanModeNoUID.Name = "rdbScanModeNoUID"
        Me.rdbScanModeNoUID.Size = New System.Drawing.Size(105, 20)
        Me.rdbScanModeNoUID.Text = "Without UID"
        '
        'groupBox25
        '
        Me.groupBox25.Controls.Add(Me.rdbScanModeIncludeSpecifyBlock)
        Me.groupBox25.Controls.Add(Me.rdbScanModeExcludeSpecifyBlock)
        Me.groupBox25.Location = New System.Drawing.Point(490, 20)
        Me.groupBox25.Name = "groupBox25"
        Me.groupBox25.Size = New System.Drawing.Size(235, 50)
        Me.groupBox25.Text = "Specified Block"
        '
        'rdbScanModeIncludeSpecifyBlock
        '
        Me.rdbScanModeIncludeSpecifyBlock.Location = New System.Drawing.Point(10, 20)
        Me.rdbScanModeIncludeSpecifyBlock.Name = "rdbScanModeIncludeSpecifyBlock"
        Me.rdbScanModeIncludeSpecifyBlock.Size = New System.Drawing.Size(105, 20)
        Me.rdbScanModeIncludeSpecifyBlock.Text = "Include"
        '
        'rdbScanModeExcludeSpecifyBlock
        '
        Me.rdbScanModeExcludeSpecifyBlock.Location = New System.Drawing.Point(120, 20)
        Me.rdbScanModeExcludeSpecifyBlock.Checked = True
        Me.rdbScanModeExcludeSpecifyBlock.Name = "rdbScanModeExcludeSpecifyBlock"
        Me.rdbScanModeExcludeSpecifyBlock.Size = New System.Drawing.Size(105, 20)
        Me.rdbScanModeExcludeSpecifyBlock.Text = "Exclude"
        '
        'groupBox26
        '
        Me.groupBox26.Controls.Add(Me.rdbScanModeWithSecWord)
        Me.groupBox26.Controls.Add(Me.rdbScanModeNoSecWord)
        Me.groupBox26.Location = New System.Drawing.Point(730, 20)
        Me.groupBox26.Name = "groupBox26"
        Me.groupBox26.Size = New System.Drawing.Size(235, 50)
        Me.groupBox26.Text = "Security Word"
        '
        'rdbScanModeWithSecWord
        '
        Me.rdbScanModeWithSecWord.Location = New System.Drawing.Point(10, 20)
        Me.rdbScanModeWithSecWord.Name = "rdbScanModeWithSecWord"
        Me.rdbScanModeWithSecWord.Size = New System.Drawing.Size(105, 20)
        Me.rdbScanModeWithSecWord.Text = "With"
        '
        'rdbScanModeNoSecWord
        '
        Me.rdbScanModeNoSecWord.Location = New System.Drawing.Point(120, 20)
        Me.rdbScanModeNoSecWord.Checked = True
        Me.rdbScanModeNoSecWord.Name = "rdbScanModeNoSecWord"
        Me.rdbScanModeNoSecWord.Size = New System.Drawing.Size(105, 20)
        Me.rdbScanModeNoSecWord.Text = "Without"
        '
        'groupBox27
        '
        Me.groupBox27.Controls.Add(Me.rdbScanModeHex)
        Me.groupBox27.Controls.Add(Me.rdbScanModeAscii)
        Me.groupBox27.Location = New System.Drawing.Point(10, 76)
        Me.groupBox27.Name = "groupBox27"
        Me.groupBox27.Size = New System.Drawing.Size(235, 50)
        Me.groupBox27.Text = "Data Format"
        '
        'rdbScanModeHex
        '
        Me.rdbScanModeHex.Location = New System.Drawing.Point(10, 20)
        Me.rdbScanModeHex.Checked = True
        Me.rdbScanModeHex.Name = "rdbScanModeHex"
        Me.rdbScanModeHex.Size = New System.Drawing.Size(105, 20)
        Me.rdbScanModeHex.Text = "Hex"
        '
        'rdbScanModeAscii
        '
        Me.rdbScanModeAscii.Location = New System.Drawing.Point(120, 20)
        Me.rdbScanModeAscii.Name = "rdbScanModeAscii"
        Me.rdbScanModeAscii.Size = New System.Drawing.Size(105, 20)
        Me.rdbScanModeAscii.Text = "ASCII"
        '
        'groupBox28
        '
        Me.groupBox28.Controls.Add(Me.rdbScanModeSwitchRF)
        Me.groupBox28.Controls.Add(Me.rdbScanModeNotSwitchRF)
        Me.groupBox28.Location = New System.Drawing.Point(250, 76)
        Me.groupBox28.Name = "groupBox28"
        Me.groupBox28.Size = New System.Drawing.Size(235, 50)
        Me.groupBox28.Text = "RF Switching"
        '
        'rdbScanModeSwitchRF
        '
        Me.rdbScanModeSwitchRF.Location = New System.Drawing.Point(10, 20)
        Me.rdbScanModeSwitchRF.Name = "rdbScanModeSwitchRF"
        Me.rdbScanModeSwitchRF.Size = New System.Drawing.Size(105, 20)
        Me.rdbScanModeSwitchRF.Text = "Switch RF"
        '
        'rdbScanModeNotSwitchRF
        '
        Me.rdbScanModeNotSwitchRF.Location = New System.Drawing.Point(120, 20)
        Me.rdbScanModeNotSwitchRF.Checked = True
        Me.rdbScanModeNotSwitchRF.Name = "rdbScanModeNotSwitchRF"
        Me.rdbScanModeNotSwitchRF.Size = New System.Drawing.Size(105, 20)
        Me.rdbScanModeNotSwitchRF.Text = "No switching"
        '
        'groupBox29
        '
        Me.groupBox29.Controls.Add(Me.rdbScanModeBuzzerOn)
        Me.groupBox29.Controls.Add(Me.rdbScanModeBuzzerOff)
        Me.groupBox29.Location = New System.Drawing.Point(490, 76)
        Me.groupBox29.Name = "groupBox29"
        Me.groupBox29.Size = New System.Drawing.Size(235, 50)
        Me.groupBox29.Text = "Buzzer"
        '
        'rdbScanModeBuzzerOn
        '
        Me.rdbScanModeBuzzerOn.Location = New System.Drawing.Point(10, 20)
        Me.rdbScanModeBuzzerOn.Name = "rdbScanModeBuzzerOn"
        Me.rdbScanModeBuzzerOn.Size = New System.Drawing.Size(105, 20)
        Me.rdbScanModeBuzzerOn.Text = "On"
        '
        'rdbScanModeBuzzerOff
        '
        Me.rdbScanModeBuzzerOff.Location = New System.Drawing.Point(120, 20)
        Me.rdbScanModeBuzzerOff.Checked = True
        Me.rdbScanModeBuzzerOff.Name = "rdbScanModeBuzzerOff"
        Me.rdbScanModeBuzzerOff.Size = New System.Drawing.Size(105, 20)
        Me.rdbScanModeBuzzerOff.Text = "Off"
        '
        'groupBox30
        '
        Me.groupBox30.Controls.Add(Me.rdbScanModeLedFlicker)
        Me.groupBox30.Controls.Add(Me.rdbScanModeLedNoFlicker)
        Me.groupBox30.Location = New System.Drawing.Point(730, 76)
        Me.groupBox30.Name = "groupBox30"
        Me.groupBox30.Size = New System.Drawing.Size(235, 50)
        Me.groupBox30.Text = "LED"
        '
        'rdbScanModeLedFlicker
        '
        Me.rdbScanModeLedFlicker.Location = New System.Drawing.Point(10, 20)
        Me.rdbScanModeLedFlicker.Name = "rdbScanModeLedFlicker"
        Me.rdbScanModeLedFlicker.Size = New System.Drawing.Size(105, 20)
        Me.rdbScanModeLedFlicker.Text = "Flicker"
        '
        'rdbScanModeLedNoFlicker
        '
        Me.rdbScanModeLedNoFlicker.Location = New System.Drawing.Point(120, 20)
        Me.rdbScanModeLedNoFlicker.Checked = True
        Me.rdbScanModeLedNoFlicker.Name = "rdbScanModeLedNoFlicker"
        Me.rdbScanModeLedNoFlicker.Size = New System.Drawing.Size(105, 20)
        Me.rdbScanModeLedNoFlicker.Text = "No flicker"
        '
        'label31
        '
        Me.label31.Location = New System.Drawing.Point(10, 139)
        Me.label31.Name = "label31"
        Me.label31.Size = New System.Drawing.Size(80, 16)
        Me.label31.Text = "Start block:"
        '
        'cbbScanModeStartBlock
        '
        For i As Integer = 0 To 255
            Me.cbbScanModeStartBlock.Items.Add(i.ToString())
        Next
        Me.cbbScanModeStartBlock.Location = New System.Drawing.Point(95, 136)
        Me.cbbScanModeStartBlock.Name = "cbbScanModeStartBlock"
        Me.cbbScanModeStartBlock.Size = New System.Drawing.Size(60, 21)
        '
        'label32
        '
        Me.label32.Location = New System.Drawing.Point(175, 139)
        Me.label32.Name = "label32"
        Me.label32.Size = New System.Drawing.Size(80, 16)
        Me.label32.Text = "Block count:"
        '
        'cbbScanModeBlockCount
        '
        For i As Integer = 0 To 255
            Me.cbbScanModeBlockCount.Items.Add(i.ToString())
        Next
        Me.cbbScanModeBlockCount.Location = New System.Drawing.Point(260, 136)
        Me.cbbScanModeBlockCount.Name = "cbbScanModeBlockCount"
        Me.cbbScanModeBlockCount.Size = New System.Drawing.Size(60, 21)
        '
        'label34
        '
        Me.label34.Location = New System.Drawing.Point(340, 139)
        Me.label34.Name = "label34"
        Me.label34.Size = New System.Drawing.Size(80, 16)
        Me.label34.Text = "Start byte:"
        '
        'cbbScanModeStartByte
        '
        For i As Integer = 0 To 255
            Me.cbbScanModeStartByte.Items.Add(i.ToString())
        Next
        Me.cbbScanModeStartByte.Location = New System.Drawing.Point(425, 136)
        Me.cbbScanModeStartByte.Name = "cbbScanModeStartByte"
        Me.cbbScanModeStartByte.Size = New System.Drawing.Size(60, 21)
        '
        'label33
        '
        Me.label33.Location = New System.Drawing.Point(505, 139)
        Me.label33.Name = "label33"
        Me.label33.Size = New System.Drawing.Size(80, 16)
        Me.label33.Text = "Byte count:"
        '
        'cbbScanModeByteCount
        '
        For i As Integer = 0 To 255
            Me.cbbScanModeByteCount.Items.Add(i.ToString())
        Next
        Me.cbbScanModeByteCount.Location = New System.Drawing.Point(590, 136)
        Me.cbbScanModeByteCount.Name = "cbbScanModeByteCount"
        Me.cbbScanModeByteCount.Size = New System.Drawing.Size(60, 21)
        '
        'label36
        '
        Me.label36.Location = New System.Drawing.Point(10, 169)
        Me.label36.Name = "label36"
        Me.label36.Size = New System.Drawing.Size(80, 16)
        Me.label36.Text = "Space mark:"
        '
        'cbbScanModeSpaceMark
        '
        Me.cbbScanModeSpaceMark.Items.AddRange(New Object() {"Space", "Comma", "Semicolon", "Colon", "Tab", "Minus"})
        Me.cbbScanModeSpaceMark.Location = New System.Drawing.Point(95, 166)
        Me.cbbScanModeSpaceMark.Name = "cbbScanModeSpaceMark"
        Me.cbbScanModeSpaceMark.Size = New System.Drawing.Size(100, 21)
        '
        'ckbScanModeCoustomSpaceMark
        '
        Me.ckbScanModeCoustomSpaceMark.Location = New System.Drawing.Point(215, 166)
        Me.ckbScanModeCoustomSpaceMark.Name = "ckbScanModeCoustomSpaceMark"
        Me.ckbScanModeCoustomSpaceMark.Size = New System.Drawing.Size(150, 20)
        Me.ckbScanModeCoustomSpaceMark.Text = "Custom space mark:"
        '
        'tbScanModeCoustomSpaceMark
        '
        Me.tbScanModeCoustomSpaceMark.Location = New System.Drawing.Point(370, 166)
        Me.tbScanModeCoustomSpaceMark.MaxLength = 1
        Me.tbScanModeCoustomSpaceMark.Name = "tbScanModeCoustomSpaceMark"
        Me.tbScanModeCoustomSpaceMark.Size = New System.Drawing.Size(30, 20)
        '
        'label35
        '
        Me.label35.Location = New System.Drawing.Point(10, 199)
        Me.label35.Name = "label35"
        Me.label35.Size = New System.Drawing.Size(80, 16)
        Me.label35.Text = "End mark:"
        '
        'cbbScanModeEndMark
        '
        Me.cbbScanModeEndMark.Items.AddRange(New Object() {"CR LF", "CR", "LF", "Tab", "Space", "Semicolon"})
        Me.cbbScanModeEndMark.Location = New System.Drawing.Point(95, 196)
        Me.cbbScanModeEndMark.Name = "cbbScanModeEndMark"
        Me.cbbScanModeEndMark.Size = New System.Drawing.Size(100, 21)
        '
        'ckbScanModeCoustomEndMark
        '
        Me.ckbScanModeCoustomEndMark.Location = New System.Drawing.Point(215, 196)
        Me.ckbScanModeCoustomEndMark.Name = "ckbScanModeCoustomEndMark"
        Me.ckbScanModeCoustomEndMark.Size = New System.Drawing.Size(150, 20)
        Me.ckbScanModeCoustomEndMark.Text = "Custom end mark:"
        '
        'tbScanModeCoustomEndMark
        '
        Me.tbScanModeCoustomEndMark.Location = New System.Drawing.Point(370, 196)
        Me.tbScanModeCoustomEndMark.MaxLength = 1
        Me.tbScanModeCoustomEndMark.Name = "tbScanModeCoustomEndMark"
        Me.tbScanModeCoustomEndMark.Size = New System.Drawing.Size(30, 20)
        '
        'btnStartScanMode
        '
        Me.btnStartScanMode.Location = New System.Drawing.Point(6, 242)
        Me.btnStartScanMode.Name = "btnStartScanMode"
        Me.btnStartScanMode.Size = New System.Drawing.Size(120, 23)
        Me.btnStartScanMode.Text = "Start Scan Mode"
        '
        'btnStopScanMode
        '
        Me.btnStopScanMode.Location = New System.Drawing.Point(132, 242)
        Me.btnStopScanMode.Name = "btnStopScanMode"
        Me.btnStopScanMode.Size = New System.Drawing.Size(120, 23)
        Me.btnStopScanMode.Text = "Stop Scan Mode"
        '
        'btnDisplayOn
        '
        Me.btnDisplayOn.Location = New System.Drawing.Point(258, 242)
        Me.btnDisplayOn.Name = "btnDisplayOn"
        Me.btnDisplayOn.Size = New System.Drawing.Size(120, 23)
        Me.btnDisplayOn.Text = "Display On"
        '
        'btnDisplayOff
        '
        Me.btnDisplayOff.Location = New System.Drawing.Point(384, 242)
        Me.btnDisplayOff.Name = "btnDisplayOff"
        Me.btnDisplayOff.Size = New System.Drawing.Size(120, 23)
        Me.btnDisplayOff.Text = "Display Off"
        '
        'btnCleanScanModeData
        '
        Me.btnCleanScanModeData.Location = New System.Drawing.Point(510, 242)
        Me.btnCleanScanModeData.Name = "btnCleanScanModeData"
        Me.btnCleanScanModeData.Size = New System.Drawing.Size(120, 23)
        Me.btnCleanScanModeData.Text = "Clear"
        '
        'tbScanModeData
        '
        Me.tbScanModeData.Location = New System.Drawing.Point(6, 272)
        Me.tbScanModeData.Multiline = True
        Me.tbScanModeData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbScanModeData.Name = "tbScanModeData"
        Me.tbScanModeData.Size = New System.Drawing.Size(978, 390)
        '
        'tpCustomizeBlockLength
        '
        Me.tpCustomizeBlockLength.Controls.Add(Me.gbpRFSwitch2)
        Me.tpCustomizeBlockLength.Controls.Add(Me.gbpUserBlockLength)
        Me.tpCustomizeBlockLength.Controls.Add(Me.gbpInventory)
        Me.tpCustomizeBlockLength.Controls.Add(Me.gbpUserBlockOperation)
        Me.tpCustomizeBlockLength.Location = New System.Drawing.Point(4, 22)
        Me.tpCustomizeBlockLength.Name = "tpCustomizeBlockLength"
        Me.tpCustomizeBlockLength.Size = New System.Drawing.Size(992, 672)
        Me.tpCustomizeBlockLength.Text = "Custom Block Length"
        '
        'gbpRFSwitch2
        '
        Me.gbpRFSwitch2.Controls.Add(Me.button2)
        Me.gbpRFSwitch2.Controls.Add(Me.button1)
        Me.gbpRFSwitch2.Location = New System.Drawing.Point(6, 6)
        Me.gbpRFSwitch2.Name = "gbpRFSwitch2"
        Me.gbpRFSwitch2.Size = New System.Drawing.Size(160, 78)
        Me.gbpRFSwitch2.Text = "RF"
        '
        'button2
        '
        Me.button2.Location = New System.Drawing.Point(10, 20)
        Me.button2.Name = "button2"
        Me.button2.Size = New System.Drawing.Size(140, 23)
        Me.button2.Text = "Open RF"
        '
        'button1
        '
        Me.button1.Location = New System.Drawing.Point(10, 48)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(140, 23)
        Me.button1.Text = "Close RF"
        '
        'gbpUserBlockLength
        '
        Me.gbpUserBlockLength.Controls.Add(Me.label41)
        Me.gbpUserBlockLength.Controls.Add(Me.cbUserBlockSizeSet)
        Me.gbpUserBlockLength.Controls.Add(Me.btnSetUserBlockSize)
        Me.gbpUserBlockLength.Controls.Add(Me.label42)
        Me.gbpUserBlockLength.Controls.Add(Me.tbUserBlockSizeGet)
        Me.gbpUserBlockLength.Controls.Add(Me.btnGetUserBlockSize)
        Me.gbpUserBlockLength.Location = New System.Drawing.Point(172, 6)
        Me.gbpUserBlockLength.Name = "gbpUserBlockLength"
        Me.gbpUserBlockLength.Size = New System.Drawing.Size(330, 78)
        Me.gbpUserBlockLength.Text = "Block Length"
        '
        'label41
        '
        Me.label41.Location = New System.Drawing.Point(10, 23)
        Me.label41.Name = "label41"
        Me.label41.Size = New System.Drawing.Size(55, 16)
        Me.label41.Text = "Length:"
        '
        'cbUserBlockSizeSet
        '
        Me.cbUserBlockSizeSet.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.cbUserBlockSizeSet.Location = New System.Drawing.Point(70, 20)
        Me.cbUserBlockSizeSet.Name = "cbUserBlockSizeSet"
        Me.cbUserBlockSizeSet.Size = New System.Drawing.Size(50, 21)
        '
        'btnSetUserBlockSize
        '
        Me.btnSetUserBlockSize.Location = New System.Drawing.Point(135, 19)
        Me.btnSetUserBlockSize.Name = "btnSetUserBlockSize"
        Me.btnSetUserBlockSize.Size = New System.Drawing.Size(150, 23)
        Me.btnSetUserBlockSize.Text = "Set Block Length"
        '
        'label42
        '
        Me.label42.Location = New System.Drawing.Point(10, 51)
        Me.label42.Name = "label42"
        Me.label42.Size = New System.Drawing.Size(55, 16)
        Me.label42.Text = "Current:"
        '
        'tbUserBlockSizeGet
        '
        Me.tbUserBlockSizeGet.Location = New System.Drawing.Point(70, 48)
        Me.tbUserBlockSizeGet.Name = "tbUserBlockSizeGet"
        Me.tbUserBlockSizeGet.Size = New System.Drawing.Size(50, 20)
        '
        'btnGetUserBlockSize
        '
        Me.btnGetUserBlockSize.Location = New System.Drawing.Point(135, 47)
        Me.btnGetUserBlockSize.Name = "btnGetUserBlockSize"
        Me.btnGetUserBlockSize.Size = New System.Drawing.Size(150, 23)
        Me.btnGetUserBlockSize.Text = "Get Block Length"
        '
        'gbpInventory
        '
        Me.gbpInventory.Controls.Add(Me.panel1)
        Me.gbpInventory.Controls.Add(Me.panel2)
        Me.gbpInventory.Controls.Add(Me.label49)
        Me.gbpInventory.Controls.Add(Me.tbUserAFI)
        Me.gbpInventory.Location = New System.Drawing.Point(508, 6)
        Me.gbpInventory.Name = "gbpInventory"
        Me.gbpInventory.Size = New System.Drawing.Size(478, 116)
        Me.gbpInventory.Text = "Inventory"
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.btnUserInventoryNoAFI)
        Me.panel1.Controls.Add(Me.btnUserInventoryWithAFI)
        Me.panel1.Location = New System.Drawing.Point(10, 18)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(300, 30)
        '
        'btnUserInventoryNoAFI
        '
        Me.btnUserInventoryNoAFI.Location = New System.Drawing.Point(0, 3)
        Me.btnUserInventoryNoAFI.Name = "btnUserInventoryNoAFI"
        Me.btnUserInventoryNoAFI.Size = New System.Drawing.Size(145, 23)
        Me.btnUserInventoryNoAFI.Text = "Inventory"
        '
        'btnUserInventoryWithAFI
        '
        Me.btnUserInventoryWithAFI.Location = New System.Drawing.Point(150, 3)
        Me.btnUserInventoryWithAFI.Name = "btnUserInventoryWithAFI"
        Me.btnUserInventoryWithAFI.Size = New System.Drawing.Size(145, 23)
        Me.btnUserInventoryWithAFI.Text = "Inventory with AFI"
        '
        'panel2
        '
        Me.panel2.Controls.Add(Me.btnUserNewInventoryScanNoAFI)
        Me.panel2.Controls.Add(Me.btnUserContinueInventoryScanNoAFI)
        Me.panel2.Controls.Add(Me.btnUserNewInventoryScanWithAFI)
        Me.panel2.Controls.Add(Me.btnUserContinueInventoryScanWithAFI)
        Me.panel2.Location = New System.Drawing.Point(10, 50)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(300, 58)
        '
        'btnUserNewInventoryScanNoAFI
        '
        Me.btnUserNewInventoryScanNoAFI.Location = New System.Drawing.Point(0, 2)
        Me.btnUserNewInventoryScanNoAFI.Name = "btnUserNewInventoryScanNoAFI"
        Me.btnUserNewInventoryScanNoAFI.Size = New System.Drawing.Size(145, 23)
        Me.btnUserNewInventoryScanNoAFI.Text = "New Scan"
        '
        'btnUserContinueInventoryScanNoAFI
        '
        Me.btnUserContinueInventoryScanNoAFI.Location = New System.Drawing.Point(150, 2)
        Me.btnUserContinueInventoryScanNoAFI.Name = "btnUserContinueInventoryScanNoAFI"
        Me.btnUserContinueInventoryScanNoAFI.Size = New System.Drawing.Size(145, 23)
        Me.btnUserContinueInventoryScanNoAFI.Text = "Continue Scan"
        '
        'btnUserNewInventoryScanWithAFI
        '
        Me.btnUserNewInventoryScanWithAFI.Location = New System.Drawing.Point(0, 30)
        Me.btnUserNewInventoryScanWithAFI.Name = "btnUserNewInventoryScanWithAFI"
        Me.btnUserNewInventoryScanWithAFI.Size = New System.Drawing.Size(145, 23)
        Me.btnUserNewInventoryScanWithAFI.Text = "New Scan with AFI"
        '
        'btnUserContinueInventoryScanWithAFI
        '
        Me.btnUserContinueInventoryScanWithAFI.Location = New System.Drawing.Point(150, 30)
        Me.btnUserContinueInventoryScanWithAFI.Name = "btnUserContinueInventoryScanWithAFI"
        Me.btnUserContinueInventoryScanWithAFI.Size = New System.Drawing.Size(145, 23)
        Me.btnUserContinueInventoryScanWithAFI.Text = "Continue Scan with AFI"
        '
        'label49
        '
        Me.label49.Location = New System.Drawing.Point(330, 26)
        Me.label49.Name = "label49"
        Me.label49.Size = New System.Drawing.Size(40, 16)
        Me.label49.Text = "AFI:"
        '
        'tbUserAFI
        '
        Me.tbUserAFI.Location = New System.Drawing.Point(375, 23)
        Me.tbUserAFI.MaxLength = 2
        Me.tbUserAFI.Name = "tbUserAFI"
        Me.tbUserAFI.Size = New System.Drawing.Size(40, 20)
        '
        'gbpUserBlockOperation
        '
        Me.gbpUserBlockOperation.Controls.Add(Me.label37)
        Me.gbpUserBlockOperation.Controls.Add(Me.cbbUserUidList)
        Me.gbpUserBlockOperation.Controls.Add(Me.groupBox38)
        Me.gbpUserBlockOperation.Controls.Add(Me.label48)
        Me.gbpUserBlockOperation.Controls.Add(Me.cbbUserWriteType)
        Me.gbpUserBlockOperation.Controls.Add(Me.label47)
        Me.gbpUserBlockOperation.Controls.Add(Me.cbbUserMaxBlockNum)
        Me.gbpUserBlockOperation.Controls.Add(Me.label45)
        Me.gbpUserBlockOperation.Controls.Add(Me.cbbUserBlockNumber)
        Me.gbpUserBlockOperation.Controls.Add(Me.label44)
        Me.gbpUserBlockOperation.Controls.Add(Me.cbbUserStartBlockNumber)
        Me.gbpUserBlockOperation.Controls.Add(Me.label43)
        Me.gbpUserBlockOperation.Controls.Add(Me.cbbUserEndBlockNumber)
        Me.gbpUserBlockOperation.Controls.Add(Me.btnUserReadSingleBlock)
        Me.gbpUserBlockOperation.Controls.Add(Me.label38)
        Me.gbpUserBlockOperation.Controls.Add(Me.tbUserDataGetted)
        Me.gbpUserBlockOperation.Controls.Add(Me.btnUserWriteSingleBlock)
        Me.gbpUserBlockOperation.Controls.Add(Me.label39)
        Me.gbpUserBlockOperation.Controls.Add(Me.tbUserDataToWrite)
        Me.gbpUserBlockOperation.Controls.Add(Me.btnUserReadMultiBlock)
        Me.gbpUserBlockOperation.Controls.Add(Me.label40)
        Me.gbpUserBlockOperation.Location = New System.Drawing.Point(6, 128)
        Me.gbpUserBlockOperation.Name = "gbpUserBlockOperation"
        Me.gbpUserBlockOperation.Size = New System.Drawing.Size(980, 222)
        Me.gbpUserBlockOperation.Text = "Block Operation"
        '
        'label37
        '
        Me.label37.Location = New System.Drawing.Point(10, 23)
        Me.label37.Name = "label37"
        Me.label37.Size = New System.Drawing.Size(40, 16)
        Me.label37.Text = "UID:"
        '
        'cbbUserUidList
        '
        Me.cbbUserUidList.Location = New System.Drawing.Point(55, 20)
        Me.cbbUserUidList.Name = "cbbUserUidList"
        Me.cbbUserUidList.Size = New System.Drawing.Size(200, 21)
        '
        'groupBox38
        '
        Me.groupBox38.Controls.Add(Me.rdbUserAddressMode)
        Me.groupBox38.Controls.Add(Me.rdbUserSelectMode)
        Me.groupBox38.Controls.Add(Me.rdbUserNonAddressMode)
        Me.groupBox38.Location = New System.Drawing.Point(275, 12)
        Me.groupBox38.Name = "groupBox38"
        Me.groupBox38.Size = New System.Drawing.Size(360, 46)
        Me.groupBox38.Text = "Access Mode"
        '
        'rdbUserAddressMode
        '
        Me.rdbUserAddressMode.Location = New System.Drawing.Point(10, 18)
        Me.rdbUserAddressMode.Checked = True
        Me.rdbUserAddressMode.Name = "rdbUserAddressMode"
        Me.rdbUserAddressMode.Size = New System.Drawing.Size(110, 20)
        Me.rdbUserAddressMode.Text = "Address"
        '
        'rdbUserSelectMode
        '
        Me.rdbUserSelectMode.Location = New System.Drawing.Point(125, 18)
        Me.rdbUserSelectMode.Name = "rdbUserSelectMode"
        Me.rdbUserSelectMode.Size = New System.Drawing.Size(100, 20)
        Me.rdbUserSelectMode.Text = "Select"
        '
        'rdbUserNonAddressMode
        '
        Me.rdbUserNonAddressMode.Location = New System.Drawing.Point(230, 18)
        Me.rdbUserNonAddressMode.Name = "rdbUserNonAddressMode"
        Me.rdbUserNonAddressMode.Size = New System.Drawing.Size(120, 20)
        Me.rdbUserNonAddressMode.Text = "Non-address"
        '
        'label48
        '
        Me.label48.Location = New System.Drawing.Point(10, 73)
        Me.label48.Name = "label48"
        Me.label48.Size = New System.Drawing.Size(75, 16)
        Me.label48.Text = "Write type:"
        '
        'cbbUserWriteType
        '
        Me.cbbUserWriteType.Items.AddRange(New Object() {"A", "B"})
        Me.cbbUserWriteType.Location = New System.Drawing.Point(90, 70)
        Me.cbbUserWriteType.Name = "cbbUserWriteType"
        Me.cbbUserWriteType.Size = New System.Drawing.Size(55, 21)
        '
        'label47
        '
        Me.label47.Location = New System.Drawing.Point(160, 73)
        Me.label47.Name = "label47"
        Me.label47.Size = New System.Drawing.Size(75, 16)
        Me.label47.Text = "Max block:"
        '
        'cbbUserMaxBlockNum
        '
        For i As Integer = 0 To 255
            Me.cbbUserMaxBlockNum.Items.Add(i.ToString())
        Next
        Me.cbbUserMaxBlockNum.Location = New System.Drawing.Point(240, 70)
        Me.cbbUserMaxBlockNum.Name = "cbbUserMaxBlockNum"
        Me.cbbUserMaxBlockNum.Size = New System.Drawing.Size(60, 21)
        '
        'label45
        '
        Me.label45.Location = New System.Drawing.Point(10, 103)
        Me.label45.Name = "label45"
        Me.label45.Size = New System.Drawing.Size(75, 16)
        Me.label45.Text = "Block:"
        '
        'cbbUserBlockNumber
        '
        Me.cbbUserBlockNumber.Location = New System.Drawing.Point(90, 100)
        Me.cbbUserBlockNumber.Name = "cbbUserBlockNumber"
        Me.cbbUserBlockNumber.Size = New System.Drawing.Size(55, 21)
        '
        'label44
        '
        Me.label44.Location = New System.Drawing.Point(160, 103)
        Me.label44.Name = "label44"
        Me.label44.Size = New System.Drawing.Size(75, 16)
        Me.label44.Text = "From block:"
        '
        'cbbUserStartBlockNumber
        '
        Me.cbbUserStartBlockNumber.Location = New System.Drawing.Point(240, 100)
        Me.cbbUserStartBlockNumber.Name = "cbbUserStartBlockNumber"
        Me.cbbUserStartBlockNumber.Size = New System.Drawing.Size(60, 21)
        '
        'label43
        '
        Me.label43.Location = New System.Drawing.Point(315, 103)
        Me.label43.Name = "label43"
        Me.label43.Size = New System.Drawing.Size(65, 16)
        Me.label43.Text = "To block:"
        '
        'cbbUserEndBlockNumber
        '
        Me.cbbUserEndBlockNumber.Location = New System.Drawing.Point(385, 100)
        Me.cbbUserEndBlockNumber.Name = "cbbUserEndBlockNumber"
        Me.cbbUserEndBlockNumber.Size = New System.Drawing.Size(60, 21)
        '
        'btnUserReadSingleBlock
        '
        Me.btnUserReadSingleBlock.Location = New System.Drawing.Point(10, 130)
        Me.btnUserReadSingleBlock.Name = "btnUserReadSingleBlock"
        Me.btnUserReadSingleBlock.Size = New System.Drawing.Size(130, 23)
        Me.btnUserReadSingleBlock.Text = "Read Block"
        '
        'label38
        '
        Me.label38.Location = New System.Drawing.Point(150, 134)
        Me.label38.Name = "label38"
        Me.label38.Size = New System.Drawing.Size(95, 16)
        Me.label38.Text = "Data read:"
        '
        'tbUserDataGetted
        '
        Me.tbUserDataGetted.Location = New System.Drawing.Point(250, 131)
        Me.tbUserDataGetted.Name = "tbUserDataGetted"
        Me.tbUserDataGetted.Size = New System.Drawing.Size(500, 20)
        '
        'btnUserWriteSingleBlock
        '
        Me.btnUserWriteSingleBlock.Location = New System.Drawing.Point(10, 158)
        Me.btnUserWriteSingleBlock.Name = "btnUserWriteSingleBlock"
        Me.btnUserWriteSingleBlock.Size = New System.Drawing.Size(130, 23)
        Me.btnUserWriteSingleBlock.Text = "Write Block"
        '
        'label39
        '
        Me.label39.Location = New System.Drawing.Point(150, 162)
        Me.label39.Name = "label39"
        Me.label39.Size = New System.Drawing.Size(95, 16)
        Me.label39.Text = "Data to write:"
        '
        'tbUserDataToWrite
        '
        Me.tbUserDataToWrite.Location = New System.Drawing.Point(250, 159)
        Me.tbUserDataToWrite.Name = "tbUserDataToWrite"
        Me.tbUserDataToWrite.Size = New System.Drawing.Size(500, 20)
        '
        'btnUserReadMultiBlock
        '
        Me.btnUserReadMultiBlock.Location = New System.Drawing.Point(10, 186)
        Me.btnUserReadMultiBlock.Name = "btnUserReadMultiBlock"
        Me.btnUserReadMultiBlock.Size = New System.Drawing.Size(160, 23)
        Me.btnUserReadMultiBlock.Text = "Read Multiple Blocks"
        '
        'label40
        '
        Me.label40.Location = New System.Drawing.Point(180, 190)
        Me.label40.Name = "label40"
        Me.label40.Size = New System.Drawing.Size(400, 16)
        Me.label40.Text = "From the start block to the end block"
        '
        'tpTransparentCmd
        '
        Me.tpTransparentCmd.Controls.Add(Me.gbpTransparentRead)
        Me.tpTransparentCmd.Controls.Add(Me.gbpTransparentWrite)
        Me.tpTransparentCmd.Controls.Add(Me.gbpSpecifyRsptimeTransparentCmd)
        Me.tpTransparentCmd.Location = New System.Drawing.Point(4, 22)
        Me.tpTransparentCmd.Name = "tpTransparentCmd"
        Me.tpTransparentCmd.Size = New System.Drawing.Size(992, 672)
        Me.tpTransparentCmd.Text = "Transparent Commands"
        '
        'gbpTransparentRead
        '
        Me.gbpTransparentRead.Controls.Add(Me.Label8)
        Me.gbpTransparentRead.Controls.Add(Me.tbCmdTransparentRead)
        Me.gbpTransparentRead.Controls.Add(Me.btnTransparentRead)
        Me.gbpTransparentRead.Controls.Add(Me.Label46)
        Me.gbpTransparentRead.Controls.Add(Me.Label9)
        Me.gbpTransparentRead.Controls.Add(Me.tbResponeTransparentRead)
        Me.gbpTransparentRead.Location = New System.Drawing.Point(6, 6)
        Me.gbpTransparentRead.Name = "gbpTransparentRead"
        Me.gbpTransparentRead.Size = New System.Drawing.Size(980, 122)
        Me.gbpTransparentRead.Text = "Transparent Read"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 16)
        Me.Label8.Text = "Command:"
        '
        'tbCmdTransparentRead
        '
        Me.tbCmdTransparentRead.Location = New System.Drawing.Point(85, 20)
        Me.tbCmdTransparentRead.Name = "tbCmdTransparentRead"
        Me.tbCmdTransparentRead.Size = New System.Drawing.Size(760, 20)
        '
        'btnTransparentRead
        '
        Me.btnTransparentRead.Location = New System.Drawing.Point(855, 19)
        Me.btnTransparentRead.Name = "btnTransparentRead"
        Me.btnTransparentRead.Size = New System.Drawing.Size(115, 23)
        Me.btnTransparentRead.Text = "Send"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(85, 44)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(760, 16)
        Me.Label46.Text = "Command code (1 byte), then its parameters, in hex"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 71)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 16)
        Me.Label9.Text = "Response:"
        '
        'tbResponeTransparentRead
        '
        Me.tbResponeTransparentRead.Location = New System.Drawing.Point(85, 68)
        Me.tbResponeTransparentRead.Multiline = True
        Me.tbResponeTransparentRead.Name = "tbResponeTransparentRead"
        Me.tbResponeTransparentRead.Size = New System.Drawing.Size(760, 44)
        '
        'gbpTransparentWrite
        '
        Me.gbpTransparentWrite.Controls.Add(Me.Label50)
        Me.gbpTransparentWrite.Controls.Add(Me.tbCmdTransparentWrite)
        Me.gbpTransparentWrite.Controls.Add(Me.btnTransparentWrite)
        Me.gbpTransparentWrite.Controls.Add(Me.Label54)
        Me.gbpTransparentWrite.Controls.Add(Me.Label53)
        Me.gbpTransparentWrite.Controls.Add(Me.tbResponeTransparentWrite)
        Me.gbpTransparentWrite.Location = New System.Drawing.Point(6, 134)
        Me.gbpTransparentWrite.Name = "gbpTransparentWrite"
        Me.gbpTransparentWrite.Size = New System.Drawing.Size(980, 122)
        Me.gbpTransparentWrite.Text = "Transparent Write"
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(10, 23)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(70, 16)
        Me.Label50.Text = "Command:"
        '
        'tbCmdTransparentWrite
        '
        Me.tbCmdTransparentWrite.Location = New System.Drawing.Point(85, 20)
        Me.tbCmdTransparentWrite.Name = "tbCmdTransparentWrite"
        Me.tbCmdTransparentWrite.Size = New System.Drawing.Size(760, 20)
        '
        'btnTransparentWrite
        '
        Me.btnTransparentWrite.Location = New System.Drawing.Point(855, 19)
        Me.btnTransparentWrite.Name = "btnTransparentWrite"
        Me.btnTransparentWrite.Size = New System.Drawing.Size(115, 23)
        Me.btnTransparentWrite.Text = "Send"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(85, 44)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(760, 16)
        Me.Label54.Text = "ID (4 bytes), command code (1 byte), then its parameters, in hex"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(10, 71)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(70, 16)
        Me.Label53.Text = "Response:"
        '
        'tbResponeTransparentWrite
        '
        Me.tbResponeTransparentWrite.Location = New System.Drawing.Point(85, 68)
        Me.tbResponeTransparentWrite.Multiline = True
        Me.tbResponeTransparentWrite.Name = "tbResponeTransparentWrite"
        Me.tbResponeTransparentWrite.Size = New System.Drawing.Size(760, 44)
        '
        'gbpSpecifyRsptimeTransparentCmd
        '
        Me.gbpSpecifyRsptimeTransparentCmd.Controls.Add(Me.Label10)
        Me.gbpSpecifyRsptimeTransparentCmd.Controls.Add(Me.tbCmdTransparentSpecifyResponeTime)
        Me.gbpSpecifyRsptimeTransparentCmd.Controls.Add(Me.btnTransparentSpecifyResponeTime)
        Me.gbpSpecifyRsptimeTransparentCmd.Controls.Add(Me.Label52)
        Me.gbpSpecifyRsptimeTransparentCmd.Controls.Add(Me.Label51)
        Me.gbpSpecifyRsptimeTransparentCmd.Controls.Add(Me.Label11)
        Me.gbpSpecifyRsptimeTransparentCmd.Controls.Add(Me.tbResponeTransparentSpecifyResponeTime)
        Me.gbpSpecifyRsptimeTransparentCmd.Location = New System.Drawing.Point(6, 262)
        Me.gbpSpecifyRsptimeTransparentCmd.Name = "gbpSpecifyRsptimeTransparentCmd"
        Me.gbpSpecifyRsptimeTransparentCmd.Size = New System.Drawing.Size(980, 122)
        Me.gbpSpecifyRsptimeTransparentCmd.Text = "Transparent Command with Response Time"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 16)
        Me.Label10.Text = "Command:"
        '
        'tbCmdTransparentSpecifyResponeTime
        '
        Me.tbCmdTransparentSpecifyResponeTime.Location = New System.Drawing.Point(85, 20)
        Me.tbCmdTransparentSpecifyResponeTime.Name = "tbCmdTransparentSpecifyResponeTime"
        Me.tbCmdTransparentSpecifyResponeTime.Size = New System.Drawing.Size(760, 20)
        '
        'btnTransparentSpecifyResponeTime
        '
        Me.btnTransparentSpecifyResponeTime.Location = New System.Drawing.Point(855, 19)
        Me.btnTransparentSpecifyResponeTime.Name = "btnTransparentSpecifyResponeTime"
        Me.btnTransparentSpecifyResponeTime.Size = New System.Drawing.Size(115, 23)
        Me.btnTransparentSpecifyResponeTime.Text = "Send"
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(10, 44)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(70, 16)
        Me.Label52.Text = "Format:"
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(85, 44)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(760, 16)
        Me.Label51.Text = "Response time (2 bytes), command code (1 byte), then its parameters, in hex"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 71)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 16)
        Me.Label11.Text = "Response:"
        '
        'tbResponeTransparentSpecifyResponeTime
        '
        Me.tbResponeTransparentSpecifyResponeTime.Location = New System.Drawing.Point(85, 68)
        Me.tbResponeTransparentSpecifyResponeTime.Multiline = True
        Me.tbResponeTransparentSpecifyResponeTime.Name = "tbResponeTransparentSpecifyResponeTime"
        Me.tbResponeTransparentSpecifyResponeTime.Size = New System.Drawing.Size(760, 44)
        '
        'timerTestMode
        '
        Me.timerTestMode.Interval = 200
        '
        'timerScanMode
        '
        Me.timerScanMode.Interval = 500
        '
        'FrmDL810DemoEN
        '
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusBar1)
        Me.Name = "FrmDL810DemoEN"
        Me.Text = "DL810 Demo"
        CType(Me.statusBPCmdInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.statusBPCommunicationStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.statusBPTagInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tpCmd.ResumeLayout(False)
        Me.tpCmd.PerformLayout()
        Me.groupBox8.ResumeLayout(False)
        Me.groupBox8.PerformLayout()
        Me.gpbReaderInfo.ResumeLayout(False)
        Me.gpbReaderInfo.PerformLayout()
        Me.gbpRFSwitch.ResumeLayout(False)
        Me.gbpWriteReaderAddress.ResumeLayout(False)
        Me.gbpWriteReaderAddress.PerformLayout()
        Me.gbpWriteInventoryTime.ResumeLayout(False)
        Me.gbpWriteInventoryTime.PerformLayout()
        Me.gbpTagAccessTime.ResumeLayout(False)
        Me.gbpTagAccessTime.PerformLayout()
        Me.gbpInput.ResumeLayout(False)
        Me.gbpInput.PerformLayout()
        Me.gbpOutput.ResumeLayout(False)
        Me.gbpOutput.PerformLayout()
        Me.gbpRelay.ResumeLayout(False)
        Me.gbpGetReceiveChannel.ResumeLayout(False)
        Me.gbpGetReceiveChannel.PerformLayout()
        Me.gbpSetReceiveChannel.ResumeLayout(False)
        Me.gbpSetReceiveChannel.PerformLayout()
        Me.gbpGetANT.ResumeLayout(False)
        Me.gbpGetANT.PerformLayout()
        Me.gbpSetANT.ResumeLayout(False)
        Me.gbpSetANT.PerformLayout()
        Me.gbpParseMode.ResumeLayout(False)
        Me.gbpParseMode.PerformLayout()
        Me.gbpModulation.ResumeLayout(False)
        Me.gbpModulation.PerformLayout()
        Me.gbpInventorySingle.ResumeLayout(False)
        Me.gbpInventoryMulti.ResumeLayout(False)
        Me.groupBox9.ResumeLayout(False)
        Me.groupBox9.PerformLayout()
        Me.gpbSystemInfo.ResumeLayout(False)
        Me.gpbSystemInfo.PerformLayout()
        Me.gbpBlockOperation.ResumeLayout(False)
        Me.gbpBlockOperation.PerformLayout()
        Me.gbpAFI.ResumeLayout(False)
        Me.gbpAFI.PerformLayout()
        Me.gbpDSFID.ResumeLayout(False)
        Me.gbpDSFID.PerformLayout()
        Me.gbpOtherCmd.ResumeLayout(False)
        Me.tpTestMode.ResumeLayout(False)
        Me.tpScanMode.ResumeLayout(False)
        Me.tpScanMode.PerformLayout()
        Me.gbpScanModeSetting.ResumeLayout(False)
        Me.gbpScanModeSetting.PerformLayout()
        Me.groupBox23.ResumeLayout(False)
        Me.groupBox23.PerformLayout()
        Me.groupBox24.ResumeLayout(False)
        Me.groupBox24.PerformLayout()
        Me.groupBox25.ResumeLayout(False)
        Me.groupBox25.PerformLayout()
        Me.groupBox26.ResumeLayout(False)
        Me.groupBox26.PerformLayout()
        Me.groupBox27.ResumeLayout(False)
        Me.groupBox27.PerformLayout()
        Me.groupBox28.ResumeLayout(False)
        Me.groupBox28.PerformLayout()
        Me.groupBox29.ResumeLayout(False)
        Me.groupBox29.PerformLayout()
        Me.groupBox30.ResumeLayout(False)
        Me.groupBox30.PerformLayout()
        Me.tpCustomizeBlockLength.ResumeLayout(False)
        Me.gbpRFSwitch2.ResumeLayout(False)
        Me.gbpUserBlockLength.ResumeLayout(False)
        Me.gbpUserBlockLength.PerformLayout()
        Me.gbpInventory.ResumeLayout(False)
        Me.gbpInventory.PerformLayout()
        Me.panel1.ResumeLayout(False)
        Me.panel2.ResumeLayout(False)
        Me.gbpUserBlockOperation.ResumeLayout(False)
        Me.gbpUserBlockOperation.PerformLayout()
        Me.groupBox38.ResumeLayout(False)
        Me.groupBox38.PerformLayout()
        Me.tpTransparentCmd.ResumeLayout(False)
        Me.gbpTransparentRead.ResumeLayout(False)
        Me.gbpTransparentRead.PerformLayout()
        Me.gbpTransparentWrite.ResumeLayout(False)
        Me.gbpTransparentWrite.PerformLayout()
        Me.gbpSpecifyRsptimeTransparentCmd.ResumeLayout(False)
        Me.gbpSpecifyRsptimeTransparentCmd.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
