Partial Class MainForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents FBD As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnRefreshFiles As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCopy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPaste As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAbout As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    ''' <summary>
    ''' Panel height; spSizeX holds the width.
    ''' </summary>
    Friend WithEvents spSizeY As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents spSizeX As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtVersion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit7 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents gcSet As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Windows Forms timer: Tick runs on the UI thread, so its handler can update picPlay without
    ''' the callbacks below.
    ''' </summary>
    Friend WithEvents tmPlay As System.Windows.Forms.Timer
    Friend WithEvents picPlay As DevExpress.XtraEditors.PictureEdit

    ''' <summary>
    ''' Signatures for Control.Invoke, because controls may only be changed on the thread that
    ''' created them.
    ''' </summary>
    Public Delegate Sub SetImageCallback(ByVal value As System.Drawing.Image, ByRef img As DevExpress.XtraEditors.PictureEdit)
    Public Delegate Sub SetTextCallback(ByVal text As String)
    Public Delegate Sub SetTextEditCallback(ByVal text As String, ByRef txt As DevExpress.XtraEditors.LabelControl)

    ''' <summary>
    ''' The open serial port, Nothing while disconnected; PortLock keeps one request on the line at a time.
    ''' </summary>
    Private Port As IO.Ports.SerialPort
    Private ReadOnly PortLock As New Object
    Private DeviceName As String = ""

    ''' <summary>
    ''' The set in memory: SetX x SetY LEDs, five screens of 72 columns each, bit 0 of a column the
    ''' top row; the durations are spDuration1-5.
    ''' </summary>
    Private SetX, SetY As Integer
    Private ReadOnly Screens As Integer()() = Enumerable.Range(0, 5).Select(Function(screen) New Integer(71) {}).ToArray
    Private CurrentScreen As Integer
    Private CopiedScreen As Integer()
    Private LEDs(,) As DevExpress.XtraEditors.SimpleButton
    Private PlayScreen As Integer
    Private PlayBlink As Boolean

    Private ReadOnly Property ScreenButtons As DevExpress.XtraEditors.CheckButton()
        Get
            Return {btnScreen1, btnScreen2, btnScreen3, btnScreen4, btnScreen5}
        End Get
    End Property

    Private ReadOnly Property Durations As DevExpress.XtraEditors.SpinEdit()
        Get
            Return {spDuration1, spDuration2, spDuration3, spDuration4, spDuration5}
        End Get
    End Property

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtVersion.Text = My.Application.Info.Version.ToString
        btnRefreshCom_Click(sender, e)
    End Sub

    Private Sub btnAbout_Click(sender As Object, e As EventArgs) Handles btnAbout.Click
        MessageBox.Show(Text & vbCrLf & "Version " & My.Application.Info.Version.ToString, "About")
    End Sub

