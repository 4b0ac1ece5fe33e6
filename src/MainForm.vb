Partial Public Class MainForm
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pcLEDs = New DevExpress.XtraEditors.PanelControl()
        Me.btnLoadLEDs = New DevExpress.XtraEditors.SimpleButton()
        Me.pcLEDedit = New DevExpress.XtraEditors.PanelControl()
        Me.tgView = New DevExpress.XtraEditors.ToggleSwitch()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.prgLoad = New DevExpress.XtraEditors.ProgressBarControl()
        Me.cmbCOM = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnConnect = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbSETs = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnPlay = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPath = New DevExpress.XtraEditors.TextEdit()
        Me.cmbSETsFile = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.meStatus = New DevExpress.XtraEditors.MemoEdit()
        Me.chcUSB = New DevExpress.XtraEditors.CheckEdit()
        Me.MainGC = New DevExpress.XtraEditors.GroupControl()
        Me.PictureEdit7 = New DevExpress.XtraEditors.PictureEdit()
        Me.txtVersion = New DevExpress.XtraEditors.LabelControl()
        Me.picComTimer = New DevExpress.XtraEditors.PictureEdit()
        Me.btnAbout = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.btnRefreshCom = New DevExpress.XtraEditors.SimpleButton()
        Me.lblSN = New DevExpress.XtraEditors.LabelControl()
        Me.lblFW = New DevExpress.XtraEditors.LabelControl()
        Me.lblHW = New DevExpress.XtraEditors.LabelControl()
        Me.lblDeviceName = New DevExpress.XtraEditors.LabelControl()
        Me.btnConnectSettings = New DevExpress.XtraEditors.SimpleButton()
        Me.picCOM = New DevExpress.XtraEditors.PictureEdit()
        Me.chcActiveSet = New DevExpress.XtraEditors.CheckEdit()
        Me.btnWriteSet = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDownloadSet = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClearLEDs = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAllLEDs = New DevExpress.XtraEditors.SimpleButton()
        Me.gcEmptySet = New DevExpress.XtraEditors.GroupControl()
        Me.spSizeY = New DevExpress.XtraEditors.SpinEdit()
        Me.spSizeX = New DevExpress.XtraEditors.SpinEdit()
        Me.gcFile = New DevExpress.XtraEditors.GroupControl()
        Me.btnRefreshFiles = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDirectory = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSaveFile = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnOpenFile = New DevExpress.XtraEditors.SimpleButton()
        Me.gcEdit = New DevExpress.XtraEditors.GroupControl()
        Me.picPlay = New DevExpress.XtraEditors.PictureEdit()
        Me.btnPaste = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCopy = New DevExpress.XtraEditors.SimpleButton()
        Me.btnInverse = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMirror = New DevExpress.XtraEditors.SimpleButton()
        Me.gcSets = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.btnStopShow = New DevExpress.XtraEditors.SimpleButton()
        Me.btnWriteScreen = New DevExpress.XtraEditors.SimpleButton()
        Me.spDuration5 = New DevExpress.XtraEditors.SpinEdit()
        Me.spDuration4 = New DevExpress.XtraEditors.SpinEdit()
        Me.spDuration3 = New DevExpress.XtraEditors.SpinEdit()
        Me.spDuration2 = New DevExpress.XtraEditors.SpinEdit()
        Me.spDuration1 = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.btnScreen5 = New DevExpress.XtraEditors.CheckButton()
        Me.btnScreen4 = New DevExpress.XtraEditors.CheckButton()
        Me.btnScreen3 = New DevExpress.XtraEditors.CheckButton()
        Me.btnScreen2 = New DevExpress.XtraEditors.CheckButton()
        Me.btnScreen1 = New DevExpress.XtraEditors.CheckButton()
        Me.SFDMaster = New System.Windows.Forms.SaveFileDialog()
        Me.FBD = New System.Windows.Forms.FolderBrowserDialog()
        Me.gcSet = New DevExpress.XtraEditors.GroupControl()
        Me.tmPlay = New System.Windows.Forms.Timer(Me.components)
        CType(Me.pcLEDs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcLEDedit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcLEDedit.SuspendLayout()
        CType(Me.tgView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prgLoad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCOM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSETs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSETsFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.meStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chcUSB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGC.SuspendLayout()
        CType(Me.PictureEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picComTimer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCOM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chcActiveSet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcEmptySet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcEmptySet.SuspendLayout()
        CType(Me.spSizeY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spSizeX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcFile.SuspendLayout()
        CType(Me.gcEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcEdit.SuspendLayout()
        CType(Me.picPlay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcSets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcSets.SuspendLayout()
        CType(Me.spDuration5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spDuration4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spDuration3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spDuration2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spDuration1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcSet.SuspendLayout()
        Me.SuspendLayout()
        '
        'pcLEDs
        '
        Me.pcLEDs.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcLEDs.Dock = System.Windows.Forms.DockStyle.Top
        Me.pcLEDs.Location = New System.Drawing.Point(0, 0)
        Me.pcLEDs.Name = "pcLEDs"
        Me.pcLEDs.Size = New System.Drawing.Size(960, 213)
        Me.pcLEDs.TabIndex = 0
        '
        'btnLoadLEDs
        '
        Me.btnLoadLEDs.Location = New System.Drawing.Point(225, 23)
        Me.btnLoadLEDs.Name = "btnLoadLEDs"
        Me.btnLoadLEDs.Size = New System.Drawing.Size(161, 25)
        Me.btnLoadLEDs.TabIndex = 1
        Me.btnLoadLEDs.Text = "Create Empty Set"
        '
        'pcLEDedit
        '
        Me.pcLEDedit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pcLEDedit.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pcLEDedit.Appearance.Options.UseBackColor = True
        Me.pcLEDedit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcLEDedit.Controls.Add(Me.pcLEDs)
        Me.pcLEDedit.Location = New System.Drawing.Point(12, 359)
        Me.pcLEDedit.Name = "pcLEDedit"
        Me.pcLEDedit.Size = New System.Drawing.Size(960, 213)
        Me.pcLEDedit.TabIndex = 1
        '
        'tgView
        '
        Me.tgView.Location = New System.Drawing.Point(5, 46)
        Me.tgView.Name = "tgView"
        Me.tgView.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.tgView.Properties.Appearance.Options.UseForeColor = True
        Me.tgView.Properties.OffText = "Light"
        Me.tgView.Properties.OnText = "Dark"
        Me.tgView.Size = New System.Drawing.Size(95, 24)
        Me.tgView.TabIndex = 7
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl2.Location = New System.Drawing.Point(131, 27)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(12, 16)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Y:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl1.Location = New System.Drawing.Point(25, 27)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(13, 16)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "X:"
        '
        'prgLoad
        '
        Me.prgLoad.Location = New System.Drawing.Point(5, 24)
        Me.prgLoad.Name = "prgLoad"
        Me.prgLoad.Size = New System.Drawing.Size(950, 15)
        Me.prgLoad.TabIndex = 2
        '
        'cmbCOM
        '
        Me.cmbCOM.Location = New System.Drawing.Point(411, 7)
        Me.cmbCOM.Name = "cmbCOM"
        Me.cmbCOM.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbCOM.Properties.Appearance.Options.UseFont = True
        Me.cmbCOM.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbCOM.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbCOM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCOM.Size = New System.Drawing.Size(88, 24)
        Me.cmbCOM.TabIndex = 2
        '
        'btnConnect
        '
        Me.btnConnect.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnConnect.Appearance.Options.UseFont = True
        Me.btnConnect.Location = New System.Drawing.Point(248, 6)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(156, 25)
        Me.btnConnect.TabIndex = 1
        Me.btnConnect.Text = "Connect"
        '
        'cmbSETs
        '
        Me.cmbSETs.Location = New System.Drawing.Point(5, 24)
        Me.cmbSETs.Name = "cmbSETs"
        Me.cmbSETs.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbSETs.Properties.Appearance.Options.UseFont = True
        Me.cmbSETs.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbSETs.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbSETs.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSETs.Properties.DropDownRows = 4
        Me.cmbSETs.Properties.Items.AddRange(New Object() {"SET 1", "SET 2", "SET 3", "SET 4"})
        Me.cmbSETs.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSETs.Size = New System.Drawing.Size(75, 26)
        Me.cmbSETs.TabIndex = 10
        '
        'btnPlay
        '
        Me.btnPlay.Location = New System.Drawing.Point(819, 45)
        Me.btnPlay.LookAndFeel.SkinName = "Visual Studio 2013 Dark"
        Me.btnPlay.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(136, 25)
        Me.btnPlay.TabIndex = 13
        Me.btnPlay.Text = "Play"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl3.Location = New System.Drawing.Point(8, 28)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl3.TabIndex = 13
        Me.LabelControl3.Text = "Path:"
        '
        'txtPath
        '
        Me.txtPath.EditValue = ""
        Me.txtPath.Location = New System.Drawing.Point(44, 22)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPath.Properties.Appearance.Options.UseFont = True
        Me.txtPath.Size = New System.Drawing.Size(306, 24)
        Me.txtPath.TabIndex = 12
        '
        'cmbSETsFile
        '
        Me.cmbSETsFile.Location = New System.Drawing.Point(44, 54)
        Me.cmbSETsFile.Name = "cmbSETsFile"
        Me.cmbSETsFile.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbSETsFile.Properties.Appearance.Options.UseFont = True
        Me.cmbSETsFile.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmbSETsFile.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbSETsFile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSETsFile.Properties.DropDownRows = 10
        Me.cmbSETsFile.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSETsFile.Size = New System.Drawing.Size(306, 22)
        Me.cmbSETsFile.TabIndex = 13
        '
        'meStatus
        '
        Me.meStatus.Location = New System.Drawing.Point(569, 35)
        Me.meStatus.Name = "meStatus"
        Me.meStatus.Size = New System.Drawing.Size(386, 123)
        Me.meStatus.TabIndex = 14
        '
        'chcUSB
        '
        Me.chcUSB.EditValue = True
        Me.chcUSB.Location = New System.Drawing.Point(572, 124)
        Me.chcUSB.Name = "chcUSB"
        Me.chcUSB.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chcUSB.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.chcUSB.Properties.Appearance.Options.UseFont = True
        Me.chcUSB.Properties.Appearance.Options.UseForeColor = True
        Me.chcUSB.Properties.Caption = "USB"
        Me.chcUSB.Size = New System.Drawing.Size(47, 22)
        Me.chcUSB.TabIndex = 172
        Me.chcUSB.Visible = False
        '
        'MainGC
        '
        Me.MainGC.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.MainGC.Appearance.Options.UseBackColor = True
        Me.MainGC.Controls.Add(Me.PictureEdit7)
        Me.MainGC.Controls.Add(Me.txtVersion)
        Me.MainGC.Controls.Add(Me.picComTimer)
        Me.MainGC.Controls.Add(Me.btnAbout)
        Me.MainGC.Controls.Add(Me.PictureEdit1)
        Me.MainGC.Controls.Add(Me.btnRefreshCom)
        Me.MainGC.Controls.Add(Me.lblSN)
        Me.MainGC.Controls.Add(Me.lblFW)
        Me.MainGC.Controls.Add(Me.lblHW)
        Me.MainGC.Controls.Add(Me.lblDeviceName)
        Me.MainGC.Controls.Add(Me.meStatus)
        Me.MainGC.Controls.Add(Me.btnConnectSettings)
        Me.MainGC.Controls.Add(Me.btnConnect)
        Me.MainGC.Controls.Add(Me.cmbCOM)
        Me.MainGC.Controls.Add(Me.chcUSB)
        Me.MainGC.Controls.Add(Me.picCOM)
        Me.MainGC.Location = New System.Drawing.Point(12, 12)
        Me.MainGC.LookAndFeel.SkinName = "Visual Studio 2013 Dark"
        Me.MainGC.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MainGC.Name = "MainGC"
        Me.MainGC.ShowCaption = False
        Me.MainGC.Size = New System.Drawing.Size(960, 158)
        Me.MainGC.TabIndex = 174
        '
        'PictureEdit7
        '
        Me.PictureEdit7.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit7.EditValue = My.Resources.Resources.S_logo
        Me.PictureEdit7.Location = New System.Drawing.Point(570, 8)
        Me.PictureEdit7.Name = "PictureEdit7"
        Me.PictureEdit7.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit7.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit7.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit7.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit7.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit7.Size = New System.Drawing.Size(292, 25)
        Me.PictureEdit7.TabIndex = 193
        '
        'txtVersion
        '
        Me.txtVersion.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtVersion.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtVersion.Location = New System.Drawing.Point(86, 51)
        Me.txtVersion.Name = "txtVersion"
        Me.txtVersion.Size = New System.Drawing.Size(36, 13)
        Me.txtVersion.TabIndex = 189
        Me.txtVersion.Text = "0.0.0.0"
        '
        'picComTimer
        '
        Me.picComTimer.Cursor = System.Windows.Forms.Cursors.Default
        Me.picComTimer.EditValue = My.Resources.Resources.led_off
        Me.picComTimer.Location = New System.Drawing.Point(914, 37)
        Me.picComTimer.Name = "picComTimer"
        Me.picComTimer.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picComTimer.Properties.Appearance.Options.UseBackColor = True
        Me.picComTimer.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picComTimer.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picComTimer.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picComTimer.Size = New System.Drawing.Size(22, 22)
        Me.picComTimer.TabIndex = 173
        '
        'btnAbout
        '
        Me.btnAbout.Location = New System.Drawing.Point(870, 6)
        Me.btnAbout.LookAndFeel.SkinName = "Visual Studio 2013 Dark"
        Me.btnAbout.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(85, 25)
        Me.btnAbout.TabIndex = 187
        Me.btnAbout.Text = "About"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit1.EditValue = My.Resources.Resources.logo_small
        Me.PictureEdit1.Location = New System.Drawing.Point(5, 4)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.PictureAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Size = New System.Drawing.Size(127, 65)
        Me.PictureEdit1.TabIndex = 188
        '
        'btnRefreshCom
        '
        Me.btnRefreshCom.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnRefreshCom.Image = My.Resources.Resources.ico_refresh
        Me.btnRefreshCom.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRefreshCom.Location = New System.Drawing.Point(501, 4)
        Me.btnRefreshCom.Name = "btnRefreshCom"
        Me.btnRefreshCom.Size = New System.Drawing.Size(30, 30)
        Me.btnRefreshCom.TabIndex = 9
        '
        'lblSN
        '
        Me.lblSN.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSN.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblSN.Location = New System.Drawing.Point(411, 39)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(17, 13)
        Me.lblSN.TabIndex = 179
        Me.lblSN.Text = "SN:"
        '
        'lblFW
        '
        Me.lblFW.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblFW.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblFW.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblFW.Location = New System.Drawing.Point(485, 70)
        Me.lblFW.Name = "lblFW"
        Me.lblFW.Size = New System.Drawing.Size(24, 13)
        Me.lblFW.TabIndex = 178
        Me.lblFW.Text = "------"
        '
        'lblHW
        '
        Me.lblHW.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHW.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHW.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblHW.Location = New System.Drawing.Point(411, 70)
        Me.lblHW.Name = "lblHW"
        Me.lblHW.Size = New System.Drawing.Size(24, 13)
        Me.lblHW.TabIndex = 177
        Me.lblHW.Text = "------"
        '
        'lblDeviceName
        '
        Me.lblDeviceName.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDeviceName.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblDeviceName.Location = New System.Drawing.Point(248, 37)
        Me.lblDeviceName.Name = "lblDeviceName"
        Me.lblDeviceName.Size = New System.Drawing.Size(38, 16)
        Me.lblDeviceName.TabIndex = 176
        Me.lblDeviceName.Text = "Name:"
        '
        'btnConnectSettings
        '
        Me.btnConnectSettings.Enabled = False
        Me.btnConnectSettings.Location = New System.Drawing.Point(248, 65)
        Me.btnConnectSettings.Name = "btnConnectSettings"
        Me.btnConnectSettings.Size = New System.Drawing.Size(156, 25)
        Me.btnConnectSettings.TabIndex = 174
        Me.btnConnectSettings.Text = "Device Settings"
        '
        'picCOM
        '
        Me.picCOM.Cursor = System.Windows.Forms.Cursors.Default
        Me.picCOM.EditValue = My.Resources.Resources.led_off
        Me.picCOM.Location = New System.Drawing.Point(533, 9)
        Me.picCOM.Name = "picCOM"
        Me.picCOM.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picCOM.Properties.Appearance.Options.UseBackColor = True
        Me.picCOM.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picCOM.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picCOM.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picCOM.Size = New System.Drawing.Size(22, 22)
        Me.picCOM.TabIndex = 171
        '
        'chcActiveSet
        '
        Me.chcActiveSet.Location = New System.Drawing.Point(86, 26)
        Me.chcActiveSet.Name = "chcActiveSet"
        Me.chcActiveSet.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chcActiveSet.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.chcActiveSet.Properties.Appearance.Options.UseFont = True
        Me.chcActiveSet.Properties.Appearance.Options.UseForeColor = True
        Me.chcActiveSet.Properties.Caption = "Active Set"
        Me.chcActiveSet.Size = New System.Drawing.Size(103, 22)
        Me.chcActiveSet.TabIndex = 180
        '
        'btnWriteSet
        '
        Me.btnWriteSet.Enabled = False
        Me.btnWriteSet.Location = New System.Drawing.Point(410, 24)
        Me.btnWriteSet.Name = "btnWriteSet"
        Me.btnWriteSet.Size = New System.Drawing.Size(153, 26)
        Me.btnWriteSet.TabIndex = 179
        Me.btnWriteSet.Text = "Write Selected Set to Device"
        '
        'btnDownloadSet
        '
        Me.btnDownloadSet.Enabled = False
        Me.btnDownloadSet.Location = New System.Drawing.Point(248, 24)
        Me.btnDownloadSet.Name = "btnDownloadSet"
        Me.btnDownloadSet.Size = New System.Drawing.Size(156, 26)
        Me.btnDownloadSet.TabIndex = 178
        Me.btnDownloadSet.Text = "Download Set from Device"
        '
        'btnClearLEDs
        '
        Me.btnClearLEDs.Location = New System.Drawing.Point(106, 45)
        Me.btnClearLEDs.LookAndFeel.SkinName = "Visual Studio 2013 Dark"
        Me.btnClearLEDs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnClearLEDs.Name = "btnClearLEDs"
        Me.btnClearLEDs.Size = New System.Drawing.Size(67, 25)
        Me.btnClearLEDs.TabIndex = 14
        Me.btnClearLEDs.Text = "Clear"
        '
        'btnAllLEDs
        '
        Me.btnAllLEDs.Location = New System.Drawing.Point(179, 45)
        Me.btnAllLEDs.LookAndFeel.SkinName = "Visual Studio 2013 Dark"
        Me.btnAllLEDs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnAllLEDs.Name = "btnAllLEDs"
        Me.btnAllLEDs.Size = New System.Drawing.Size(67, 25)
        Me.btnAllLEDs.TabIndex = 15
        Me.btnAllLEDs.Text = "All"
        '
        'gcEmptySet
        '
        Me.gcEmptySet.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gcEmptySet.Appearance.Options.UseBackColor = True
        Me.gcEmptySet.Controls.Add(Me.spSizeY)
        Me.gcEmptySet.Controls.Add(Me.spSizeX)
        Me.gcEmptySet.Controls.Add(Me.btnLoadLEDs)
        Me.gcEmptySet.Controls.Add(Me.LabelControl1)
        Me.gcEmptySet.Controls.Add(Me.LabelControl2)
        Me.gcEmptySet.Location = New System.Drawing.Point(581, 299)
        Me.gcEmptySet.LookAndFeel.SkinName = "Visual Studio 2013 Dark"
        Me.gcEmptySet.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcEmptySet.Name = "gcEmptySet"
        Me.gcEmptySet.Size = New System.Drawing.Size(391, 54)
        Me.gcEmptySet.TabIndex = 175
        Me.gcEmptySet.Text = "Empty Set"
        '
        'spSizeY
        '
        Me.spSizeY.EditValue = New Decimal(New Integer() {7, 0, 0, 0})
        Me.spSizeY.Location = New System.Drawing.Point(149, 24)
        Me.spSizeY.Name = "spSizeY"
        Me.spSizeY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.spSizeY.Properties.Appearance.Options.UseFont = True
        Me.spSizeY.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spSizeY.Properties.IsFloatValue = False
        Me.spSizeY.Properties.Mask.EditMask = "N00"
        Me.spSizeY.Properties.MaxValue = New Decimal(New Integer() {16, 0, 0, 0})
        Me.spSizeY.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spSizeY.Size = New System.Drawing.Size(56, 24)
        Me.spSizeY.TabIndex = 187
        '
        'spSizeX
        '
        Me.spSizeX.EditValue = New Decimal(New Integer() {33, 0, 0, 0})
        Me.spSizeX.Location = New System.Drawing.Point(44, 24)
        Me.spSizeX.Name = "spSizeX"
        Me.spSizeX.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.spSizeX.Properties.Appearance.Options.UseFont = True
        Me.spSizeX.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spSizeX.Properties.IsFloatValue = False
        Me.spSizeX.Properties.Mask.EditMask = "N00"
        Me.spSizeX.Properties.MaxValue = New Decimal(New Integer() {72, 0, 0, 0})
        Me.spSizeX.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spSizeX.Size = New System.Drawing.Size(56, 24)
        Me.spSizeX.TabIndex = 186
        '
        'gcFile
        '
        Me.gcFile.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gcFile.Appearance.Options.UseBackColor = True
        Me.gcFile.Controls.Add(Me.btnRefreshFiles)
        Me.gcFile.Controls.Add(Me.btnDirectory)
        Me.gcFile.Controls.Add(Me.btnSaveFile)
        Me.gcFile.Controls.Add(Me.LabelControl4)
        Me.gcFile.Controls.Add(Me.btnOpenFile)
        Me.gcFile.Controls.Add(Me.LabelControl3)
        Me.gcFile.Controls.Add(Me.txtPath)
        Me.gcFile.Controls.Add(Me.cmbSETsFile)
        Me.gcFile.Location = New System.Drawing.Point(581, 171)
        Me.gcFile.LookAndFeel.SkinName = "Visual Studio 2013 Dark"
        Me.gcFile.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcFile.Name = "gcFile"
        Me.gcFile.Size = New System.Drawing.Size(391, 128)
        Me.gcFile.TabIndex = 176
        Me.gcFile.Text = "File"
        '
        'btnRefreshFiles
        '
        Me.btnRefreshFiles.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnRefreshFiles.Image = My.Resources.Resources.ico_refresh
        Me.btnRefreshFiles.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRefreshFiles.Location = New System.Drawing.Point(356, 50)
        Me.btnRefreshFiles.Name = "btnRefreshFiles"
        Me.btnRefreshFiles.Size = New System.Drawing.Size(30, 30)
        Me.btnRefreshFiles.TabIndex = 180
        '
        'btnDirectory
        '
        Me.btnDirectory.Location = New System.Drawing.Point(356, 22)
        Me.btnDirectory.Name = "btnDirectory"
        Me.btnDirectory.Size = New System.Drawing.Size(30, 24)
        Me.btnDirectory.TabIndex = 179
        Me.btnDirectory.Text = "..."
        '
        'btnSaveFile
        '
        Me.btnSaveFile.Location = New System.Drawing.Point(44, 97)
        Me.btnSaveFile.Name = "btnSaveFile"
        Me.btnSaveFile.Size = New System.Drawing.Size(161, 25)
        Me.btnSaveFile.TabIndex = 178
        Me.btnSaveFile.Text = "Save Set to File"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl4.Location = New System.Drawing.Point(8, 56)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(25, 16)
        Me.LabelControl4.TabIndex = 177
        Me.LabelControl4.Text = "File:"
        '
        'btnOpenFile
        '
        Me.btnOpenFile.Location = New System.Drawing.Point(225, 97)
        Me.btnOpenFile.Name = "btnOpenFile"
        Me.btnOpenFile.Size = New System.Drawing.Size(161, 25)
        Me.btnOpenFile.TabIndex = 176
        Me.btnOpenFile.Text = "Open Set from File"
        '
        'gcEdit
        '
        Me.gcEdit.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gcEdit.Appearance.Options.UseBackColor = True
        Me.gcEdit.Controls.Add(Me.picPlay)
        Me.gcEdit.Controls.Add(Me.btnPaste)
        Me.gcEdit.Controls.Add(Me.btnCopy)
        Me.gcEdit.Controls.Add(Me.btnInverse)
        Me.gcEdit.Controls.Add(Me.btnMirror)
        Me.gcEdit.Controls.Add(Me.btnAllLEDs)
        Me.gcEdit.Controls.Add(Me.prgLoad)
        Me.gcEdit.Controls.Add(Me.btnClearLEDs)
        Me.gcEdit.Controls.Add(Me.tgView)
        Me.gcEdit.Controls.Add(Me.btnPlay)
        Me.gcEdit.Location = New System.Drawing.Point(12, 574)
        Me.gcEdit.LookAndFeel.SkinName = "Visual Studio 2013 Dark"
        Me.gcEdit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcEdit.Name = "gcEdit"
        Me.gcEdit.Size = New System.Drawing.Size(960, 76)
        Me.gcEdit.TabIndex = 178
        Me.gcEdit.Text = "Tools"
        '
        'picPlay
        '
        Me.picPlay.Cursor = System.Windows.Forms.Cursors.Default
        Me.picPlay.EditValue = My.Resources.Resources.led_off
        Me.picPlay.Location = New System.Drawing.Point(794, 47)
        Me.picPlay.Name = "picPlay"
        Me.picPlay.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picPlay.Properties.Appearance.Options.UseBackColor = True
        Me.picPlay.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picPlay.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picPlay.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picPlay.Size = New System.Drawing.Size(22, 22)
        Me.picPlay.TabIndex = 194
        '
        'btnPaste
        '
        Me.btnPaste.Enabled = False
        Me.btnPaste.Location = New System.Drawing.Point(487, 45)
        Me.btnPaste.LookAndFeel.SkinName = "Visual Studio 2013 Dark"
        Me.btnPaste.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New System.Drawing.Size(83, 25)
        Me.btnPaste.TabIndex = 19
        Me.btnPaste.Text = "Paste Screen"
        '
        'btnCopy
        '
        Me.btnCopy.Location = New System.Drawing.Point(398, 45)
        Me.btnCopy.LookAndFeel.SkinName = "Visual Studio 2013 Dark"
        Me.btnCopy.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(83, 25)
        Me.btnCopy.TabIndex = 18
        Me.btnCopy.Text = "Copy Screen"
        '
        'btnInverse
        '
        Me.btnInverse.Location = New System.Drawing.Point(325, 45)
        Me.btnInverse.LookAndFeel.SkinName = "Visual Studio 2013 Dark"
        Me.btnInverse.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnInverse.Name = "btnInverse"
        Me.btnInverse.Size = New System.Drawing.Size(67, 25)
        Me.btnInverse.TabIndex = 17
        Me.btnInverse.Text = "Inverse"
        '
        'btnMirror
        '
        Me.btnMirror.Location = New System.Drawing.Point(252, 45)
        Me.btnMirror.LookAndFeel.SkinName = "Visual Studio 2013 Dark"
        Me.btnMirror.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnMirror.Name = "btnMirror"
        Me.btnMirror.Size = New System.Drawing.Size(67, 25)
        Me.btnMirror.TabIndex = 16
        Me.btnMirror.Text = "Mirror"
        '
        'gcSets
        '
        Me.gcSets.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gcSets.Appearance.Options.UseBackColor = True
        Me.gcSets.Controls.Add(Me.LabelControl10)
        Me.gcSets.Controls.Add(Me.LabelControl9)
        Me.gcSets.Controls.Add(Me.LabelControl8)
        Me.gcSets.Controls.Add(Me.LabelControl7)
        Me.gcSets.Controls.Add(Me.LabelControl6)
        Me.gcSets.Controls.Add(Me.btnStopShow)
        Me.gcSets.Controls.Add(Me.btnWriteScreen)
        Me.gcSets.Controls.Add(Me.spDuration5)
        Me.gcSets.Controls.Add(Me.spDuration4)
        Me.gcSets.Controls.Add(Me.spDuration3)
        Me.gcSets.Controls.Add(Me.spDuration2)
        Me.gcSets.Controls.Add(Me.spDuration1)
        Me.gcSets.Controls.Add(Me.LabelControl5)
        Me.gcSets.Controls.Add(Me.btnScreen5)
        Me.gcSets.Controls.Add(Me.btnScreen4)
        Me.gcSets.Controls.Add(Me.btnScreen3)
        Me.gcSets.Controls.Add(Me.btnScreen2)
        Me.gcSets.Controls.Add(Me.btnScreen1)
        Me.gcSets.Enabled = False
        Me.gcSets.Location = New System.Drawing.Point(12, 171)
        Me.gcSets.LookAndFeel.SkinName = "Visual Studio 2013 Dark"
        Me.gcSets.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcSets.Name = "gcSets"
        Me.gcSets.Size = New System.Drawing.Size(568, 182)
        Me.gcSets.TabIndex = 176
        Me.gcSets.Text = "Loaded Set"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.Location = New System.Drawing.Point(329, 30)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl10.TabIndex = 185
        Me.LabelControl10.Text = "Screen 5"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.Location = New System.Drawing.Point(248, 30)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl9.TabIndex = 184
        Me.LabelControl9.Text = "Screen 4"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Location = New System.Drawing.Point(167, 30)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl8.TabIndex = 183
        Me.LabelControl8.Text = "Screen 3"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.Location = New System.Drawing.Point(86, 30)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl7.TabIndex = 182
        Me.LabelControl7.Text = "Screen 2"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Location = New System.Drawing.Point(5, 30)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl6.TabIndex = 181
        Me.LabelControl6.Text = "Screen 1"
        '
        'btnStopShow
        '
        Me.btnStopShow.Appearance.Options.UseTextOptions = True
        Me.btnStopShow.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnStopShow.Enabled = False
        Me.btnStopShow.Location = New System.Drawing.Point(410, 118)
        Me.btnStopShow.Name = "btnStopShow"
        Me.btnStopShow.Size = New System.Drawing.Size(153, 26)
        Me.btnStopShow.TabIndex = 181
        Me.btnStopShow.Text = "Clear Show Screen"
        '
        'btnWriteScreen
        '
        Me.btnWriteScreen.Appearance.Options.UseTextOptions = True
        Me.btnWriteScreen.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnWriteScreen.Enabled = False
        Me.btnWriteScreen.Location = New System.Drawing.Point(410, 50)
        Me.btnWriteScreen.Name = "btnWriteScreen"
        Me.btnWriteScreen.Size = New System.Drawing.Size(153, 62)
        Me.btnWriteScreen.TabIndex = 178
        Me.btnWriteScreen.Text = "Write Screen to Device       and Show"
        '
        'spDuration5
        '
        Me.spDuration5.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.spDuration5.Location = New System.Drawing.Point(329, 150)
        Me.spDuration5.Name = "spDuration5"
        Me.spDuration5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.spDuration5.Properties.Appearance.Options.UseFont = True
        Me.spDuration5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spDuration5.Properties.IsFloatValue = False
        Me.spDuration5.Properties.Mask.EditMask = "N00"
        Me.spDuration5.Properties.MaxValue = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.spDuration5.Size = New System.Drawing.Size(75, 24)
        Me.spDuration5.TabIndex = 24
        '
        'spDuration4
        '
        Me.spDuration4.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.spDuration4.Location = New System.Drawing.Point(248, 150)
        Me.spDuration4.Name = "spDuration4"
        Me.spDuration4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.spDuration4.Properties.Appearance.Options.UseFont = True
        Me.spDuration4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spDuration4.Properties.IsFloatValue = False
        Me.spDuration4.Properties.Mask.EditMask = "N00"
        Me.spDuration4.Properties.MaxValue = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.spDuration4.Size = New System.Drawing.Size(75, 24)
        Me.spDuration4.TabIndex = 23
        '
        'spDuration3
        '
        Me.spDuration3.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.spDuration3.Location = New System.Drawing.Point(167, 150)
        Me.spDuration3.Name = "spDuration3"
        Me.spDuration3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.spDuration3.Properties.Appearance.Options.UseFont = True
        Me.spDuration3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spDuration3.Properties.IsFloatValue = False
        Me.spDuration3.Properties.Mask.EditMask = "N00"
        Me.spDuration3.Properties.MaxValue = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.spDuration3.Size = New System.Drawing.Size(75, 24)
        Me.spDuration3.TabIndex = 22
        '
        'spDuration2
        '
        Me.spDuration2.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.spDuration2.Location = New System.Drawing.Point(86, 150)
        Me.spDuration2.Name = "spDuration2"
        Me.spDuration2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.spDuration2.Properties.Appearance.Options.UseFont = True
        Me.spDuration2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spDuration2.Properties.IsFloatValue = False
        Me.spDuration2.Properties.Mask.EditMask = "N00"
        Me.spDuration2.Properties.MaxValue = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.spDuration2.Size = New System.Drawing.Size(75, 24)
        Me.spDuration2.TabIndex = 21
        '
        'spDuration1
        '
        Me.spDuration1.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.spDuration1.Location = New System.Drawing.Point(5, 150)
        Me.spDuration1.Name = "spDuration1"
        Me.spDuration1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.spDuration1.Properties.Appearance.Options.UseFont = True
        Me.spDuration1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spDuration1.Properties.IsFloatValue = False
        Me.spDuration1.Properties.Mask.EditMask = "N00"
        Me.spDuration1.Properties.MaxValue = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.spDuration1.Size = New System.Drawing.Size(75, 24)
        Me.spDuration1.TabIndex = 20
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl5.Location = New System.Drawing.Point(410, 157)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl5.TabIndex = 6
        Me.LabelControl5.Text = "duration [ms]"
        '
        'btnScreen5
        '
        Me.btnScreen5.Appearance.Options.UseTextOptions = True
        Me.btnScreen5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnScreen5.Image = My.Resources.Resources.ico_empty
        Me.btnScreen5.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnScreen5.Location = New System.Drawing.Point(329, 50)
        Me.btnScreen5.Name = "btnScreen5"
        Me.btnScreen5.Size = New System.Drawing.Size(75, 94)
        Me.btnScreen5.TabIndex = 15
        '
        'btnScreen4
        '
        Me.btnScreen4.Appearance.Options.UseTextOptions = True
        Me.btnScreen4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnScreen4.Image = My.Resources.Resources.ico_empty
        Me.btnScreen4.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnScreen4.Location = New System.Drawing.Point(248, 50)
        Me.btnScreen4.Name = "btnScreen4"
        Me.btnScreen4.Size = New System.Drawing.Size(75, 94)
        Me.btnScreen4.TabIndex = 14
        '
        'btnScreen3
        '
        Me.btnScreen3.Appearance.Options.UseTextOptions = True
        Me.btnScreen3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnScreen3.Image = My.Resources.Resources.ico_empty
        Me.btnScreen3.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnScreen3.Location = New System.Drawing.Point(167, 50)
        Me.btnScreen3.Name = "btnScreen3"
        Me.btnScreen3.Size = New System.Drawing.Size(75, 94)
        Me.btnScreen3.TabIndex = 13
        '
        'btnScreen2
        '
        Me.btnScreen2.Appearance.Options.UseTextOptions = True
        Me.btnScreen2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnScreen2.Image = My.Resources.Resources.ico_empty
        Me.btnScreen2.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnScreen2.Location = New System.Drawing.Point(86, 50)
        Me.btnScreen2.Name = "btnScreen2"
        Me.btnScreen2.Size = New System.Drawing.Size(75, 94)
        Me.btnScreen2.TabIndex = 12
        '
        'btnScreen1
        '
        Me.btnScreen1.Appearance.Options.UseTextOptions = True
        Me.btnScreen1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnScreen1.Image = My.Resources.Resources.ico_empty
        Me.btnScreen1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnScreen1.Location = New System.Drawing.Point(5, 50)
        Me.btnScreen1.Name = "btnScreen1"
        Me.btnScreen1.Size = New System.Drawing.Size(75, 94)
        Me.btnScreen1.TabIndex = 11
        '
        'gcSet
        '
        Me.gcSet.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gcSet.Appearance.Options.UseBackColor = True
        Me.gcSet.Controls.Add(Me.cmbSETs)
        Me.gcSet.Controls.Add(Me.chcActiveSet)
        Me.gcSet.Controls.Add(Me.btnWriteSet)
        Me.gcSet.Controls.Add(Me.btnDownloadSet)
        Me.gcSet.Location = New System.Drawing.Point(12, 113)
        Me.gcSet.LookAndFeel.SkinName = "Visual Studio 2013 Dark"
        Me.gcSet.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcSet.Name = "gcSet"
        Me.gcSet.Size = New System.Drawing.Size(568, 57)
        Me.gcSet.TabIndex = 188
        Me.gcSet.Text = "Select Set"
        '
        'MainForm
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 662)
        Me.Controls.Add(Me.gcSet)
        Me.Controls.Add(Me.gcEmptySet)
        Me.Controls.Add(Me.gcSets)
        Me.Controls.Add(Me.gcEdit)
        Me.Controls.Add(Me.gcFile)
        Me.Controls.Add(Me.MainGC)
        Me.Controls.Add(Me.pcLEDedit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximumSize = New System.Drawing.Size(1000, 700)
        Me.Name = "MainForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "((S)) SOLMEVIO  LED-ATM"
        CType(Me.pcLEDs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcLEDedit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcLEDedit.ResumeLayout(False)
        CType(Me.tgView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prgLoad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCOM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSETs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSETsFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.meStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chcUSB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGC.ResumeLayout(False)
        Me.MainGC.PerformLayout()
        CType(Me.PictureEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picComTimer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCOM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chcActiveSet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcEmptySet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcEmptySet.ResumeLayout(False)
        Me.gcEmptySet.PerformLayout()
        CType(Me.spSizeY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spSizeX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcFile.ResumeLayout(False)
        Me.gcFile.PerformLayout()
        CType(Me.gcEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcEdit.ResumeLayout(False)
        CType(Me.picPlay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcSets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcSets.ResumeLayout(False)
        Me.gcSets.PerformLayout()
        CType(Me.spDuration5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spDuration4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spDuration3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spDuration2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spDuration1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcSet.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
