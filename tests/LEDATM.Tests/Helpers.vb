Imports System.Runtime.InteropServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives MainForm as a user would: a shown window, its message loop pumped while answers come back
''' through Invoke, modal dialogs answered by a timer, and the grid read off the LEDs' colours.
''' </summary>
Friend Module Ui

    Friend Function NewForm() As MainForm
        Dim form As New MainForm
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Pumps the message loop until condition holds or the time is up; returns whether it held.
    ''' </summary>
    Friend Function WaitFor(condition As Func(Of Boolean), Optional seconds As Double = 5) As Boolean
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    Friend Sub MakeSet(form As MainForm, x As Integer, y As Integer)
        form.spSizeX.Value = x
        form.spSizeY.Value = y
        form.btnLoadLEDs.PerformClick()
    End Sub

    Friend Function Led(form As MainForm, x As Integer, y As Integer) As DevExpress.XtraEditors.SimpleButton
        Return CType(form.pcLEDs.Controls(x * CInt(form.spSizeY.Value) + y), DevExpress.XtraEditors.SimpleButton)
    End Function

    ''' <summary>
    ''' The grid column after column, 1 for a lit LED and 0 for one that is off, in the Light view.
    ''' </summary>
    Friend Function Grid(form As MainForm) As String
        Return String.Concat(form.pcLEDs.Controls.Cast(Of Control).Select(Function(led) If(led.BackColor = Color.Red, "1", "0")))
    End Function

    ''' <summary>
    ''' Clicks button, and answers the modal dialog that it opens with answer.
    ''' </summary>
    Friend Sub ClickAndAnswer(button As Object, answer As Action(Of Form))
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) Not TypeOf f Is MainForm AndAlso f.Visible)
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   answer(dialog)
                               End Sub
        timer.Start()
        button.PerformClick()
        timer.Dispose()
    End Sub

End Module

''' <summary>
''' The panel's stand-in (stubs/LedDevice) joined by socat to a pseudo terminal, as stubs/device.sh
''' starts it, or another command in its place; stopped and its link removed on Dispose.
''' </summary>
Public Class Device
    Implements IDisposable

    Public Const Name As String = "TestPanel"
    Public Const Serial As Integer = 305419896
    Private Shared Started As Integer
    Public ReadOnly PortName As String = "/dev/ttyUSB9" & Threading.Interlocked.Increment(Started)
    Private ReadOnly Socat As Process

    Public Sub New()
        Me.New("mono " & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "LedDevice.exe") & " " & Name & " " & Serial & " 1.2 3.4")
    End Sub

    Friend Sub New(command As String)
        IO.File.Delete(PortName)
        Socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & PortName & " ""EXEC:" & command & """") With {.UseShellExecute = False})
        Assert.True(WaitFor(Function() IO.File.Exists(PortName)))
    End Sub

    ''' <summary>
    ''' Reads registers with a request of its own, while no window holds the port.
    ''' </summary>
    Public Function Registers(address As Integer, count As Integer) As Integer()
        Using port As New IO.Ports.SerialPort(PortName, 19200) With {.ReadTimeout = 1000}
            port.Open()
            Dim request As Byte() = MainForm.ModbusFrame(New ModbusMessage With {.DeviceID = 1, .FunctionType = 3, .Address = address, .MessageLenght = count})
            port.Write(request, 0, request.Length)
            Dim answer As Byte() = Enumerable.Range(0, 5 + 2 * count).Select(Function(i) CByte(port.ReadByte())).ToArray
            Return Enumerable.Range(0, count).Select(Function(i) CInt(answer(3 + 2 * i)) << 8 Or answer(4 + 2 * i)).ToArray
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Socat.Kill()
        Socat.WaitForExit()
        IO.File.Delete(PortName)
    End Sub
End Class