#Region "Callbacks"

    Private Sub SetImage(ByVal value As Image, ByRef img As DevExpress.XtraEditors.PictureEdit)
        If img.InvokeRequired Then
            img.Invoke(New SetImageCallback(AddressOf SetImage), value, img)
        Else
            img.Image = value
        End If
    End Sub

    ''' <summary>
    ''' Adds a line to meStatus.
    ''' </summary>
    Private Sub SetText(ByVal text As String)
        If meStatus.InvokeRequired Then
            meStatus.Invoke(New SetTextCallback(AddressOf SetText), text)
        Else
            meStatus.Text &= text & Environment.NewLine
            meStatus.SelectionStart = meStatus.Text.Length
            meStatus.ScrollToCaret()
        End If
    End Sub

    Private Sub SetTextEdit(ByVal text As String, ByRef txt As DevExpress.XtraEditors.LabelControl)
        If txt.InvokeRequired Then
            txt.Invoke(New SetTextEditCallback(AddressOf SetTextEdit), text, txt)
        Else
            txt.Text = text
        End If
    End Sub

#End Region

#Region "Modbus RTU link"

    Private Sub btnRefreshCom_Click(sender As Object, e As EventArgs) Handles btnRefreshCom.Click
        cmbCOM.Properties.Items.Clear()
        cmbCOM.Properties.Items.AddRange(IO.Ports.SerialPort.GetPortNames())
    End Sub

    Private Sub btnConnect_Click(sender As Object, e As EventArgs) Handles btnConnect.Click
        If Port IsNot Nothing Then
            Disconnect()
        ElseIf cmbCOM.Text = "" Then
            SetText("No COM port chosen")
        Else
            Port = New IO.Ports.SerialPort(cmbCOM.Text, 19200, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One)
            Try
                Port.Open()
            Catch ex As Exception
                SetText("Cannot open " & cmbCOM.Text & ": " & ex.Message)
                Port = Nothing
                Return
            End Try
            SetText(Port.PortName & " open, reading the device")
            ReadRegisters(0, 20, "Connect")
        End If
    End Sub

    Private Sub Disconnect()
        Port?.Close()
        Port = Nothing
        lblDeviceName.Text = "Name:"
        lblSN.Text = "SN:"
        lblHW.Text = "------"
        lblFW.Text = "------"
        picCOM.Image = My.Resources.Resources.led_off
        ShowConnected(False)
        SetText("Disconnected")
    End Sub

    Private Sub ShowConnected(connected As Boolean)
        For Each button In {btnConnectSettings, btnDownloadSet, btnWriteSet, btnWriteScreen, btnStopShow}
            button.Enabled = connected
        Next
        btnConnect.Text = If(connected, "Disconnect", "Connect")
    End Sub

    Private Sub btnConnectSettings_Click(sender As Object, e As EventArgs) Handles btnConnectSettings.Click
        Using settings As New MainSettings
            settings.DeviceName = DeviceName
            If settings.ShowDialog(Me) = DialogResult.OK Then
                Dim name As String = settings.txtDeviceName.Text
                WriteRegisters(0, Enumerable.Range(0, 16).Select(Function(i) NameByte(name, 2 * i) << 8 Or NameByte(name, 2 * i + 1)).ToArray, "Name")
            End If
        End Using
    End Sub

    Private Shared Function NameByte(name As String, index As Integer) As Integer
        Return If(index < name.Length, AscW(name(index)) And &HFF, 0)
    End Function

    ''' <summary>
    ''' The device's name from its registers: two characters a register, the first in the high byte.
    ''' </summary>
    Private Shared Function NameText(registers As IEnumerable(Of Integer)) As String
        Return String.Concat(registers.Take(16).Select(Function(r) ChrW((r >> 8) And &HFF) & ChrW(r And &HFF))).TrimEnd(ChrW(0))
    End Function

    ''' <summary>
    ''' The registers read are added to received when given: Download Set's width, height, durations and
    ''' columns read so far, handed on from request to request so that each download keeps its own.
    ''' </summary>
    Private Sub ReadRegisters(address As Integer, count As Integer, task As String, Optional canal As Integer = 0, Optional received As List(Of Integer) = Nothing)
        SendMessage(New ModbusMessage With {.FunctionType = 3, .Address = address, .MessageLenght = count, .Task = task, .Canal = CByte(canal), .Data = If(received, New List(Of Integer))})
    End Sub

    Private Sub WriteRegisters(address As Integer, registers As Integer(), task As String, Optional canal As Integer = 0)
        SendMessage(New ModbusMessage With {.FunctionType = 16, .Address = address, .MessageLenght = registers.Length,
                    .Values = registers.Select(Function(r) CShort(If(r > Short.MaxValue, r - &H10000, r))).ToArray, .Task = task, .Canal = CByte(canal)})
    End Sub

    ''' <summary>
    ''' Sends the request on a thread of its own, which then hands the answer to MessageReceived.
    ''' </summary>
    Private Sub SendMessage(msg As ModbusMessage)
        msg.DeviceID = 1
        Dim worker As New Threading.Thread(Sub() Transfer(msg)) With {.IsBackground = True}
        worker.Start()
    End Sub

    Private Sub Transfer(msg As ModbusMessage)
        SyncLock PortLock
            SetImage(My.Resources.Resources.led_on, picComTimer)
            Try
                Dim request As Byte() = ModbusFrame(msg)
                Port.DiscardInBuffer()
                Port.Write(request, 0, request.Length)
                Dim answer As Byte() = ReadAnswer()
                Dim crc As Integer = Crc16(answer, answer.Length - 2)
                If answer(answer.Length - 2) <> (crc And &HFF) OrElse answer(answer.Length - 1) <> crc >> 8 Then
                    msg.ErrorValue = -2
                ElseIf answer(1) <> msg.FunctionType Then
                    msg.ErrorValue = answer(2)
                Else
                    msg.ErrorValue = 0
                    For i As Integer = 0 To If(msg.FunctionType = 3, answer(2) \ 2, 0) - 1
                        msg.Data.Add(CInt(answer(3 + 2 * i)) << 8 Or answer(4 + 2 * i))
                    Next
                End If
            Catch ex As Exception
                msg.ErrorValue = -1
            End Try
            SetImage(My.Resources.Resources.led_off, picComTimer)
        End SyncLock
        MessageReceived(msg)
    End Sub

    Friend Shared Function ModbusFrame(msg As ModbusMessage) As Byte()
        Dim frame As New List(Of Byte) From {CByte(msg.DeviceID), CByte(msg.FunctionType), CByte(msg.Address >> 8), CByte(msg.Address And &HFF),
                                             CByte(msg.MessageLenght >> 8), CByte(msg.MessageLenght And &HFF)}
        If msg.FunctionType = 16 Then
            frame.Add(CByte(2 * msg.MessageLenght))
            For Each value As Short In msg.Values
                frame.Add(CByte((value >> 8) And &HFF))
                frame.Add(CByte(value And &HFF))
            Next
        End If
        Dim crc As Integer = Crc16(frame.ToArray, frame.Count)
        frame.Add(CByte(crc And &HFF))
        frame.Add(CByte(crc >> 8))
        Return frame.ToArray
    End Function

    ''' <summary>
    ''' Modbus CRC-16 of the first count bytes: polynomial 0xA001 reflected, starting at 0xFFFF.
    ''' </summary>
    Friend Shared Function Crc16(bytes As Byte(), count As Integer) As Integer
        Dim crc As Integer = &HFFFF
        For i As Integer = 0 To count - 1
            crc = crc Xor bytes(i)
            For bit As Integer = 1 To 8
                crc = If((crc And 1) = 1, (crc >> 1) Xor &HA001, crc >> 1)
            Next
        Next
        Return crc
    End Function

    ''' <summary>
    ''' Reads one answer: ID, function, then a byte count and data (3), address and count (16) or an
    ''' exception code, then the CRC; throws TimeoutException when it is not all there within 1 s.
    ''' </summary>
    Private Function ReadAnswer() As Byte()
        Dim answer As New List(Of Byte)
        Dim deadline As Date = Now.AddSeconds(1)
        Dim length As Integer = 5
        Do While answer.Count < length
            Port.ReadTimeout = Math.Max(1, CInt((deadline - Now).TotalMilliseconds))
            answer.Add(CByte(Port.ReadByte()))
            If answer.Count = 3 Then length = If(answer(1) = 3, 5 + answer(2), If(answer(1) = 16, 8, 5))
        Loop
        Return answer.ToArray
    End Function

    ''' <summary>
    ''' Hands each answer to the step that its Task names, which sends the job's next request.
    ''' </summary>
    Private Sub MessageReceived(msg As ModbusMessage)
        Dim setNumber As Integer = msg.Address \ 1000
        If msg.ErrorValue <> 0 Then
            SetText(msg.Task & " failed: " & If(msg.ErrorValue = -1, "no answer from the device", If(msg.ErrorValue = -2, "bad CRC in the answer", "the device answered exception " & msg.ErrorValue)))
            If msg.Task = "Connect" Then Invoke(New MethodInvoker(AddressOf Disconnect))
            Return
        End If
        Select Case msg.Task
            Case "Connect"
                DeviceName = NameText(msg.Data)
                SetTextEdit("Name: " & DeviceName, lblDeviceName)
                SetTextEdit("SN: " & (CLng(msg.Data(16)) << 16 Or msg.Data(17)), lblSN)
                SetTextEdit("HW: " & (msg.Data(18) >> 8) & "." & (msg.Data(18) And &HFF), lblHW)
                SetTextEdit("FW: " & (msg.Data(19) >> 8) & "." & (msg.Data(19) And &HFF), lblFW)
                SetImage(My.Resources.Resources.led_on, picCOM)
                Invoke(New MethodInvoker(Sub() ShowConnected(True)))
                SetText("Connected to " & DeviceName)
            Case "Name"
                DeviceName = NameText(msg.Values.Select(Function(v) v And &HFFFF))
                SetTextEdit("Name: " & DeviceName, lblDeviceName)
                SetText("Device renamed to " & DeviceName)
            Case "ReadSet"
                If msg.Data(0) < 1 OrElse msg.Data(0) > 72 OrElse msg.Data(1) < 1 OrElse msg.Data(1) > 16 Then
                    SetText("SET " & msg.Canal & " on the device holds no set")
                    Return
                End If
                ShowProgress(1)
                ReadRegisters(setNumber * 1000 + 10, msg.Data(0), "ReadScreen", 1, msg.Data)
            Case "ReadScreen"
                ShowProgress(1 + msg.Canal)
                If msg.Canal < 5 Then
                    ReadRegisters(msg.Address + 72, msg.Data(0), "ReadScreen", msg.Canal + 1, msg.Data)
                Else
                    Invoke(New MethodInvoker(Sub() LoadSet(msg.Data)))
                    ReadRegisters(20, 1, "ReadActive", setNumber)
                End If
            Case "ReadActive"
                Invoke(New MethodInvoker(Sub() chcActiveSet.Checked = (msg.Data(0) = msg.Canal)))
                SetText("SET " & msg.Canal & " downloaded")
            Case "WriteSet"
                ShowProgress(1)
                WriteRegisters(setNumber * 1000 + 10, Screens(0).Take(SetX).ToArray, "WriteScreen", 1)
            Case "WriteScreen"
                ShowProgress(1 + msg.Canal)
                If msg.Canal < 5 Then
                    WriteRegisters(msg.Address + 72, Screens(msg.Canal).Take(SetX).ToArray, "WriteScreen", msg.Canal + 1)
                ElseIf chcActiveSet.Checked Then
                    WriteRegisters(20, {setNumber}, "WriteActive", setNumber)
                Else
                    SetText("SET " & setNumber & " written")
                End If
            Case "WriteActive"
                SetText("SET " & msg.Canal & " written and made the active set")
            Case "ShowBuffer"
                WriteRegisters(21, {1}, "Show", msg.Canal)
            Case "Show"
                SetText("Screen " & msg.Canal & " shown on the device")
            Case "StopShow"
                SetText("Show screen cleared")
        End Select
    End Sub

    Private Sub ShowProgress(position As Integer)
        Invoke(New MethodInvoker(Sub() prgLoad.Position = position))
    End Sub

    ''' <summary>
    ''' The set (1 to 4) chosen in cmbSETs, or 0 with a line in meStatus when none is.
    ''' </summary>
    Private Function ChosenSet() As Integer
        If cmbSETs.SelectedIndex < 0 Then SetText("No set chosen")
        Return cmbSETs.SelectedIndex + 1
    End Function

    Private Sub btnDownloadSet_Click(sender As Object, e As EventArgs) Handles btnDownloadSet.Click
        Dim setNumber As Integer = ChosenSet()
        If setNumber = 0 Then Return
        prgLoad.Properties.Maximum = 6
        prgLoad.Position = 0
        ReadRegisters(setNumber * 1000, 7, "ReadSet", setNumber)
    End Sub

    Private Sub btnWriteSet_Click(sender As Object, e As EventArgs) Handles btnWriteSet.Click
        Dim setNumber As Integer = ChosenSet()
        If setNumber = 0 OrElse Not HasSet() Then Return
        prgLoad.Properties.Maximum = 6
        prgLoad.Position = 0
        WriteRegisters(setNumber * 1000, {SetX, SetY}.Concat(Durations.Select(Function(d) CInt(d.Value))).ToArray, "WriteSet", setNumber)
    End Sub

    Private Sub btnWriteScreen_Click(sender As Object, e As EventArgs) Handles btnWriteScreen.Click
        WriteRegisters(100, {SetX, SetY}.Concat(Screens(CurrentScreen).Take(SetX)).ToArray, "ShowBuffer", CurrentScreen + 1)
    End Sub

    Private Sub btnStopShow_Click(sender As Object, e As EventArgs) Handles btnStopShow.Click
        WriteRegisters(21, {0}, "StopShow")
    End Sub

