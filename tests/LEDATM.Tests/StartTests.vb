''' <summary>
''' Checks the main window the way the program itself creates it at start, and the About box it
''' opens. The nested Start class builds MainForm through the application's own OnCreateMainForm,
''' and the test then counts and checks the form's control fields by reflection. The About test
''' reads the message box's string fields the same way, to find the window title and the version in
''' its text.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' The program's own start: My.Application's OnCreateMainForm.
    ''' </summary>
    Private Class Start
        Inherits LED_ATM.My.MyApplication

        ''' <summary>
        ''' OnCreateMainForm sets MainForm on the base application, so the form is read back from
        ''' MyBase after the call.
        ''' </summary>
        Public Function Window() As MainForm
            OnCreateMainForm()
            Return CType(MyBase.MainForm, MainForm)
        End Function
    End Class

    <Fact>
    Public Sub StartOpensTheLayoutWithVersionAndPorts()
        Using form As MainForm = New Start().Window()
            form.Show()
            ' Takes every instance field of a Control type declared on MainForm itself, whatever
            ' its access; each one stands for one control of the layout.
            Dim layout As IEnumerable(Of Control) = GetType(MainForm).GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.DeclaredOnly) _
                .Where(Function(f) GetType(Control).IsAssignableFrom(f.FieldType)).Select(Function(f) CType(f.GetValue(form), Control))
            Assert.Equal(69, layout.Count)
            ' Each of these controls must be placed on this form, so none is created and left
            ' without a parent.
            Assert.All(layout, Sub(control) Assert.Same(form, control.FindForm()))
            Assert.NotNull(form.PictureEdit1.Image)
            Assert.NotNull(form.PictureEdit7.Image)
            Assert.Equal(GetType(MainForm).Assembly.GetName().Version.ToString, form.txtVersion.Text)
            ' The port list must equal the operating system's port names in the same order, so the
            ' start fills it without a Refresh click.
            Assert.Equal(IO.Ports.SerialPort.GetPortNames(), form.cmbCOM.Properties.Items.Cast(Of String))
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTitleAndVersion()
        Using form As MainForm = NewForm()
            Dim caption As String = Nothing
            Dim message As String = Nothing
            ClickAndAnswer(form.btnAbout, Sub(box)
                                              caption = box.Text
                                              ' The box's private string fields are joined so that
                                              ' its message text can be searched.
                                              message = String.Join(" ", box.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.DeclaredOnly) _
                                                  .Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) f.GetValue(box)))
                                              box.Close()
                                          End Sub)
            Assert.Equal("About", caption)
            Assert.Contains(form.Text, message)
            Assert.Contains(form.txtVersion.Text, message)
        End Using
    End Sub

End Class
