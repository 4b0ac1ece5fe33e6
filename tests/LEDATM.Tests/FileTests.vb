''' <summary>
''' Checks saving, opening and listing set files in fresh temporary folders, answering the save
''' dialog through ClickAndAnswer. A round trip must restore grid size, durations and every screen's
''' LEDs, and each failing case must report in meStatus.
''' </summary>
Public Class FileTests

    ''' <summary>
    ''' A random name under the temp path gives each call its own empty folder.
    ''' </summary>
    Private Shared Function NewFolder() As String
        Return IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
    End Function

    <Fact>
    Public Sub SavedSetOpensAgainUnchanged()
        Using form As MainForm = NewForm()
            form.txtPath.Text = NewFolder()
            MakeSet(form, 3, 2)
            Led(form, 0, 0).PerformClick()
            form.btnScreen5.PerformClick()
            Led(form, 2, 1).PerformClick()
            Dim durations = {form.spDuration1, form.spDuration2, form.spDuration3, form.spDuration4, form.spDuration5}
            For i As Integer = 0 To 4
                durations(i).Value = 100 * (i + 1)
            Next
            ClickAndAnswer(form.btnSaveFile, Sub(dialog)
                                                 ' Types the name into the dialog's editable combo
                                                 ' box and accepts, as a user would.
                                                 dialog.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = "round.set"
                                                 CType(dialog.AcceptButton, Button).PerformClick()
                                             End Sub)
            ' The saved file then appears in the list, as the folder's only set file.
            Assert.Equal({"round.set"}, form.cmbSETsFile.Properties.Items.Cast(Of String))
            ClickAndAnswer(form.btnSaveFile, Sub(dialog)
                                                 ' Files under /proc cannot be created, so this save
                                                 ' fails and the status names the path.
                                                 dialog.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = "/proc/round.set"
                                                 CType(dialog.AcceptButton, Button).PerformClick()
                                             End Sub)
            Assert.Contains("Cannot save /proc/round.set", form.meStatus.Text)

            ' Changing size and a duration first shows that Open replaces them.
            MakeSet(form, 5, 5)
            form.spDuration3.Value = 0
            form.cmbSETsFile.SelectedIndex = 0
            form.btnOpenFile.PerformClick()
            Assert.Equal({3D, 2D, 100D, 200D, 300D, 400D, 500D}, {form.spSizeX.Value, form.spSizeY.Value}.Concat(durations.Select(Function(d) d.Value)))
            Assert.True(form.btnScreen1.Checked)
            Assert.Equal("100000", Grid(form))
            form.btnScreen5.PerformClick()
            ' Led(2,1) on the 3x2 grid is character 2*2+1 = 5, the last one, here on screen 5.
            Assert.Equal("000001", Grid(form))
            form.btnScreen2.PerformClick()
            Assert.Equal("000000", Grid(form))
        End Using
    End Sub

    <Fact>
    Public Sub OpenWithoutAFileSaysSo()
        Using form As MainForm = NewForm()
            form.btnOpenFile.PerformClick()
            Assert.Contains("No set file chosen", form.meStatus.Text)
            Assert.Equal(0, form.pcLEDs.Controls.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ListShowsOnlyTheFoldersSetFiles()
        Using form As MainForm = NewForm()
            Dim folder As String = NewFolder()
            ' Only a.set and b.set end in .set; the assertion sorts them, so listing order is not
            ' checked.
            For Each name In {"b.set", "a.set", "notes.txt", "a.set.bak"}
                IO.File.WriteAllText(IO.Path.Combine(folder, name), "")
            Next
            IO.Directory.CreateDirectory(IO.Path.Combine(folder, "sub.set.d"))
            form.txtPath.Text = folder
            form.btnRefreshFiles.PerformClick()
            Assert.Equal({"a.set", "b.set"}, form.cmbSETsFile.Properties.Items.Cast(Of String).OrderBy(Function(n) n))

            form.cmbSETsFile.SelectedIndex = 0
            ' The files are empty, so opening a.set fails with a message naming it.
            form.btnOpenFile.PerformClick()
            Assert.Contains("Cannot open " & form.cmbSETsFile.Text, form.meStatus.Text)
            form.txtPath.Text = NewFolder()
            ' With txtPath on an empty folder, Open reports no file chosen instead of trying the
            ' earlier choice.
            form.btnOpenFile.PerformClick()
            Assert.Contains("No set file chosen", form.meStatus.Text)
        End Using
    End Sub

End Class
