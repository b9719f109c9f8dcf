Imports System.Threading
Imports DL810_5510MUL

Partial Public Class FrmDL810DemoEN
    Inherits System.Windows.Forms.Form


#Region "Global definition"

    Dim portIndex As Integer = -1 'Serial port index number
    Dim readerAddr As Byte = 255 'Reader address
    ''' <summary>
    ''' The number is the upper index, so this array and trType each hold two bytes.
    ''' </summary>
    Dim verInfo(1) As Byte
    Dim trType(1) As Byte
    Dim fIsTestMode As Boolean = False
    Dim UserDefineBlockSize As Byte = 0 'User def
    Dim fIsScanMode As Boolean = False 'Flag of the Cycle proficient
    Dim totalCardNumber As Byte = 0

    'Flag, indicate that whether the app is closing or not
    Dim fIsAppClose As Boolean = False

#End Region


#Region "Definition of Constants"


    'Return value
    Dim OK As Byte = 0 'Command Execute Success.


    'invalid parameter
    Dim lengthError As Byte = 1
    Dim operationNotSupport As Byte = 2
    Dim dataRangError As Byte = 3
    Dim cmdNotOperation As Byte = 4
    Dim rfClosed As Byte = 5
    Dim EEPROM As Byte = 6
    ''' <summary>
    ''' No name is given here to 7, 8, 9 or 13.
    ''' </summary>
    Dim timeOut As Byte = 10
    Dim moreUID As Byte = 11
    Dim ISOError As Byte = 12
    Dim noElectronicTag As Byte = 14 'No electronic tag
    Dim operationError As Byte = 15 'Operation error.

#End Region


#Region "control handle"

    'String definition of the each byte
    Dim cmdNotSupport As Byte = 1
    ''' <summary>
    ''' These codes reuse 1, 2 and 15 from the return values above, so a raw code names one
    ''' condition only once it is known which set it comes from.
    ''' </summary>
    Dim cmdNotIdentify As Byte = 2
    Dim errOperationNotSupport As Byte = 3
    Dim unknownError As Byte = 15
    Dim blockError As Byte = 16 'Block error
    Dim blockLockedCntLock As Byte = 17
    Dim blockLockedCntWrite As Byte = 18
    Dim blockCntOperate As Byte = 19
    Dim blockCntLock As Byte = 20
    Dim communicationErr As Byte = 48
    Dim retCRCErr As Byte = 49
    Dim retDataErr As Byte = 50
    Dim communicationBusy As Byte = 51
    Dim executeCmdBusy As Byte = 52
    Dim comPortOpened As Byte = 53
    Dim comPortClose As Byte = 54
    Dim invalidHandle As Byte = 55
    Dim invalidPort As Byte = 56
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplaces la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer adds none, and it is released only on the
        ' disposing path, not from a finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form

End Class
