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
End Class
