' Declares the designer-side fields of a form with a tab control, two tab pages and a three-panel
' status bar, plus form-wide fields kept as state for the class.
Imports DL810_5510MUL
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmDL810DemoEN
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpCmd As System.Windows.Forms.TabPage
    Friend WithEvents tpTestMode As System.Windows.Forms.TabPage
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents statusBPCmdInfo As System.Windows.Forms.StatusBarPanel
    Friend WithEvents statusBPCommunicationStatus As System.Windows.Forms.StatusBarPanel
    Friend WithEvents statusBPTagInfo As System.Windows.Forms.StatusBarPanel

#Region "Global definition"

    ''' <summary>
    ''' Declared as Byte, so any value stored here must fit in the range 0 to 255.
    ''' </summary>
    Dim inventoryScanTime As Byte
    Dim readerType As Byte

    ''' <summary>
    ''' Has no initializer, so it holds Nothing until some code assigns it.
    ''' </summary>
    Dim DSFIDAndUIDList As String

#End Region

End Class
