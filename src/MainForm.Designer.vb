<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pcLEDs As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnLoadLEDs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pcLEDedit As DevExpress.XtraEditors.PanelControl
    Friend WithEvents prgLoad As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tgView As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents cmbCOM As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnConnect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefreshCom As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbSETs As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnPlay As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbSETsFile As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents meStatus As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents picCOM As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents chcUSB As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents picComTimer As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents MainGC As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnAllLEDs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClearLEDs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnConnectSettings As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcEmptySet As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcFile As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOpenFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblFW As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHW As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDeviceName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSaveFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDirectory As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcEdit As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcSets As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnScreen2 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnScreen1 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnScreen5 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnScreen4 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnScreen3 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents lblSN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnInverse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMirror As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents spDuration5 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents spDuration4 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents spDuration3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents spDuration2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents spDuration1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents btnWriteScreen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnWriteSet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDownloadSet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chcActiveSet As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnStopShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SFDMaster As System.Windows.Forms.SaveFileDialog
End Class
