' Sets which controls and tab pages of the form can be used, according to the reader model. On
' load, the combo boxes get default selections and every listed feature group is disabled. Each
' model method then turns on the groups that model supports and removes the tab pages it lacks.
' Apart from two buttons in the Lite variant, none of them sets anything back to False, so
' InitializeBtnEnable is called first to avoid leftover enabled groups when switching models.
' Three model methods check the firmware version text, and one reads the receive channel status,
' before deciding on the transparent command controls.
Imports DL810_5510MUL
Imports System.Runtime.InteropServices
Partial Public Class FrmDL810DemoEN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control fields declared in this part of the class with WithEvents, so any method of the
    ''' class can bind to their events through a Handles clause; gbpTransparentWrite is one of the
    ''' groups that the reset and model methods below toggle.
    ''' </summary>
    Private WithEvents Label50 As System.Windows.Forms.Label
    Private WithEvents gbpTransparentWrite As System.Windows.Forms.GroupBox
    Private WithEvents btnTransparentWrite As System.Windows.Forms.Button
    Private WithEvents tbResponeTransparentWrite As System.Windows.Forms.TextBox
    Private WithEvents tbCmdTransparentWrite As System.Windows.Forms.TextBox
    Private WithEvents Label53 As System.Windows.Forms.Label
    Private WithEvents Label54 As System.Windows.Forms.Label

    ''' <summary>
    ''' Gives each combo box its default choice. SelectedIndex must lie within the box's item list,
    ''' so the items have to be filled in before this runs, or ArgumentOutOfRangeException is
    ''' thrown. Each assignment that changes the index raises SelectedIndexChanged, so any handler
    ''' on these boxes runs during load.
    ''' </summary>
    Private Sub InitiComboBox()
        ' Index 0 needs at least one entry in the port list, so an empty list fails here.
        Me.cbbComPortList.SelectedIndex = 0
        Me.cbbOutput1Status.SelectedIndex = 0
        Me.cbbOutput2Status.SelectedIndex = 0
        Me.cbbRelayControl.SelectedIndex = 0
        ' Unlike the other boxes, this default is position 27 (zero-based), so the list needs at
        ' least 28 entries; reordering or shortening it changes or breaks the default.
        Me.cbbInventoryScanTimeToWrite.SelectedIndex = 27
        Me.cbbAccessTimeToSet.SelectedIndex = 0

        ' scan mode setting
        Me.cbbScanModeBlockCount.SelectedIndex = 1
        ' Block count and byte count start at their second entry (index 1), while the start
        ' positions and marks start at the first.
        Me.cbbScanModeByteCount.SelectedIndex = 1
        Me.cbbScanModeEndMark.SelectedIndex = 0
        Me.cbbScanModeSpaceMark.SelectedIndex = 0
        Me.cbbScanModeStartBlock.SelectedIndex = 0
        Me.cbbScanModeStartByte.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Disables every feature group, plus the test mode, scan mode, display and system info
    ''' buttons, so nothing can be sent before a model is chosen. btnGetReaderInfo is not touched,
    ''' so it keeps the state it was given at construction. InitializeBtnEnable disables the same
    ''' set of controls again.
    ''' </summary>
    Private Sub InitiButton()
        Me.gbpRelay.Enabled = False
        Me.gbpOutput.Enabled = False
        Me.gbpInput.Enabled = False
        Me.gbpGetANT.Enabled = False
        Me.gbpSetANT.Enabled = False
        Me.gbpParseMode.Enabled = False
        Me.gbpModulation.Enabled = False
        Me.gbpGetReceiveChannel.Enabled = False
        ' tag info
        Me.gpbReaderInfo.Enabled = False
        ' rec channel group
        Me.gbpSetReceiveChannel.Enabled = False
        ' time group
        Me.gbpWriteInventoryTime.Enabled = False
        ' Only DL810_91FEnable turns this group back on.
        Me.gbpTagAccessTime.Enabled = False
        ' read addr
        Me.gbpWriteReaderAddress.Enabled = False
        ' operate cmd 
        Me.gbpBlockOperation.Enabled = False
        ' DSFID, AFI and the other command group are turned back on only by DL810_03AEnable.
        Me.gbpDSFID.Enabled = False
        Me.gbpAFI.Enabled = False
        Me.gbpOtherCmd.Enabled = False
        ' rfid group
        Me.gbpRFSwitch.Enabled = False
        ' inventory
        Me.gbpInventorySingle.Enabled = False
        Me.gbpInventoryMulti.Enabled = False
        ' other group
        Me.btnGetSystemInfo.Enabled = False
        ' test mode
        Me.btnStartTestMode.Enabled = False
        Me.btnStopTestMode.Enabled = False
        Me.btnStartScanMode.Enabled = False
        Me.btnStopScanMode.Enabled = False
        Me.btnDisplayOn.Enabled = False
        Me.btnDisplayOff.Enabled = False
        ' setting for scan mode
        Me.gbpScanModeSetting.Enabled = False
        ' inventory
        Me.gbpInventory.Enabled = False
        'userBlockLength
        Me.gbpUserBlockLength.Enabled = False
        'userBlockOperation
        Me.gbpUserBlockOperation.Enabled = False
        'RF switch
        Me.gbpRFSwitch2.Enabled = False
        'Transparent command with rec time
        Me.gbpSpecifyRsptimeTransparentCmd.Enabled = False
        'Transparent Read
        Me.gbpTransparentRead.Enabled = False
        'Transparent write
        Me.gbpTransparentWrite.Enabled = False
    End Sub

    ''' <summary>
    ''' Turns on the reader info button alone; neither reset method disables it, and this is the
    ''' only place in this part of the class that changes it.
    ''' </summary>
    Private Sub EnableButton()
        Me.btnGetReaderInfo.Enabled = True
    End Sub


    ''' <summary>
    ''' Runs when the form loads: combo defaults first, then all feature groups are disabled. Any
    ''' SelectedIndexChanged handler fired by the first step still sees the groups in their designer
    ''' state.
    ''' </summary>
    Private Sub FrmDL810_00Demo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' initial some controls
        InitiComboBox()

        ' After this call, only controls outside the disabled list remain usable until a model
        ' method runs.
        InitiButton()

    End Sub

    ''' <summary>
    ''' Resets the form to the disabled state that InitiButton produces, covering the same groups
    ''' and buttons. The model methods below only enable, so calling this first is what clears
    ''' groups left on by an earlier model. It does not touch btnGetReaderInfo, btnResetToReady,
    ''' btnStayQuite or btnSelect, and it does not add back tab pages that a model method removed.
    ''' </summary>
    Private Sub InitializeBtnEnable()
        ' relay
        Me.gbpRelay.Enabled = False
        ' output
        Me.gbpOutput.Enabled = False
        ' input
        Me.gbpInput.Enabled = False
        ' get ant
        Me.gbpGetANT.Enabled = False
        ' set ant
        Me.gbpSetANT.Enabled = False
        ' parse mode
        Me.gbpParseMode.Enabled = False
        ' modulation
        Me.gbpModulation.Enabled = False
        ' rec channel group
        Me.gbpGetReceiveChannel.Enabled = False
        ' tag info
        Me.gpbReaderInfo.Enabled = False
        ' rec channel group
        Me.gbpSetReceiveChannel.Enabled = False
        ' time group
        Me.gbpWriteInventoryTime.Enabled = False
        ' Tag access time is enabled again only by DL810_91FEnable, so every other model leaves it
        ' off after this reset.
        Me.gbpTagAccessTime.Enabled = False
        ' read addr
        Me.gbpWriteReaderAddress.Enabled = False
        ' operate cmd 
        Me.gbpBlockOperation.Enabled = False
        Me.gbpDSFID.Enabled = False
        Me.gbpAFI.Enabled = False
        Me.gbpOtherCmd.Enabled = False
        ' rfid group
        Me.gbpRFSwitch.Enabled = False
        ' inventory
        Me.gbpInventorySingle.Enabled = False
        Me.gbpInventoryMulti.Enabled = False
        ' other group
        Me.btnGetSystemInfo.Enabled = False
        ' test mode
        Me.btnStartTestMode.Enabled = False
        Me.btnStopTestMode.Enabled = False
        Me.btnStartScanMode.Enabled = False
        Me.btnStopScanMode.Enabled = False
        Me.btnDisplayOn.Enabled = False
        Me.btnDisplayOff.Enabled = False
        ' setting for scan mode
        Me.gbpScanModeSetting.Enabled = False
        ' inventory
        Me.gbpInventory.Enabled = False
        'userBlockLength
        Me.gbpUserBlockLength.Enabled = False
        'userBlockOperation
        Me.gbpUserBlockOperation.Enabled = False
        'RF switch
        Me.gbpRFSwitch2.Enabled = False
        'Transparent command with rec time
        Me.gbpSpecifyRsptimeTransparentCmd.Enabled = False
        'Transparent Read
        Me.gbpTransparentRead.Enabled = False
        'Transparent write
        Me.gbpTransparentWrite.Enabled = False

    End Sub

    ''' <summary>
    ''' Enables output, reader info, inventory time, address, block operation, RF switch, single
    ''' inventory, the test, scan and display buttons, scan mode setting, inventory, user block
    ''' groups and the second RF switch. It leaves relay, input, antenna, parse mode, modulation,
    ''' receive channel and multi-tag inventory off. The transparent command groups depend on the
    ''' firmware version text, and the test mode tab is removed in every case.
    ''' </summary>
    Private Sub DL810_37SREnable()
        ' output
        Me.gbpOutput.Enabled = True
        ' tag info
        Me.gpbReaderInfo.Enabled = True
        ' time group
        Me.gbpWriteInventoryTime.Enabled = True
        ' read addr
        Me.gbpWriteReaderAddress.Enabled = True
        ' operate cmd 
        Me.gbpBlockOperation.Enabled = True
        ' rfid group
        Me.gbpRFSwitch.Enabled = True
        ' inventory
        Me.gbpInventorySingle.Enabled = True
        ' test mode
        Me.btnStartTestMode.Enabled = True
        Me.btnStopTestMode.Enabled = True
        Me.btnStartScanMode.Enabled = True
        Me.btnStopScanMode.Enabled = True
        Me.btnDisplayOn.Enabled = True
        Me.btnDisplayOff.Enabled = True
        ' setting for scan mode
        Me.gbpScanModeSetting.Enabled = True
        ' inventory
        Me.gbpInventory.Enabled = True
        'userBlockLength
        Me.gbpUserBlockLength.Enabled = True
        'userBlockOperation
        Me.gbpUserBlockOperation.Enabled = True
        'RF switch
        Me.gbpRFSwitch2.Enabled = True

        ' String.Compare compares the text as strings, not as numbers. "06.10" sorts after "06.00"
        ' and enables the transparent groups. "06.00" itself returns 0 and "05.90" returns a
        ' negative value, so both take the Else branch. "6.10" compares '6' with '0' first and
        ' counts as newer. An empty version box sorts below "06.00" and removes the tab, so the
        ' version has to be filled in before this method runs.
        If 0 < String.Compare(tbReaderInfoVersion.Text, "06.00") Then
            'Transparent command with rec time
            Me.gbpSpecifyRsptimeTransparentCmd.Enabled = True
            'Transparent Read
            Me.gbpTransparentRead.Enabled = True
            'Transparent write
            Me.gbpTransparentWrite.Enabled = True
        Else
            ' IndexOf returns -1 once the page is gone, so a repeat call skips the removal.
            ' Nothing in this part of the class adds a removed page back.
            If 0 <= TabControl1.TabPages.IndexOf(tpTransparentCmd) Then
                Me.TabControl1.TabPages.Remove(Me.tpTransparentCmd)
            End If
        End If
        ' The test mode page is removed for this model whatever the version check above decided.
        If 0 <= TabControl1.TabPages.IndexOf(tpTestMode) Then
            Me.TabControl1.TabPages.Remove(Me.tpTestMode)
        End If
    End Sub

    ''' <summary>
    ''' Enables output, reader info, inventory time, address, block operation, RF switch, single
    ''' inventory, the two test mode buttons and user block length. It then removes four pages
    ''' without any condition: customize block length, transparent commands, test mode and scan
    ''' mode.
    ''' </summary>
    Private Sub DL810_36SREnable()
        ' output
        Me.gbpOutput.Enabled = True
        ' tag info
        Me.gpbReaderInfo.Enabled = True
        ' time group
        Me.gbpWriteInventoryTime.Enabled = True
        ' read addr
        Me.gbpWriteReaderAddress.Enabled = True
        ' operate cmd 
        Me.gbpBlockOperation.Enabled = True
        ' rfid group
        Me.gbpRFSwitch.Enabled = True
        ' inventory
        Me.gbpInventorySingle.Enabled = True
        ' test mode
        Me.btnStartTestMode.Enabled = True
        Me.btnStopTestMode.Enabled = True
        'userBlockLength
        Me.gbpUserBlockLength.Enabled = True

        ' Unlike the 37SR and 91 variants, the transparent page below is removed with no version
        ' check.
        If 0 <= TabControl1.TabPages.IndexOf(tpCustomizeBlockLength) Then
            Me.TabControl1.TabPages.Remove(Me.tpCustomizeBlockLength)
        End If

        If 0 <= TabControl1.TabPages.IndexOf(tpTransparentCmd) Then
            Me.TabControl1.TabPages.Remove(Me.tpTransparentCmd)
        End If
        If 0 <= TabControl1.TabPages.IndexOf(tpTestMode) Then
            Me.TabControl1.TabPages.Remove(Me.tpTestMode)
        End If
        If 0 <= TabControl1.TabPages.IndexOf(tpScanMode) Then
            Me.TabControl1.TabPages.Remove(Me.tpScanMode)
        End If

    End Sub

    ''' <summary>
    ''' Enables receive channel get and set, which no other model method in this part does, along
    ''' with reader info, the common tag groups, both inventories and the test, scan and display
    ''' buttons. It then asks for the receive channel status and decides on the transparent command
    ''' groups from the reply text. Relay, output, input and antenna stay off.
    ''' </summary>
    Private Sub DL810_96AEnable()
        ' get receive channel
        Me.gbpGetReceiveChannel.Enabled = True
        ' tag info
        Me.gpbReaderInfo.Enabled = True
        ' Set receive channel
        Me.gbpSetReceiveChannel.Enabled = True
        ' time group
        Me.gbpWriteInventoryTime.Enabled = True
        ' read addr
        Me.gbpWriteReaderAddress.Enabled = True
        ' operate cmd
        Me.gbpBlockOperation.Enabled = True
        ' rfid group
        Me.gbpRFSwitch.Enabled = True
        ' inventory
        Me.gbpInventorySingle.Enabled = True
        Me.gbpInventoryMulti.Enabled = True
        ' test mode
        Me.btnStartTestMode.Enabled = True
        Me.btnStopTestMode.Enabled = True
        Me.btnStartScanMode.Enabled = True
        Me.btnStopScanMode.Enabled = True
        Me.btnDisplayOn.Enabled = True
        Me.btnDisplayOff.Enabled = True
        ' setting for scan mode
        Me.gbpScanModeSetting.Enabled = True
        'userBlockLength
        Me.gbpUserBlockLength.Enabled = True
        ' The click handler is called directly, with Nothing as sender and arguments. It runs
        ' synchronously, so the check below reads whatever the handler left in
        ' tbReceiveChannelStatus.
        Me.btnGetReceiveChannelStatus_Click(Nothing, Nothing)
        ' Any text containing "TX/RX + RXOnly" also contains "TX/RX", so the first test decides
        ' the outcome; Or evaluates both sides anyway. A status such as "RXOnly" without "TX/RX"
        ' removes the transparent command tab instead.
        If tbReceiveChannelStatus.Text.IndexOf("TX/RX") >= 0 Or _
            tbReceiveChannelStatus.Text.IndexOf("TX/RX + RXOnly") >= 0 Then
            'Transparent command with rec time
            Me.gbpSpecifyRsptimeTransparentCmd.Enabled = True
            'Transparent Read
            Me.gbpTransparentRead.Enabled = True
            'Transparent write
            Me.gbpTransparentWrite.Enabled = True
        Else

            If 0 <= TabControl1.TabPages.IndexOf(tpTransparentCmd) Then
                Me.TabControl1.TabPages.Remove(Me.tpTransparentCmd)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Enables every control the reset disables except receive channel get and set, tag access
    ''' time, DSFID, AFI, other commands and the system info button. No tab pages are removed, and
    ''' the transparent command groups are turned on with no version check.
    ''' </summary>
    Private Sub DL810_93TEnanle()
        ' relay
        Me.gbpRelay.Enabled = True
        ' output
        Me.gbpOutput.Enabled = True
        ' input
        Me.gbpInput.Enabled = True
        ' get ant
        Me.gbpGetANT.Enabled = True
        ' set ant
        Me.gbpSetANT.Enabled = True
        ' parse mode
        Me.gbpParseMode.Enabled = True
        ' modulation
        Me.gbpModulation.Enabled = True
        ' tag info
        Me.gpbReaderInfo.Enabled = True

        Me.gbpWriteInventoryTime.Enabled = True
        Me.gbpWriteReaderAddress.Enabled = True
        Me.gbpBlockOperation.Enabled = True
        Me.gbpRFSwitch.Enabled = True
        Me.gbpInventorySingle.Enabled = True
        Me.gbpInventoryMulti.Enabled = True
        Me.btnStartTestMode.Enabled = True
        Me.btnStopTestMode.Enabled = True
        Me.btnStartScanMode.Enabled = True
        Me.btnStopScanMode.Enabled = True
        Me.btnDisplayOn.Enabled = True
        Me.btnDisplayOff.Enabled = True
        ' setting for scan mode
        Me.gbpScanModeSetting.Enabled = True
        ' inventory
        Me.gbpInventory.Enabled = True
        'userBlockLength
        Me.gbpUserBlockLength.Enabled = True
        'userBlockOperation
        Me.gbpUserBlockOperation.Enabled = True
        'RF switch
        Me.gbpRFSwitch2.Enabled = True
        'Transparent command with rec time
        Me.gbpSpecifyRsptimeTransparentCmd.Enabled = True
        'Transparent Read
        Me.gbpTransparentRead.Enabled = True
        'Transparent write
        Me.gbpTransparentWrite.Enabled = True

    End Sub

    ''' <summary>
    ''' Enables exactly the same controls as DL810_93TEnanle, so a change meant for both models has
    ''' to be made in both methods.
    ''' </summary>
    Private Sub DL810_92TEnanle()
        ' relay
        Me.gbpRelay.Enabled = True
        ' output
        Me.gbpOutput.Enabled = True
        ' input
        Me.gbpInput.Enabled = True
        ' get ant
        Me.gbpGetANT.Enabled = True
        ' set ant
        Me.gbpSetANT.Enabled = True
        ' parse mode
        Me.gbpParseMode.Enabled = True
        ' modulation
        Me.gbpModulation.Enabled = True
        ' tag info
        Me.gpbReaderInfo.Enabled = True

        Me.gbpWriteInventoryTime.Enabled = True
        Me.gbpWriteReaderAddress.Enabled = True
        Me.gbpBlockOperation.Enabled = True
        Me.gbpRFSwitch.Enabled = True
        Me.gbpInventorySingle.Enabled = True
        Me.gbpInventoryMulti.Enabled = True
        Me.btnStartTestMode.Enabled = True
        Me.btnStopTestMode.Enabled = True
        Me.btnStartScanMode.Enabled = True
        Me.btnStopScanMode.Enabled = True
        Me.btnDisplayOn.Enabled = True
        Me.btnDisplayOff.Enabled = True
        ' setting for scan mode
        Me.gbpScanModeSetting.Enabled = True
        ' inventory
        Me.gbpInventory.Enabled = True
        'userBlockLength
        Me.gbpUserBlockLength.Enabled = True
        'userBlockOperation
        Me.gbpUserBlockOperation.Enabled = True
        'RF switch
        Me.gbpRFSwitch2.Enabled = True
        'Transparent command with rec time
        Me.gbpSpecifyRsptimeTransparentCmd.Enabled = True
        'Transparent Read
        Me.gbpTransparentRead.Enabled = True
        'Transparent write
        Me.gbpTransparentWrite.Enabled = True

    End Sub

    ''' <summary>
    ''' Same as the 93T and 92T methods minus the antenna get and set groups. The transparent groups
    ''' are on without a version check, and no pages are removed.
    ''' </summary>
    Private Sub DL810_91TEnanle()
        ' relay
        Me.gbpRelay.Enabled = True
        ' output
        Me.gbpOutput.Enabled = True
        ' input
        Me.gbpInput.Enabled = True
        ' parse mode
        Me.gbpParseMode.Enabled = True
        ' modulation
        Me.gbpModulation.Enabled = True
        ' tag info
        Me.gpbReaderInfo.Enabled = True


        Me.gbpWriteInventoryTime.Enabled = True
        Me.gbpWriteReaderAddress.Enabled = True
        Me.gbpBlockOperation.Enabled = True
        Me.gbpRFSwitch.Enabled = True
        Me.gbpInventorySingle.Enabled = True
        Me.gbpInventoryMulti.Enabled = True
        Me.btnStartTestMode.Enabled = True
        Me.btnStopTestMode.Enabled = True
        Me.btnStartScanMode.Enabled = True
        Me.btnStopScanMode.Enabled = True
        Me.btnDisplayOn.Enabled = True
        Me.btnDisplayOff.Enabled = True
        ' setting for scan mode
        Me.gbpScanModeSetting.Enabled = True
        ' inventory
        Me.gbpInventory.Enabled = True
        'userBlockLength
        Me.gbpUserBlockLength.Enabled = True
        'userBlockOperation
        Me.gbpUserBlockOperation.Enabled = True
        'RF switch
        Me.gbpRFSwitch2.Enabled = True
        'Transparent command with rec time
        Me.gbpSpecifyRsptimeTransparentCmd.Enabled = True
        'Transparent Read
        Me.gbpTransparentRead.Enabled = True
        'Transparent write
        Me.gbpTransparentWrite.Enabled = True

    End Sub

    ''' <summary>
    ''' Like the 93T method but without parse mode and modulation. The transparent command tab is
    ''' removed instead of its groups being enabled.
    ''' </summary>
    Private Sub DL810_93AEnable()
        ' relay
        Me.gbpRelay.Enabled = True
        ' output
        Me.gbpOutput.Enabled = True
        ' input
        Me.gbpInput.Enabled = True
        ' get ant
        Me.gbpGetANT.Enabled = True
        ' set ant
        Me.gbpSetANT.Enabled = True
        ' tag info
        Me.gpbReaderInfo.Enabled = True

        Me.gbpWriteInventoryTime.Enabled = True
        Me.gbpWriteReaderAddress.Enabled = True
        Me.gbpBlockOperation.Enabled = True
        Me.gbpRFSwitch.Enabled = True
        Me.gbpInventorySingle.Enabled = True
        Me.gbpInventoryMulti.Enabled = True
        Me.btnStartTestMode.Enabled = True
        Me.btnStopTestMode.Enabled = True
        Me.btnStartScanMode.Enabled = True
        Me.btnStopScanMode.Enabled = True
        Me.btnDisplayOn.Enabled = True
        Me.btnDisplayOff.Enabled = True
        ' setting for scan mode
        Me.gbpScanModeSetting.Enabled = True
        ' inventory
        Me.gbpInventory.Enabled = True
        'userBlockLength
        Me.gbpUserBlockLength.Enabled = True
        'userBlockOperation
        Me.gbpUserBlockOperation.Enabled = True
        'RF switch
        Me.gbpRFSwitch2.Enabled = True

        ' Because the whole page is removed, the transparent groups left disabled by the reset are
        ' no longer reachable for this model.
        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpTransparentCmd) Then
            Me.TabControl1.TabPages.Remove(Me.tpTransparentCmd)
        End If

    End Sub

    ''' <summary>
    ''' Enables the same controls as DL810_93AEnable and removes the same page.
    ''' </summary>
    Private Sub DL810_92AEnable()
        ' relay
        Me.gbpRelay.Enabled = True
        ' output
        Me.gbpOutput.Enabled = True
        ' input
        Me.gbpInput.Enabled = True
        ' get ant
        Me.gbpGetANT.Enabled = True
        ' set ant
        Me.gbpSetANT.Enabled = True
        ' tag info
        Me.gpbReaderInfo.Enabled = True

        Me.gbpWriteInventoryTime.Enabled = True
        Me.gbpWriteReaderAddress.Enabled = True
        Me.gbpBlockOperation.Enabled = True
        Me.gbpRFSwitch.Enabled = True
        Me.gbpInventorySingle.Enabled = True
        Me.gbpInventoryMulti.Enabled = True
        Me.btnStartTestMode.Enabled = True
        Me.btnStopTestMode.Enabled = True
        Me.btnStartScanMode.Enabled = True
        Me.btnStopScanMode.Enabled = True
        Me.btnDisplayOn.Enabled = True
        Me.btnDisplayOff.Enabled = True
        ' setting for scan mode
        Me.gbpScanModeSetting.Enabled = True
        ' inventory
        Me.gbpInventory.Enabled = True
        'userBlockLength
        Me.gbpUserBlockLength.Enabled = True
        'userBlockOperation
        Me.gbpUserBlockOperation.Enabled = True
        'RF switch
        Me.gbpRFSwitch2.Enabled = True
        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpTransparentCmd) Then
            Me.TabControl1.TabPages.Remove(Me.tpTransparentCmd)
        End If
    End Sub

    ''' <summary>
    ''' Like the 92A and 93A methods without the antenna groups, plus gbpTagAccessTime, which only
    ''' this method enables. The transparent command tab is removed.
    ''' </summary>
    Private Sub DL810_91FEnable()
        ' relay
        Me.gbpRelay.Enabled = True
        ' output
        Me.gbpOutput.Enabled = True
        ' input
        Me.gbpInput.Enabled = True
        ' tag info
        Me.gpbReaderInfo.Enabled = True


        Me.gbpWriteInventoryTime.Enabled = True
        ' This is the only model method that turns tag access time back on after a reset.
        Me.gbpTagAccessTime.Enabled = True
        Me.gbpWriteReaderAddress.Enabled = True
        Me.gbpBlockOperation.Enabled = True
        Me.gbpRFSwitch.Enabled = True
        Me.gbpInventorySingle.Enabled = True
        Me.gbpInventoryMulti.Enabled = True
        Me.btnStartTestMode.Enabled = True
        Me.btnStopTestMode.Enabled = True
        Me.btnStartScanMode.Enabled = True
        Me.btnStopScanMode.Enabled = True
        Me.btnDisplayOn.Enabled = True
        Me.btnDisplayOff.Enabled = True
        ' setting for scan mode
        Me.gbpScanModeSetting.Enabled = True
        ' inventory
        Me.gbpInventory.Enabled = True
        'userBlockLength
        Me.gbpUserBlockLength.Enabled = True
        'userBlockOperation
        Me.gbpUserBlockOperation.Enabled = True
        'RF switch
        Me.gbpRFSwitch2.Enabled = True
        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpTransparentCmd) Then
            Me.TabControl1.TabPages.Remove(Me.tpTransparentCmd)
        End If
    End Sub

    ''' <summary>
    ''' Enables the same groups as DL810_91FEnable except tag access time. It then handles the
    ''' transparent command groups by firmware version, as DL810_37SREnable does: above "06.00" they
    ''' are enabled, otherwise the tab is removed.
    ''' </summary>
    Private Sub DL810_91Enable()
        ' relay
        Me.gbpRelay.Enabled = True
        ' output
        Me.gbpOutput.Enabled = True
        ' input
        Me.gbpInput.Enabled = True
        ' tag info
        Me.gpbReaderInfo.Enabled = True

        Me.gbpWriteInventoryTime.Enabled = True
        Me.gbpWriteReaderAddress.Enabled = True
        Me.gbpBlockOperation.Enabled = True
        Me.gbpRFSwitch.Enabled = True
        Me.gbpInventorySingle.Enabled = True
        Me.gbpInventoryMulti.Enabled = True
        Me.btnStartTestMode.Enabled = True
        Me.btnStopTestMode.Enabled = True
        Me.btnStartScanMode.Enabled = True
        Me.btnStopScanMode.Enabled = True
        Me.btnDisplayOn.Enabled = True
        Me.btnDisplayOff.Enabled = True
        ' setting for scan mode
        Me.gbpScanModeSetting.Enabled = True
        ' inventory
        Me.gbpInventory.Enabled = True
        'userBlockLength
        Me.gbpUserBlockLength.Enabled = True
        'userBlockOperation
        Me.gbpUserBlockOperation.Enabled = True
        'RF switch
        Me.gbpRFSwitch2.Enabled = True
        'Transparent command with rec time
        If 0 < String.Compare(tbReaderInfoVersion.Text, "06.00") Then
            Me.gbpSpecifyRsptimeTransparentCmd.Enabled = True
            'Transparent Read
            Me.gbpTransparentRead.Enabled = True
            'Transparent write
            Me.gbpTransparentWrite.Enabled = True
        Else
            ' Reached for "06.00", anything sorting below it, or an empty version box.
            If 0 <= TabControl1.TabPages.IndexOf(tpTransparentCmd) Then
                Me.TabControl1.TabPages.Remove(Me.tpTransparentCmd)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enables relay, input and output, antenna, parse mode, modulation, the common tag groups and
    ''' the transparent command groups without a version check. Scan mode, display, scan setting,
    ''' inventory, user block and second RF switch controls stay off, and the customize block length
    ''' and scan mode pages are removed.
    ''' </summary>
    Private Sub DL810_03TEnable()
        ' relay
        Me.gbpRelay.Enabled = True
        ' output
        Me.gbpOutput.Enabled = True
        ' input
        Me.gbpInput.Enabled = True
        ' get ant
        Me.gbpGetANT.Enabled = True
        ' set ant
        Me.gbpSetANT.Enabled = True
        ' parse mode
        Me.gbpParseMode.Enabled = True
        ' modulation
        Me.gbpModulation.Enabled = True
        ' tag info
        Me.gpbReaderInfo.Enabled = True

        Me.gbpWriteInventoryTime.Enabled = True
        Me.gbpWriteReaderAddress.Enabled = True
        Me.gbpBlockOperation.Enabled = True
        Me.gbpRFSwitch.Enabled = True
        Me.gbpInventorySingle.Enabled = True
        Me.gbpInventoryMulti.Enabled = True
        Me.btnStartTestMode.Enabled = True
        Me.btnStopTestMode.Enabled = True
        Me.gbpSpecifyRsptimeTransparentCmd.Enabled = True
        Me.gbpTransparentRead.Enabled = True
        Me.gbpTransparentWrite.Enabled = True
        ' Both removals are unconditional for this model; the transparent page is kept.
        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpCustomizeBlockLength) Then
            Me.TabControl1.TabPages.Remove(Me.tpCustomizeBlockLength)
        End If

        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpScanMode) Then
            Me.TabControl1.TabPages.Remove(Me.tpScanMode)
        End If

    End Sub

    ''' <summary>
    ''' Has the same effect as DL810_03TEnable, control for control and page for page.
    ''' </summary>
    Private Sub DL810_02TEnable()
        ' relay
        Me.gbpRelay.Enabled = True
        ' output
        Me.gbpOutput.Enabled = True
        ' input
        Me.gbpInput.Enabled = True
        ' get ant
        Me.gbpGetANT.Enabled = True
        ' set ant
        Me.gbpSetANT.Enabled = True
        ' parse mode
        Me.gbpParseMode.Enabled = True
        ' modulation
        Me.gbpModulation.Enabled = True
        ' tag info
        Me.gpbReaderInfo.Enabled = True
        Me.gbpWriteInventoryTime.Enabled = True
        Me.gbpWriteReaderAddress.Enabled = True
        Me.gbpBlockOperation.Enabled = True
        Me.gbpRFSwitch.Enabled = True
        Me.gbpInventorySingle.Enabled = True
        Me.gbpInventoryMulti.Enabled = True
        Me.btnStartTestMode.Enabled = True
        Me.btnStopTestMode.Enabled = True
        Me.gbpSpecifyRsptimeTransparentCmd.Enabled = True
        Me.gbpTransparentRead.Enabled = True
        Me.gbpTransparentWrite.Enabled = True
        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpCustomizeBlockLength) Then
            Me.TabControl1.TabPages.Remove(Me.tpCustomizeBlockLength)
        End If

        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpScanMode) Then
            Me.TabControl1.TabPages.Remove(Me.tpScanMode)
        End If

    End Sub

    ''' <summary>
    ''' Same as the 03T and 02T methods without the antenna get and set groups.
    ''' </summary>
    Private Sub DL810_01TEnable()
        ' relay
        Me.gbpRelay.Enabled = True
        ' output
        Me.gbpOutput.Enabled = True
        ' input
        Me.gbpInput.Enabled = True
        ' parse mode
        Me.gbpParseMode.Enabled = True
        ' modulation
        Me.gbpModulation.Enabled = True
        ' tag info
        Me.gpbReaderInfo.Enabled = True
        Me.gbpWriteInventoryTime.Enabled = True
        Me.gbpWriteReaderAddress.Enabled = True
        Me.gbpBlockOperation.Enabled = True
        Me.gbpRFSwitch.Enabled = True
        Me.gbpInventorySingle.Enabled = True
        Me.gbpInventoryMulti.Enabled = True
        Me.btnStartTestMode.Enabled = True
        Me.btnStopTestMode.Enabled = True
        Me.gbpSpecifyRsptimeTransparentCmd.Enabled = True
        Me.gbpTransparentRead.Enabled = True
        Me.gbpTransparentWrite.Enabled = True

        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpCustomizeBlockLength) Then
            Me.TabControl1.TabPages.Remove(Me.tpCustomizeBlockLength)
        End If

        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpScanMode) Then
            Me.TabControl1.TabPages.Remove(Me.tpScanMode)
        End If
    End Sub

    ''' <summary>
    ''' Besides the common groups, it enables DSFID, AFI and other commands, which only this method
    ''' does. It removes the transparent, customize block length and scan mode pages.
    ''' </summary>
    Private Sub DL810_03AEnable()
        ' relay
        Me.gbpRelay.Enabled = True
        ' output
        Me.gbpOutput.Enabled = True
        ' input
        Me.gbpInput.Enabled = True
        ' get ant
        Me.gbpGetANT.Enabled = True
        ' set ant
        Me.gbpSetANT.Enabled = True
        ' tag info
        Me.gpbReaderInfo.Enabled = True
        Me.gbpWriteInventoryTime.Enabled = True
        Me.gbpWriteReaderAddress.Enabled = True
        Me.gbpBlockOperation.Enabled = True
        ' These three groups stay off for every other model, because only the reset methods
        ' otherwise touch them.
        Me.gbpDSFID.Enabled = True
        Me.gbpAFI.Enabled = True
        Me.gbpOtherCmd.Enabled = True
        Me.gbpRFSwitch.Enabled = True
        Me.gbpInventorySingle.Enabled = True
        Me.gbpInventoryMulti.Enabled = True
        Me.btnStartTestMode.Enabled = True
        Me.btnStopTestMode.Enabled = True

        ' Removing this page is unconditional here, unlike the version-gated models.
        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpTransparentCmd) Then
            Me.TabControl1.TabPages.Remove(Me.tpTransparentCmd)
        End If

        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpCustomizeBlockLength) Then
            Me.TabControl1.TabPages.Remove(Me.tpCustomizeBlockLength)
        End If

        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpScanMode) Then
            Me.TabControl1.TabPages.Remove(Me.tpScanMode)
        End If
    End Sub

    ''' <summary>
    ''' Same as DL810_03AEnable without DSFID, AFI and other commands; it removes the same three
    ''' pages.
    ''' </summary>
    Private Sub DL810_02AEnable()
        ' relay
        Me.gbpRelay.Enabled = True
        ' output
        Me.gbpOutput.Enabled = True
        ' input
        Me.gbpInput.Enabled = True
        ' get ant
        Me.gbpGetANT.Enabled = True
        ' set ant
        Me.gbpSetANT.Enabled = True
        ' tag info
        Me.gpbReaderInfo.Enabled = True

        Me.gbpWriteInventoryTime.Enabled = True
        Me.gbpWriteReaderAddress.Enabled = True
        Me.gbpBlockOperation.Enabled = True
        Me.gbpRFSwitch.Enabled = True
        Me.gbpInventorySingle.Enabled = True
        Me.gbpInventoryMulti.Enabled = True
        Me.btnStartTestMode.Enabled = True
        Me.btnStopTestMode.Enabled = True
        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpTransparentCmd) Then
            Me.TabControl1.TabPages.Remove(Me.tpTransparentCmd)
        End If

        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpCustomizeBlockLength) Then
            Me.TabControl1.TabPages.Remove(Me.tpCustomizeBlockLength)
        End If

        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpScanMode) Then
            Me.TabControl1.TabPages.Remove(Me.tpScanMode)
        End If
    End Sub

    ''' <summary>
    ''' Enables reader info, address, RF switch, both inventories and the test mode buttons, but not
    ''' the block operation group. Instead it sets three buttons one by one: btnStayQuite on,
    ''' btnResetToReady and btnSelect off. These buttons are outside the reset lists, so their
    ''' states carry over to a later model unless another method sets them.
    ''' </summary>
    Private Sub DL810_01LiteEnable()
        ' tag info
        Me.gpbReaderInfo.Enabled = True
        ' read addr
        Me.gbpWriteReaderAddress.Enabled = True

        ' These are the only False assignments among the model methods.
        Me.btnResetToReady.Enabled = False
        Me.btnStayQuite.Enabled = True
        Me.btnSelect.Enabled = False

        ' rfid group
        Me.gbpRFSwitch.Enabled = True
        ' inventory
        Me.gbpInventorySingle.Enabled = True
        Me.gbpInventoryMulti.Enabled = True
        ' test mode
        Me.btnStartTestMode.Enabled = True
        Me.btnStopTestMode.Enabled = True

        ' The Lite variant loses all three optional pages: transparent commands, customize block
        ' length and scan mode.
        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpTransparentCmd) Then
            Me.TabControl1.TabPages.Remove(Me.tpTransparentCmd)
        End If

        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpCustomizeBlockLength) Then
            Me.TabControl1.TabPages.Remove(Me.tpCustomizeBlockLength)
        End If

        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpScanMode) Then
            Me.TabControl1.TabPages.Remove(Me.tpScanMode)
        End If
    End Sub

    ''' <summary>
    ''' Enables relay, input and output, reader info and the common tag groups. The transparent
    ''' groups are gated by the "06.00" comparison, so the transparent page is removed only when the
    ''' version does not sort above "06.00".
    ''' </summary>
    Private Sub DL810_01Enable()
        ' relay
        Me.gbpRelay.Enabled = True
        ' output
        Me.gbpOutput.Enabled = True
        ' input
        Me.gbpInput.Enabled = True
        ' tag info
        Me.gpbReaderInfo.Enabled = True
        Me.gbpWriteInventoryTime.Enabled = True
        Me.gbpWriteReaderAddress.Enabled = True
        Me.gbpBlockOperation.Enabled = True
        Me.gbpRFSwitch.Enabled = True
        Me.gbpInventorySingle.Enabled = True
        Me.gbpInventoryMulti.Enabled = True
        Me.btnStartTestMode.Enabled = True
        Me.btnStopTestMode.Enabled = True
        ' Same string comparison as in DL810_37SREnable: "06.01" enables the groups, while "06.00"
        ' or an empty box removes the tab.
        If 0 < String.Compare(tbReaderInfoVersion.Text, "06.00") Then
            Me.gbpSpecifyRsptimeTransparentCmd.Enabled = True
            'Transparent Read
            Me.gbpTransparentRead.Enabled = True
            'Transparent write
            Me.gbpTransparentWrite.Enabled = True
        Else
            If 0 <= TabControl1.TabPages.IndexOf(tpTransparentCmd) Then
                Me.TabControl1.TabPages.Remove(Me.tpTransparentCmd)
            End If
        End If

        ' Removed whatever the version, unlike the transparent page above.
        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpCustomizeBlockLength) Then
            Me.TabControl1.TabPages.Remove(Me.tpCustomizeBlockLength)
        End If

        ' The scan mode page is removed for this model, and no method here restores it.
        If 0 <= Me.TabControl1.TabPages.IndexOf(Me.tpScanMode) Then
            Me.TabControl1.TabPages.Remove(Me.tpScanMode)
        End If
    End Sub
End Class
