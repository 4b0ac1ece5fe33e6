Namespace My

    ''' <summary>
    ''' The start: the compiler's My.Application runs the program with MainForm as its window.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.LED_ATM.MainForm
        End Sub
    End Class

End Namespace
