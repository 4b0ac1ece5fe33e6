''' <summary>
''' Drives MainForm through its buttons against a Device fixture that xUnit creates once and shares
''' with every test in this class. The tests cover the port list, connect and disconnect, the device
''' settings dialog and the Modbus frame builder. Each UI test builds a form with NewForm, connects
''' through Connect, and polls with WaitFor, because the connect and settings results show up after
''' the click returns. Since the Device is shared, a test that changes its name restores it before
''' ending.
''' </summary>
Public Class LinkTests
    Implements IClassFixture(Of Device)

    Private ReadOnly Panel As Device

    ''' <summary>
    ''' xUnit passes in the class-wide Device here, so every test talks to the same port and the
    ''' same device state.
    ''' </summary>
    Public Sub New(panel As Device)
        Me.Panel = panel
    End Sub

    ''' <summary>
    ''' Refreshes the port list before typing the name, then clicks Connect. The click only starts
    ''' the connection, so callers wait on a caption or an enabled button before checking results.
    ''' </summary>
    Private Shared Sub Connect(form As MainForm, portName As String)
        form.btnRefreshCom.PerformClick()
        form.cmbCOM.Text = portName
        form.btnConnect.PerformClick()
    End Sub

    <Fact>
    Public Sub RefreshListsTheStandInsPort()
        Using form As MainForm = NewForm()
            ' Emptying the items first shows that the refresh itself adds the fixture's port,
            ' rather than an earlier fill.
            form.cmbCOM.Properties.Items.Clear()
            form.btnRefreshCom.PerformClick()
            Assert.Contains(Panel.PortName, form.cmbCOM.Properties.Items.Cast(Of String))
        End Using
    End Sub

    <Fact>
    Public Sub ConnectShowsTheDeviceAndDisconnectPutsTheWindowBack()
        Using form As MainForm = NewForm()
            MakeSet(form, 2, 2)
            Connect(form, Panel.PortName)
            ' Connecting is finished once the button caption has changed to Disconnect.
            Assert.True(WaitFor(Function() form.btnConnect.Text = "Disconnect"))
            Assert.Equal("Name: " & Device.Name, form.lblDeviceName.Text)
            Assert.Equal("SN: " & Device.Serial, form.lblSN.Text)
            ' Hardware and firmware are shown as major.minor, here 1.2 and 3.4 as reported by the
            ' fixture.
            Assert.Equal("HW: 1.2", form.lblHW.Text)
            Assert.Equal("FW: 3.4", form.lblFW.Text)
            Assert.True(form.btnConnectSettings.Enabled AndAlso form.btnDownloadSet.Enabled AndAlso form.btnWriteSet.Enabled AndAlso form.btnWriteScreen.Enabled AndAlso form.btnStopShow.Enabled)
            ' The COM status picture's top-left pixel is green (0, 220, 0) while connected, and is
            ' a different colour after disconnecting.
            Assert.Equal(Color.FromArgb(0, 220, 0), CType(form.picCOM.Image, Bitmap).GetPixel(0, 0))

            ' Disconnecting takes effect at once: the labels fall back to their empty captions and
            ' the buttons are checked straight after the click, with no wait.
            form.btnConnect.PerformClick()
            Assert.Equal({"Connect", "Name:", "SN:", "------", "------"}, {form.btnConnect.Text, form.lblDeviceName.Text, form.lblSN.Text, form.lblHW.Text, form.lblFW.Text})
            Assert.False(form.btnConnectSettings.Enabled OrElse form.btnDownloadSet.Enabled OrElse form.btnStopShow.Enabled)
            Assert.NotEqual(Color.FromArgb(0, 220, 0), CType(form.picCOM.Image, Bitmap).GetPixel(0, 0))
        End Using
    End Sub

    <Fact>
    Public Sub SettingsRenameTheDeviceAndCloseChangesNothing()
        Using form As MainForm = NewForm()
            Connect(form, Panel.PortName)
            Assert.True(WaitFor(Function() form.btnConnectSettings.Enabled))
            Dim shown As String = Nothing
            ' ClickAndAnswer hands the modal dialog to this callback. The dialog opens with the
            ' device's current name, which is captured in shown; typing Other and pressing Close
            ' is expected to send nothing.
            ClickAndAnswer(form.btnConnectSettings, Sub(dialog)
                                                        Dim settings As MainSettings = CType(dialog, MainSettings)
                                                        shown = settings.txtDeviceName.Text
                                                        settings.txtDeviceName.Text = "Other"
                                                        settings.btnClose.PerformClick()
                                                    End Sub)
            Assert.Equal(Device.Name, shown)
            ClickAndAnswer(form.btnConnectSettings, Sub(dialog)
                                                        CType(dialog, MainSettings).txtDeviceName.Text = "Renamed panel"
                                                        CType(dialog, MainSettings).btnSave.PerformClick()
                                                    End Sub)
            Assert.True(WaitFor(Function() form.lblDeviceName.Text = "Name: Renamed panel"))
            ' Disconnecting and connecting again reads the name back from the device, so the
            ' rename is shown to be kept there and not only in the label.
            form.btnConnect.PerformClick()
            Connect(form, Panel.PortName)
            Assert.True(WaitFor(Function() form.btnConnect.Text = "Disconnect"))
            Assert.Equal("Name: Renamed panel", form.lblDeviceName.Text)
            ' Puts the original name back because the Device is shared with the other tests of
            ' this class; the status line reports the rename.
            ClickAndAnswer(form.btnConnectSettings, Sub(dialog)
                                                        CType(dialog, MainSettings).txtDeviceName.Text = Device.Name
                                                        CType(dialog, MainSettings).btnSave.PerformClick()
                                                    End Sub)
            Assert.True(WaitFor(Function() form.meStatus.Text.Contains("renamed to " & Device.Name)))
        End Using
    End Sub

    <Fact>
    Public Sub FramesCarryTheModbusCrcLowByteFirst()
        ' Read request: device 1 and function 3, then start address 0 and count 10 as big-endian
        ' 16-bit words, then the two CRC bytes low byte first.
        Assert.Equal(New Byte() {1, 3, 0, 0, 0, 10, &HC5, &HCD}, MainForm.ModbusFrame(New ModbusMessage With {.DeviceID = 1, .FunctionType = 3, .MessageLenght = 10}))
        ' Write-multiple request: function 16 adds a byte count of 4 after address 21 and count 2.
        ' Each value is sent as a big-endian 16-bit word, so -2 becomes FF FE in two's complement.
        Assert.Equal(New Byte() {1, 16, 0, 21, 0, 2, 4, 0, 1, &HFF, &HFE, &HA3, &H2C},
                     MainForm.ModbusFrame(New ModbusMessage With {.DeviceID = 1, .FunctionType = 16, .Address = 21, .MessageLenght = 2, .Values = {1, -2}}))
    End Sub

    <Fact>
    Public Sub ConnectWithoutAPortSaysSo()
        Using form As MainForm = NewForm()
            ' An empty port name is rejected at once, without waiting, and the button keeps its
            ' Connect caption.
            form.cmbCOM.Text = ""
            form.btnConnect.PerformClick()
            Assert.Contains("No COM port chosen", form.meStatus.Text)
            Assert.Equal("Connect", form.btnConnect.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectToADeviceThatDoesNotAnswerClosesThePort()
        ' This Device is built with the argument sleep 60 and never answers. It is separate from
        ' the class fixture and is disposed together with the form.
        Using silent As New Device("sleep 60"), form As MainForm = NewForm()
            Connect(form, silent.PortName)
            ' After the failed connect, the form reports the failure and then closes the port
            ' itself, logging Disconnected.
            Assert.True(WaitFor(Function() form.meStatus.Text.Contains("Connect failed: no answer from the device")))
            Assert.True(WaitFor(Function() form.meStatus.Text.Contains("Disconnected")))
            Assert.Equal("Connect", form.btnConnect.Text)
        End Using
    End Sub

End Class
