Partial Class FrmDL810DemoEN
    Inherits System.Windows.Forms.Form

    WithEvents tbUserDataGetted As System.Windows.Forms.TextBox
    WithEvents label43 As System.Windows.Forms.Label
    WithEvents cbbUserEndBlockNumber As System.Windows.Forms.ComboBox
    WithEvents label44 As System.Windows.Forms.Label
    WithEvents cbbUserStartBlockNumber As System.Windows.Forms.ComboBox
    WithEvents label45 As System.Windows.Forms.Label
    WithEvents cbbUserBlockNumber As System.Windows.Forms.ComboBox
    WithEvents label47 As System.Windows.Forms.Label
    WithEvents cbbUserMaxBlockNum As System.Windows.Forms.ComboBox
    WithEvents label48 As System.Windows.Forms.Label
    WithEvents cbbUserWriteType As System.Windows.Forms.ComboBox
    WithEvents groupBox38 As System.Windows.Forms.GroupBox
    WithEvents rdbUserNonAddressMode As System.Windows.Forms.RadioButton
    WithEvents rdbUserSelectMode As System.Windows.Forms.RadioButton
    WithEvents rdbUserAddressMode As System.Windows.Forms.RadioButton
    WithEvents cbbUserUidList As System.Windows.Forms.ComboBox
    WithEvents gbpInventory As System.Windows.Forms.GroupBox
    WithEvents panel2 As System.Windows.Forms.Panel
    WithEvents panel1 As System.Windows.Forms.Panel
    WithEvents btnUserContinueInventoryScanWithAFI As System.Windows.Forms.Button
    WithEvents tbUserAFI As System.Windows.Forms.TextBox
    WithEvents btnUserNewInventoryScanWithAFI As System.Windows.Forms.Button
    WithEvents btnUserInventoryWithAFI As System.Windows.Forms.Button
    WithEvents btnUserContinueInventoryScanNoAFI As System.Windows.Forms.Button
    WithEvents label49 As System.Windows.Forms.Label
    WithEvents btnUserNewInventoryScanNoAFI As System.Windows.Forms.Button
    WithEvents btnUserInventoryNoAFI As System.Windows.Forms.Button
    WithEvents label41 As System.Windows.Forms.Label
    WithEvents label42 As System.Windows.Forms.Label
    WithEvents label39 As System.Windows.Forms.Label
    WithEvents label40 As System.Windows.Forms.Label
    WithEvents label38 As System.Windows.Forms.Label
    WithEvents label37 As System.Windows.Forms.Label
    Private WithEvents gbpSetReceiveChannel As System.Windows.Forms.GroupBox
    Private WithEvents checkBSetRTXChannel As System.Windows.Forms.CheckBox
    Private WithEvents checkBSetRXChannel As System.Windows.Forms.CheckBox
    Private WithEvents btnSetReceiveChannel As System.Windows.Forms.Button
    Private WithEvents gbpSetANT As System.Windows.Forms.GroupBox
    Private WithEvents bntSetActiveANT As System.Windows.Forms.Button
    Private WithEvents rbANT4 As System.Windows.Forms.RadioButton
    Private WithEvents rbANT3 As System.Windows.Forms.RadioButton
    Private WithEvents rbANT2 As System.Windows.Forms.RadioButton
    Private WithEvents rbANT1 As System.Windows.Forms.RadioButton
    Private WithEvents timerScanMode As System.Windows.Forms.Timer
    Private WithEvents timerTestMode As System.Windows.Forms.Timer
    Friend WithEvents tpTransparentCmd As System.Windows.Forms.TabPage
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label51 As System.Windows.Forms.Label
    Private WithEvents Label52 As System.Windows.Forms.Label
    Private WithEvents gbpSpecifyRsptimeTransparentCmd As System.Windows.Forms.GroupBox
    Private WithEvents btnTransparentSpecifyResponeTime As System.Windows.Forms.Button
    Private WithEvents tbResponeTransparentSpecifyResponeTime As System.Windows.Forms.TextBox
    Private WithEvents tbCmdTransparentSpecifyResponeTime As System.Windows.Forms.TextBox
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents gbpTransparentRead As System.Windows.Forms.GroupBox
    Private WithEvents btnTransparentRead As System.Windows.Forms.Button
    Private WithEvents tbResponeTransparentRead As System.Windows.Forms.TextBox
    Private WithEvents tbCmdTransparentRead As System.Windows.Forms.TextBox
    Private WithEvents Label46 As System.Windows.Forms.Label
End Class
