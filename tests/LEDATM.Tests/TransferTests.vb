''' <summary>
''' Runs set and screen transfers between MainForm and a Device fixture shared by the class. The
''' tests write a set and download it back, write one screen to the show and clear it, and follow
''' the failure paths. Each test gets an already connected form from Connected and waits on
''' status-line messages, because transfers finish after the button click returns. Screen and show
''' results are checked on the device side through Panel.Registers, which are read while the form is
''' disconnected.
''' </summary>
Public Class TransferTests
    Implements IClassFixture(Of Device)

    Private ReadOnly Panel As Device

    Public Sub New(panel As Device)
        Me.Panel = panel
    End Sub

    ''' <summary>
    ''' Returns only once the form shows Disconnect, so callers can start transfers at once; the
    ''' caller owns and disposes the form.
    ''' </summary>
    Private Shared Function Connected(portName As String) As MainForm
        Dim form As MainForm = NewForm()
        form.cmbCOM.Text = portName
        form.btnConnect.PerformClick()
        Assert.True(WaitFor(Function() form.btnConnect.Text = "Disconnect"))
        Return form
    End Function

    <Fact>
    Public Sub SetWrittenAsActiveDownloadsBackTheSame()
        Using form As MainForm = Connected(Panel.PortName)
            MakeSet(form, 3, 16)
            Led(form, 0, 15).PerformClick()
            form.btnScreen4.PerformClick()
            form.btnAllLEDs.PerformClick()
            form.spDuration4.Value = 1500
            ' SelectedIndex counts from zero while the status text counts from one, so index 1 is
            ' SET 2.
            form.cmbSETs.SelectedIndex = 1
            form.chcActiveSet.Checked = True
            form.btnWriteSet.PerformClick()
            Assert.True(WaitFor(Function() form.meStatus.Text.Contains("SET 2 written and made the active set")))
            Assert.Equal(6, form.prgLoad.Position)

            ' Changing the size, the duration and the active flag before downloading shows that
            ' the download restores them, rather than leftover values.
            MakeSet(form, 5, 5)
            form.spDuration4.Value = 0
            form.chcActiveSet.Checked = False
            form.btnDownloadSet.PerformClick()
            form.btnDownloadSet.PerformClick()
            ' Download is clicked twice. Splitting the status text on the message gives 3 parts,
            ' which means the message appeared twice.
            Assert.True(WaitFor(Function() form.meStatus.Text.Split({"SET 2 downloaded"}, StringSplitOptions.None).Length = 3))
            Assert.Equal({3D, 16D, 1500D}, {form.spSizeX.Value, form.spSizeY.Value, form.spDuration4.Value})
            Assert.True(form.chcActiveSet.Checked)
            ' A 3 by 16 set has 48 cells. Only the LED toggled at 0, 15 is on in the first screen,
            ' and screen 4 comes back all on.
            Assert.Equal("0000000000000001" & New String("0"c, 32), Grid(form))
            form.btnScreen4.PerformClick()
            Assert.Equal(New String("1"c, 48), Grid(form))

            form.cmbSETs.SelectedIndex = 3
            form.btnDownloadSet.PerformClick()
            Assert.True(WaitFor(Function() form.meStatus.Text.Contains("SET 4 on the device holds no set")))
        End Using
    End Sub

    <Fact>
    Public Sub WriteScreenFillsTheShowBufferAndClearStopsTheShow()
        Using form As MainForm = Connected(Panel.PortName)
            MakeSet(form, 4, 3)
            form.btnScreen2.PerformClick()
            Led(form, 0, 0).PerformClick()
            Led(form, 3, 2).PerformClick()
            form.btnWriteScreen.PerformClick()
            Assert.True(WaitFor(Function() form.meStatus.Text.Contains("Screen 2 shown on the device")))
            ' Disconnects before reading the device registers, then connects again to run Stop
            ' show.
            form.btnConnect.PerformClick()
            Assert.Equal({4, 3, 1, 0, 0, 4}, Panel.Registers(100, 6))
            ' Register 21 reads 1 once the screen is shown and 0 after Stop show.
            Assert.Equal({1}, Panel.Registers(21, 1))

            form.btnConnect.PerformClick()
            Assert.True(WaitFor(Function() form.btnStopShow.Enabled))
            form.btnStopShow.PerformClick()
            Assert.True(WaitFor(Function() form.meStatus.Text.Contains("Show screen cleared")))
            form.btnConnect.PerformClick()
            Assert.Equal({0}, Panel.Registers(21, 1))
        End Using
    End Sub

    <Fact>
    Public Sub TransferStopsAtAFailedAnswerOrWithoutAChosenSet()
        ' A private Device, not the class fixture, so disposing it in the middle of the test
        ' leaves the other tests alone.
        Dim stopped As New Device()
        Using form As MainForm = Connected(stopped.PortName)
            form.btnDownloadSet.PerformClick()
            Assert.Contains("No set chosen", form.meStatus.Text)
            ' After the device is disposed, the next download gets no answer, and the transfer
            ' stops with the progress bar still at 0.
            stopped.Dispose()
            form.cmbSETs.SelectedIndex = 0
            form.btnDownloadSet.PerformClick()
            Assert.True(WaitFor(Function() form.meStatus.Text.Contains("ReadSet failed: no answer from the device")))
            Assert.Equal(0, form.prgLoad.Position)
        End Using
    End Sub

End Class
