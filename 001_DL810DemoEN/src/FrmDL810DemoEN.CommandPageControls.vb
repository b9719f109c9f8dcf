Partial Public Class FrmDL810DemoEN
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Each control field is declared WithEvents so that Handles clauses elsewhere in the class can
    ''' bind to its events. Assigning a new object to one of these fields moves those handlers onto
    ''' the new object. Setting the field to Nothing unhooks them.
    ''' </summary>
    Private WithEvents groupBox8 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each field starts as Nothing, and a control exists only once an object is assigned to it, so
    ''' reading a member such as Text or Enabled before that assignment throws a
    ''' NullReferenceException.
    ''' </summary>
    Private WithEvents btnCloseComPort As System.Windows.Forms.Button
    Private WithEvents btnOpenComPort As System.Windows.Forms.Button
    ''' <summary>
    ''' Being Private, these fields can be reached from any partial declaration of FrmDL810DemoEN
    ''' but not from other types.
    ''' </summary>
    Private WithEvents cbbAlreadyOpenedPortList As System.Windows.Forms.ComboBox
    Private WithEvents label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is always a String, so any number read from this or another TextBox field here
    ''' must be converted, and empty or malformed text cannot be converted.
    ''' </summary>
    Private WithEvents tbReaderAddr As System.Windows.Forms.TextBox
    Private WithEvents label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox reports SelectedIndex as -1 and SelectedItem as Nothing when no entry is chosen,
    ''' so code reading a selection from this or any other ComboBox field has to handle that case.
    ''' </summary>
    Private WithEvents cbbComPortList As System.Windows.Forms.ComboBox
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents gbpRFSwitch As System.Windows.Forms.GroupBox
    Private WithEvents btnCloseRF As System.Windows.Forms.Button
    Private WithEvents btnOpenRF As System.Windows.Forms.Button
    Private WithEvents gbpWriteReaderAddress As System.Windows.Forms.GroupBox
    Private WithEvents tbAddressToWrite As System.Windows.Forms.TextBox
    Private WithEvents label14 As System.Windows.Forms.Label
    Private WithEvents btnWriteAddress As System.Windows.Forms.Button
    Private WithEvents gbpOutput As System.Windows.Forms.GroupBox
    Private WithEvents cbbOutput2Status As System.Windows.Forms.ComboBox
    Private WithEvents cbbOutput1Status As System.Windows.Forms.ComboBox
    Private WithEvents label16 As System.Windows.Forms.Label
    Private WithEvents label15 As System.Windows.Forms.Label
    Private WithEvents btnSetOutputStatus As System.Windows.Forms.Button
    Private WithEvents gbpInput As System.Windows.Forms.GroupBox
    Private WithEvents tbInputStatus As System.Windows.Forms.TextBox
    Private WithEvents btnGetInputStatus As System.Windows.Forms.Button
    Private WithEvents gbpRelay As System.Windows.Forms.GroupBox
    Private WithEvents cbbRelayControl As System.Windows.Forms.ComboBox
    Private WithEvents btnSetRelay As System.Windows.Forms.Button
    Private WithEvents gbpGetReceiveChannel As System.Windows.Forms.GroupBox
    Private WithEvents tbReceiveChannelStatus As System.Windows.Forms.TextBox
    Private WithEvents btnGetReceiveChannelStatus As System.Windows.Forms.Button
    Private WithEvents gbpGetANT As System.Windows.Forms.GroupBox
    Private WithEvents tbANTCurrentUsed As System.Windows.Forms.TextBox
    Private WithEvents btnGetCurrentANT As System.Windows.Forms.Button
    Private WithEvents gbpModulation As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' With the default AutoCheck setting, RadioButtons that share a parent container clear each
    ''' other when one is checked, so this pair acts as a single choice only while both sit in the
    ''' same container.
    ''' </summary>
    Private WithEvents rdbModulation10 As System.Windows.Forms.RadioButton
    Private WithEvents rdbModulation100 As System.Windows.Forms.RadioButton
    Private WithEvents gbpParseMode As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The same exclusivity holds for this pair, and checking one raises CheckedChanged on both the
    ''' newly checked button and the one it cleared.
    ''' </summary>
    Private WithEvents rdbParseModeWPPM As System.Windows.Forms.RadioButton
    Private WithEvents rdbParseModeDPPM As System.Windows.Forms.RadioButton
    Private WithEvents gbpTagAccessTime As System.Windows.Forms.GroupBox
    Private WithEvents tbAccessTimeGetted As System.Windows.Forms.TextBox
    Private WithEvents label27 As System.Windows.Forms.Label
    Private WithEvents btnGetAccessTime As System.Windows.Forms.Button
    Private WithEvents label26 As System.Windows.Forms.Label
    Private WithEvents cbbAccessTimeToSet As System.Windows.Forms.ComboBox
    Private WithEvents btnSetAccessTime As System.Windows.Forms.Button
    Private WithEvents gbpWriteInventoryTime As System.Windows.Forms.GroupBox
    Private WithEvents label25 As System.Windows.Forms.Label
    Private WithEvents cbbInventoryScanTimeToWrite As System.Windows.Forms.ComboBox
    Private WithEvents btnWriteInventoryScanTime As System.Windows.Forms.Button
    ''' <summary>
    ''' A Label cannot be edited by the user, so any text it shows comes from code assigning its
    ''' Text property.
    ''' </summary>
    Private WithEvents labelCardNum As System.Windows.Forms.Label
    Private WithEvents label29 As System.Windows.Forms.Label
    Private WithEvents label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' ListBox.Items holds Objects and shows each through ToString, and adding an equal value again
    ''' keeps both entries because the collection does not reject repeats.
    ''' </summary>
    Private WithEvents lbUIDList As System.Windows.Forms.ListBox
    Private WithEvents gbpInventoryMulti As System.Windows.Forms.GroupBox
    Private WithEvents btnContinueInventoryScanWithAFI As System.Windows.Forms.Button
    ''' <summary>
    ''' A disabled Button raises no Click event, so setting Enabled on this or any other Button
    ''' field keeps its Handles-bound click handler from running.
    ''' </summary>
    Private WithEvents btnContinueInventoryScanNoAFI As System.Windows.Forms.Button

#End Region


End Class