#End Region

#Region "LED editor"

    Private Function HasSet() As Boolean
        If SetX = 0 Then SetText("Create or open a set first")
        Return SetX > 0
    End Function

    Private ReadOnly Property AllRows As Integer
        Get
            Return (1 << SetY) - 1
        End Get
    End Property

    Private Sub btnLoadLEDs_Click(sender As Object, e As EventArgs) Handles btnLoadLEDs.Click
        Dim x As Integer = CInt(spSizeX.Value)
        LoadSet({x, CInt(spSizeY.Value)}.Concat(Durations.Select(Function(d) CInt(d.Value))).Concat(New Integer(5 * x - 1) {}).ToList)
    End Sub

    ''' <summary>
    ''' Puts a whole set into the editor: width, height, five durations, then each screen's columns.
    ''' </summary>
    Private Sub LoadSet(values As IList(Of Integer))
        Dim x As Integer = values(0)
        For screen As Integer = 0 To 4
            Array.Clear(Screens(screen), 0, 72)
            For column As Integer = 0 To x - 1
                Screens(screen)(column) = values(7 + screen * x + column)
            Next
            Durations(screen).Value = values(2 + screen)
        Next
        spSizeX.Value = x
        spSizeY.Value = values(1)
        MakeGrid(x, values(1))
        SelectScreen(0)
        For screen As Integer = 0 To 4
            ShowScreenPicture(screen)
        Next
    End Sub

    ''' <summary>
    ''' Fills pcLEDs with x by y LEDs sized to fit it; prgLoad counts them as they are made.
    ''' </summary>
    Private Sub MakeGrid(x As Integer, y As Integer)
        Do While pcLEDs.Controls.Count > 0
            pcLEDs.Controls(0).Dispose()
        Loop
        SetX = x
        SetY = y
        ReDim LEDs(x - 1, y - 1)
        Dim size As Integer = Math.Min(pcLEDs.Width \ x, pcLEDs.Height \ y)
        prgLoad.Properties.Maximum = x * y
        pcLEDs.SuspendLayout()
        For column As Integer = 0 To x - 1
            For row As Integer = 0 To y - 1
                LEDs(column, row) = New DevExpress.XtraEditors.SimpleButton With {.Bounds = New Rectangle(column * size, row * size, size, size), .Tag = New Point(column, row)}
                AddHandler LEDs(column, row).Click, AddressOf LED_Click
                pcLEDs.Controls.Add(LEDs(column, row))
            Next
            prgLoad.Position = (column + 1) * y
            prgLoad.Refresh()
        Next
        pcLEDs.ResumeLayout()
        gcSets.Enabled = True
    End Sub

    Private Sub LED_Click(sender As Object, e As EventArgs)
        Dim led As Point = CType(CType(sender, Control).Tag, Point)
        Screens(CurrentScreen)(led.X) = Screens(CurrentScreen)(led.X) Xor (1 << led.Y)
        ScreenChanged()
    End Sub

    Private Sub btnScreen_Click(sender As Object, e As EventArgs) Handles btnScreen1.Click, btnScreen2.Click, btnScreen3.Click, btnScreen4.Click, btnScreen5.Click
        SelectScreen(Array.IndexOf(ScreenButtons, sender))
    End Sub

    Private Sub SelectScreen(screen As Integer)
        CurrentScreen = screen
        For i As Integer = 0 To 4
            ScreenButtons(i).Checked = (i = screen)
        Next
        ShowScreen()
    End Sub

    ''' <summary>
    ''' Shows on the grid the screen being played, else the one being edited, in tgView's colours.
    ''' </summary>
    Private Sub ShowScreen()
        Dim columns As Integer() = Screens(If(tmPlay.Enabled, PlayScreen, CurrentScreen))
        For column As Integer = 0 To SetX - 1
            For row As Integer = 0 To SetY - 1
                LEDs(column, row).Appearance.BackColor = LedColor(((columns(column) >> row) And 1) = 1)
            Next
        Next
    End Sub

    Private Function LedColor(lit As Boolean) As Color
        If tgView.IsOn Then Return If(lit, Color.Orange, Color.Black)
        Return If(lit, Color.Red, Color.Gainsboro)
    End Function

    Private Sub tgView_Toggled(sender As Object, e As EventArgs) Handles tgView.Toggled
        ShowScreen()
    End Sub

    ''' <summary>
    ''' A screen's button shows ico_empty while none of its LEDs is on, else a small picture of it.
    ''' </summary>
    Private Sub ShowScreenPicture(screen As Integer)
        If Screens(screen).All(Function(column) column = 0) Then
            ScreenButtons(screen).Image = My.Resources.Resources.ico_empty
            Return
        End If
        Dim cell As Integer = Math.Max(1, Math.Min(64 \ SetX, 64 \ SetY))
        Dim picture As New Bitmap(SetX * cell, SetY * cell)
        Using g As Graphics = Graphics.FromImage(picture)
            g.Clear(Color.Black)
            For column As Integer = 0 To SetX - 1
                For row As Integer = 0 To SetY - 1
                    If ((Screens(screen)(column) >> row) And 1) = 1 Then g.FillRectangle(Brushes.Red, column * cell, row * cell, cell, cell)
                Next
            Next
        End Using
        ScreenButtons(screen).Image = picture
    End Sub

    Private Sub ScreenChanged()
        ShowScreen()
        ShowScreenPicture(CurrentScreen)
    End Sub

    ''' <summary>
    ''' Sets each column of the current screen to change(column index, column).
    ''' </summary>
    Private Sub EditScreen(change As Func(Of Integer, Integer, Integer))
        Dim columns As Integer() = Screens(CurrentScreen)
        For column As Integer = 0 To SetX - 1
            columns(column) = change(column, columns(column)) And AllRows
        Next
        ScreenChanged()
    End Sub

    Private Sub btnClearLEDs_Click(sender As Object, e As EventArgs) Handles btnClearLEDs.Click
        EditScreen(Function(column, value) 0)
    End Sub

    Private Sub btnAllLEDs_Click(sender As Object, e As EventArgs) Handles btnAllLEDs.Click
        EditScreen(Function(column, value) AllRows)
    End Sub

    Private Sub btnMirror_Click(sender As Object, e As EventArgs) Handles btnMirror.Click
        Dim before As Integer() = CType(Screens(CurrentScreen).Clone, Integer())
        EditScreen(Function(column, value) before(SetX - 1 - column))
    End Sub

    Private Sub btnInverse_Click(sender As Object, e As EventArgs) Handles btnInverse.Click
        EditScreen(Function(column, value) Not value)
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        CopiedScreen = CType(Screens(CurrentScreen).Clone, Integer())
        btnPaste.Enabled = True
    End Sub

    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click
        EditScreen(Function(column, value) CopiedScreen(column))
    End Sub

    Private Sub btnPlay_Click(sender As Object, e As EventArgs) Handles btnPlay.Click
        If tmPlay.Enabled Then
            tmPlay.Stop()
            btnPlay.Text = "Play"
            picPlay.Image = My.Resources.Resources.led_off
            ShowScreen()
        ElseIf Durations.All(Function(d) d.Value = 0) Then
            SetText("Nothing to play: every screen's duration is 0")
        Else
            PlayScreen = -1
            tmPlay.Start()
            tmPlay_Tick(sender, e)
            btnPlay.Text = "Stop"
        End If
    End Sub

    ''' <summary>
    ''' Moves on to the next screen whose duration is not 0 and shows it for that long.
    ''' </summary>
    Private Sub tmPlay_Tick(sender As Object, e As EventArgs) Handles tmPlay.Tick
        For Each screen As Integer In Enumerable.Range(PlayScreen + 1, 5).Select(Function(s) s Mod 5)
            If Durations(screen).Value > 0 Then
                PlayScreen = screen
                tmPlay.Interval = CInt(Durations(screen).Value)
                Exit For
            End If
        Next
        ShowScreen()
        PlayBlink = Not PlayBlink
        picPlay.Image = If(PlayBlink, My.Resources.Resources.led_on, My.Resources.Resources.led_off)
    End Sub

