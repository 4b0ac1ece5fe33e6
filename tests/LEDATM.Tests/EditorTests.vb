''' <summary>
''' Drives a shown MainForm through the Ui helpers: MakeSet builds a grid, Led clicks single LEDs
''' and Grid reads the current screen back column after column as 1s and 0s. Each test checks one
''' editor behaviour on its own form, from toggling and the screen tools to copy and paste between
''' screens and playback on tmPlay.
''' </summary>
Public Class EditorTests

    ''' <summary>
    ''' Grey expected at a screen button's icon pixel (0,0) while that screen has no lit LED.
    ''' </summary>
    Private Shared ReadOnly EmptyIcon As Color = Color.FromArgb(120, 120, 120)

    <Fact>
    Public Sub CreateEmptySetMakesTheGridAndLedsToggle()
        Using form As MainForm = NewForm()
            MakeSet(form, 4, 3)
            Assert.Equal(New String("0"c, 12), Grid(form))
            Assert.Equal({12, 12}, {form.prgLoad.Position, form.prgLoad.Maximum})
            Assert.True(form.btnScreen1.Checked AndAlso form.gcSets.Enabled)
            ' On a 4x3 grid Led(1,2) is control 1*3+2 = 5, so a click lights the sixth character
            ' and a second click puts it out.
            Led(form, 1, 2).PerformClick()
            Assert.Equal("000001000000", Grid(form))
            Led(form, 1, 2).PerformClick()
            Assert.Equal(New String("0"c, 12), Grid(form))
        End Using
    End Sub

    <Fact>
    Public Sub ToolsActOnTheCurrentScreenAndViewSwitchesColours()
        Using form As MainForm = NewForm()
            MakeSet(form, 4, 3)
            Led(form, 0, 0).PerformClick()
            Led(form, 1, 2).PerformClick()
            ' Columns 0 and 1 hold 100 and 001; mirroring reverses the column order, giving 000
            ' 000 001 100.
            form.btnMirror.PerformClick()
            Assert.Equal("000000001100", Grid(form))
            form.btnInverse.PerformClick()
            Assert.Equal("111111110011", Grid(form))
            form.btnClearLEDs.PerformClick()
            Assert.Equal(New String("0"c, 12), Grid(form))
            form.btnAllLEDs.PerformClick()
            Assert.Equal(New String("1"c, 12), Grid(form))
            ' This view shows lit LEDs orange and unlit ones black, which Grid would read as all
            ' zeros, so BackColor is checked directly.
            form.tgView.IsOn = True
            Assert.Equal(Color.Orange, Led(form, 0, 0).BackColor)
            form.btnClearLEDs.PerformClick()
            Assert.Equal(Color.Black, Led(form, 0, 0).BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub CopyPastesIntoAnotherScreenAndButtonsShowTheirScreens()
        Using form As MainForm = NewForm()
            MakeSet(form, 2, 2)
            Led(form, 0, 1).PerformClick()
            Assert.Equal(Color.Red.ToArgb, CType(form.btnScreen1.Image, Bitmap).GetPixel(0, 40).ToArgb)
            Assert.False(form.btnPaste.Enabled)
            form.btnCopy.PerformClick()
            form.btnScreen2.PerformClick()
            Assert.Equal({False, True}, {form.btnScreen1.Checked, form.btnScreen2.Checked})
            Assert.Equal("0000", Grid(form))
            Assert.Equal(EmptyIcon, CType(form.btnScreen2.Image, Bitmap).GetPixel(0, 0))
            form.btnPaste.PerformClick()
            Assert.Equal("0100", Grid(form))
            Assert.Equal(Color.Red.ToArgb, CType(form.btnScreen2.Image, Bitmap).GetPixel(0, 40).ToArgb)
            form.btnClearLEDs.PerformClick()
            Assert.Equal(EmptyIcon, CType(form.btnScreen2.Image, Bitmap).GetPixel(0, 0))
            ' Clearing screen 2 left the copy on screen 1 as it was.
            form.btnScreen1.PerformClick()
            Assert.Equal("0100", Grid(form))
        End Using
    End Sub

    <Fact>
    Public Sub PlayShowsTheScreensInTurnLeavingOutDurationZero()
        Using form As MainForm = NewForm()
            MakeSet(form, 2, 1)
            Led(form, 0, 0).PerformClick()
            form.btnScreen3.PerformClick()
            Led(form, 0, 0).PerformClick()
            Led(form, 1, 0).PerformClick()
            form.btnScreen2.PerformClick()
            Led(form, 1, 0).PerformClick()
            ' Screens 1, 2 and 3 read 10, 01 and 11, and screen 2 keeps duration 0, so play must
            ' cycle 10, 11, 10 without showing 01.
            form.spDuration1.Value = 300
            form.spDuration3.Value = 300
            Dim light As Image = form.picPlay.Image
            form.btnPlay.PerformClick()
            Assert.Equal({"Stop", "10"}, {form.btnPlay.Text, Grid(form)})
            Assert.True(WaitFor(Function() Grid(form) <> "10"))
            Assert.Equal("11", Grid(form))
            Assert.True(WaitFor(Function() Grid(form) <> "11"))
            Assert.Equal("10", Grid(form))
            Assert.NotSame(light, form.picPlay.Image)
            form.btnPlay.PerformClick()
            ' Stopping returns to screen 2, the one selected before Play.
            Assert.Equal({"Play", "01"}, {form.btnPlay.Text, Grid(form)})
            Assert.False(form.tmPlay.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub PlayWithEveryDurationZeroSaysSo()
        Using form As MainForm = NewForm()
            MakeSet(form, 2, 1)
            ' With all durations at their zero default, Play starts nothing.
            form.btnPlay.PerformClick()
            Assert.Contains("Nothing to play", form.meStatus.Text)
            Assert.Equal("Play", form.btnPlay.Text)
            Assert.False(form.tmPlay.Enabled)
        End Using
    End Sub

End Class
