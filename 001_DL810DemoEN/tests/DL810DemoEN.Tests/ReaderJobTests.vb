''' <summary>
''' The reader jobs of the form, each through its own button after the port was opened with Auto.
''' Whatever a test changes on the reader it sets back, since the stand-in reader keeps its state.
''' </summary>
Public Class ReaderJobTests

    <Fact>
    Public Sub OpenAutoThenCloseThenOpenComN()
        Using d As New FormDriver()
            ' Auto opened COM1: it is listed as opened, and status panel 1 shows it.
            Assert.Equal("COM1", d.Combo("cbbAlreadyOpenedPortList").Text)
            Assert.Equal("COM1", d.Status(1))
            Assert.True(d.Ctl(Of GroupBox)("gbpInventorySingle").Enabled)
            ' Closing empties the opened list, disables the tag groups and clears the reader info
            ' boxes, as the asserts below check.
            d.Click("btnCloseComPort")
            Assert.EndsWith("CloseComPort: successfully", d.Status())
            Assert.Equal("Port Closed", d.Status(1))
            Assert.Equal(0, d.Combo("cbbAlreadyOpenedPortList").Items.Count)
            Assert.False(d.Ctl(Of GroupBox)("gbpInventorySingle").Enabled)
            Assert.Equal("", d.Text("tbReaderInfoType"))
            ' An empty reader address is asked for, not converted.
            d.SetText("tbReaderAddr", "")
            ' ClickConfirmed answers the box. The opened list staying empty shows that no port was
            ' opened.
            d.ClickConfirmed("btnOpenComPort")
            Assert.Equal(0, d.Combo("cbbAlreadyOpenedPortList").Items.Count)
            d.SetText("tbReaderAddr", "FF")
            ' Index 1 chooses a port instead of Auto. With the address box at FF, the port still
            ' opens and COM1 is listed.
            d.Combo("cbbComPortList").SelectedIndex = 1
            d.Click("btnOpenComPort")
            Assert.EndsWith("OpenComPort: successfully", d.Status())
            Assert.Equal("COM1", d.Combo("cbbAlreadyOpenedPortList").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ReaderInformationIsShown()
        Using d As New FormDriver()
            d.Click("btnGetReaderInfo")
            Assert.EndsWith("Get Reader Information: successfully", d.Status())
            ' The default type 84 reports DL810_93T. The scan time of 30 shown here is the value
            ' other tests restore.
            Assert.Equal("DL810_93T", d.Text("tbReaderInfoType"))
            Assert.Equal("06.10", d.Text("tbReaderInfoVersion"))
            Assert.Equal("00", d.Text("tbReadInfoAddr"))
            Assert.Equal("ISO/IEC 15693", d.Text("tbReaderInfoProtocol"))
            Assert.Equal("30", d.Text("tbReaderInfoInventoryScanTime"))
        End Using
    End Sub

    <Fact>
    Public Sub ReaderAddressIsWritten()
        Using d As New FormDriver()
            d.SetText("tbAddressToWrite", "05")
            d.Click("btnWriteAddress")
            Dim shown As String = d.Text("tbReadInfoAddr")
            Dim log As String = d.Status()
            ' Address 00 is written back before the asserts. With the reader left at 05, the test
            ' that expects no answer from address 05 would get one.
            d.SetText("tbAddressToWrite", "00")
            d.Click("btnWriteAddress")
            Assert.Equal("05", shown)
            Assert.EndsWith("Write Reader Address: successfully", log)
            Assert.Equal("00", d.Text("tbReadInfoAddr"))
        End Using
    End Sub

    <Fact>
    Public Sub InventoryScanTimeIsWritten()
        Using d As New FormDriver()
            ' Index 37 is read back as "40". Index 27 restores "30", the value
            ' ReaderInformationIsShown expects.
            d.Combo("cbbInventoryScanTimeToWrite").SelectedIndex = 37
            d.Click("btnWriteInventoryScanTime")
            Dim shown As String = d.Text("tbReaderInfoInventoryScanTime")
            d.Combo("cbbInventoryScanTimeToWrite").SelectedIndex = 27
            d.Click("btnWriteInventoryScanTime")
            Assert.Equal("40", shown)
            Assert.Equal("30", d.Text("tbReaderInfoInventoryScanTime"))
        End Using
    End Sub

    <Fact>
    Public Sub AccessTimeIsSetAndRead()
        ' Type 30 reports DL810_91F. The default 84 keeps gbpTagAccessTime disabled, as
        ' ModelDecidesGroupsAndPages checks. Here index 7 is read back as "7".
        Using d As New FormDriver("30")
            Assert.Equal("DL810_91F", d.Text("tbReaderInfoType"))
            d.Combo("cbbAccessTimeToSet").SelectedIndex = 7
            d.Click("btnSetAccessTime")
            Assert.EndsWith("SetAccessTime: successfully", d.Status())
            d.Click("btnGetAccessTime")
            Assert.Equal("7", d.Text("tbAccessTimeGetted"))
        End Using
    End Sub

    <Fact>
    Public Sub RfOffStopsTagCommandsUntilOn()
        Using d As New FormDriver()
            d.Click("btnCloseRF")
            ' Each status is saved between clicks because the next click overwrites it. RF is
            ' switched on again before the asserts, so later tests can inventory.
            Dim closeLog As String = d.Status()
            d.Click("btnInventoryNoAFI")
            Dim inventoryLog As String = d.Status()
            d.Click("btnOpenRF")
            Assert.EndsWith("Close RF: successfully", closeLog)
            Assert.EndsWith("RF field is inactive", inventoryLog)
            Assert.EndsWith("Open RF: successfully", d.Status())
            d.Click("btnInventoryNoAFI")
            Assert.Equal(1, d.Combo("cbbUIDListforInfo").Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub OutputsAreSet()
        Using d As New FormDriver()
            ' label15 shows Output1 for the default model, while type 55 relabels it LED.
            Assert.Equal("Output1", d.Text("label15"))
            d.Combo("cbbOutput1Status").SelectedIndex = 1
            d.Click("btnSetOutputStatus")
            Assert.EndsWith("SetGeneralOutput: successfully", d.Status())
        End Using
    End Sub

    <Fact>
    Public Sub InputLevelIsRead()
        ' The variable is set before the driver opens the port and is cleared in Finally. Other
        ' tests therefore read the input as Low, which AntennaIsSetAndRead relies on.
        Environment.SetEnvironmentVariable("READERA_INPUT", "1")
        Try
            Using d As New FormDriver()
                d.Click("btnGetInputStatus")
                Assert.Equal("High", d.Text("tbInputStatus"))
            End Using
        Finally
            Environment.SetEnvironmentVariable("READERA_INPUT", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub RelayIsSet()
        Using d As New FormDriver()
            d.Combo("cbbRelayControl").SelectedIndex = 1
            d.Click("btnSetRelay")
            Assert.EndsWith("Set Realy: successfully", d.Status())
        End Using
    End Sub

    <Fact>
    Public Sub AntennaIsSetAndRead()
        Using d As New FormDriver()
            d.Ctl(Of RadioButton)("rbANT3").Checked = True
            d.Click("bntSetActiveANT")
            ' The input is read here without READERA_INPUT set, so it shows Low.
            d.Click("btnGetInputStatus")
            d.Click("btnGetCurrentANT")
            Dim shown As String = d.Text("tbANTCurrentUsed")
            d.Ctl(Of RadioButton)("rbANT1").Checked = True
            ' ANT1 is made active again before the asserts, so later tests use the first antenna.
            d.Click("bntSetActiveANT")
            Assert.Equal("ANT3", shown)
            Assert.Equal("Low", d.Text("tbInputStatus"))
        End Using
    End Sub

    <Fact>
    Public Sub ReceiveChannelIsSetAndRead()
        Using d As New FormDriver("3B")
            ' Type 3B starts with the channel read as TX/RX.
            Assert.Equal("TX/RX", d.Text("tbReceiveChannelStatus"))
            d.Ctl(Of CheckBox)("checkBSetRTXChannel").Checked = False
            d.Ctl(Of CheckBox)("checkBSetRXChannel").Checked = True
            d.Click("btnSetReceiveChannel")
            d.Click("btnGetReceiveChannelStatus")
            Dim shown As String = d.Text("tbReceiveChannelStatus")
            ' Reading reader info again makes the form apply its model rules to the new channel.
            ' The pages are counted before TX/RX is restored, which is one fewer than the five of
            ' the default model.
            d.Click("btnGetReaderInfo")
            Dim pages As Integer = d.Ctl(Of TabControl)("TabControl1").TabPages.Count
            d.Ctl(Of CheckBox)("checkBSetRTXChannel").Checked = True
            d.Ctl(Of CheckBox)("checkBSetRXChannel").Checked = False
            d.Click("btnSetReceiveChannel")
            Assert.Equal("RXOnly", shown)
            ' An RXOnly DL810_96A loses the transparent command page.
            Assert.Equal(4, pages)
        End Using
    End Sub

    <Fact>
    Public Sub ParseModeIsSetAndReadBack()
        Using d As New FormDriver()
            ' Modulation 10 is checked at start. Clicking 100 sends SetParseMode at once.
            Assert.True(d.Ctl(Of RadioButton)("rdbModulation10").Checked)
            d.Click("rdbModulation100")
            Dim setLog As String = d.Status()
            d.Click("btnGetReaderInfo")
            Dim readBack As Boolean = d.Ctl(Of RadioButton)("rdbModulation100").Checked
            ' The button is enabled by hand, since PerformClick does nothing on a radio button
            ' that cannot be selected. The last assert shows that the form disables it again.
            d.Ctl(Of RadioButton)("rdbModulation10").Enabled = True
            d.Click("rdbModulation10")
            Assert.EndsWith("SetParseMode: successfully", setLog)
            Assert.True(readBack)
            Assert.False(d.Ctl(Of RadioButton)("rdbModulation10").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ModelDecidesGroupsAndPages()
        Using d As New FormDriver()
            Assert.Equal(5, d.Ctl(Of TabControl)("TabControl1").TabPages.Count)
            Assert.True(d.Ctl(Of GroupBox)("gbpInventoryMulti").Enabled)
            Assert.False(d.Ctl(Of GroupBox)("gbpTagAccessTime").Enabled)
        End Using
        ' The first driver's Dispose closed the port and the forms. Type 55 then reports DL810_36
        ' with one tab page, no multi inventory, label16 shown as LED and the output shown as On.
        Using d As New FormDriver("55")
            Assert.Equal("DL810_36", d.Text("tbReaderInfoType"))
            Assert.Equal(1, d.Ctl(Of TabControl)("TabControl1").TabPages.Count)
            Assert.False(d.Ctl(Of GroupBox)("gbpInventoryMulti").Enabled)
            Assert.Equal("LED", d.Text("label16"))
            Assert.Equal("On", d.Combo("cbbOutput1Status").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ReaderThatDoesNotAnswerIsACommunicationError()
        Using d As New FormDriver()
            ' The form's address 05 differs from the reader's 00, so the reader does not answer
            ' and the info boxes stay empty.
            d.SetText("tbReaderAddr", "05")
            d.Click("btnGetReaderInfo")
            Assert.EndsWith("Get Reader Information: Communication Error", d.Status())
            Assert.Equal("", d.Text("tbReaderInfoType"))
        End Using
    End Sub

    <Fact>
    Public Sub KeyFiltersLetOnlyHexThrough()
        Using d As New FormDriver()
            ' Handled is False when the key passes. The address box lets "a" through and blocks
            ' "g" and space, while the transparent box lets space through and blocks "x".
            Assert.False(Typed(d, "tbReaderAddr", "a"c))
            Assert.True(Typed(d, "tbReaderAddr", "g"c))
            Assert.True(Typed(d, "tbReaderAddr", " "c))
            Assert.False(Typed(d, "tbCmdTransparentRead", " "c))
            Assert.True(Typed(d, "tbCmdTransparentRead", "x"c))
        End Using
    End Sub

    ''' <summary>Raises KeyPress on the box as a typed key does; True when the form swallowed it.</summary>
    Private Shared Function Typed(ByVal d As FormDriver, ByVal box As String, ByVal key As Char) As Boolean
        Dim args As New KeyPressEventArgs(key)
        ' OnKeyPress is protected, so it is called through reflection on Control. It raises
        ' KeyPress to the form's handlers, which set Handled on these args.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(d.Ctl(Of Control)(box), New Object() {args})
        Return args.Handled
    End Function
End Class