#End Region

#Region "Set files"

    Private Sub btnDirectory_Click(sender As Object, e As EventArgs) Handles btnDirectory.Click
        FBD.SelectedPath = txtPath.Text
        If FBD.ShowDialog(Me) = DialogResult.OK Then
            txtPath.Text = FBD.SelectedPath
            btnRefreshFiles_Click(sender, e)
        End If
    End Sub

    Private Sub btnRefreshFiles_Click(sender As Object, e As EventArgs) Handles btnRefreshFiles.Click, txtPath.TextChanged
        cmbSETsFile.Properties.Items.Clear()
        If IO.Directory.Exists(txtPath.Text) Then
            cmbSETsFile.Properties.Items.AddRange(IO.Directory.GetFiles(txtPath.Text, "*.set").Select(AddressOf IO.Path.GetFileName).ToArray)
        End If
    End Sub

    ''' <summary>
    ''' A set file is plain text: width and height, the five durations, then a line of columns a screen.
    ''' </summary>
    Private Sub btnSaveFile_Click(sender As Object, e As EventArgs) Handles btnSaveFile.Click
        If Not HasSet() Then Return
        SFDMaster.InitialDirectory = txtPath.Text
        SFDMaster.Filter = "LED sets (*.set)|*.set"
        If SFDMaster.ShowDialog(Me) <> DialogResult.OK Then Return
        Dim lines As New List(Of String) From {SetX & " " & SetY, String.Join(" ", Durations.Select(Function(d) CInt(d.Value)))}
        lines.AddRange(Screens.Select(Function(columns) String.Join(" ", columns.Take(SetX))))
        Try
            IO.File.WriteAllLines(SFDMaster.FileName, lines)
        Catch ex As Exception
            SetText("Cannot save " & SFDMaster.FileName & ": " & ex.Message)
            Return
        End Try
        txtPath.Text = IO.Path.GetDirectoryName(SFDMaster.FileName)
        btnRefreshFiles_Click(sender, e)
        SetText("Set saved to " & SFDMaster.FileName)
    End Sub

    Private Sub btnOpenFile_Click(sender As Object, e As EventArgs) Handles btnOpenFile.Click
        If cmbSETsFile.Text = "" Then
            SetText("No set file chosen")
            Return
        End If
        Try
            Dim text As String = IO.File.ReadAllText(IO.Path.Combine(txtPath.Text, cmbSETsFile.Text))
            LoadSet(text.Split({" "c, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).Select(AddressOf Integer.Parse).ToList)
        Catch ex As Exception
            SetText("Cannot open " & cmbSETsFile.Text & ": " & ex.Message)
            Return
        End Try
        SetText("Set opened from " & cmbSETsFile.Text)
    End Sub

#End Region
End Class
