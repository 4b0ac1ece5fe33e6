Public Class MainSettings
    ''' <summary>
    ''' Set before showing the dialog; Load copies it into the text box once.
    ''' </summary>
    Public DeviceName As String

    Private Sub MainSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtDeviceName.Text = DeviceName
    End Sub
End Class
