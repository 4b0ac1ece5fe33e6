' Stand-in for DevExpress (its WinForms control library is not served by any registry here): the
' controls that LED_ATM's files call, each built on the plain Windows Forms control that does its work,
' with only the members that those files call.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum ImageLocation
        [Default]
        MiddleCenter
    End Enum

    Public Enum LabelAutoSizeMode
        [Default]
        Vertical
    End Enum

    Public Class XtraForm
        Inherits Form

        Public Sub New()
            Appearance = New AppearanceObject(Me)
            LookAndFeel = New UserLookAndFeel
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property LookAndFeel As UserLookAndFeel
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Appearance = New AppearanceObject(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return If(MyBase.BorderStyle = Windows.Forms.BorderStyle.None, BorderStyles.NoBorder, BorderStyles.Default)
            End Get
            Set(value As BorderStyles)
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Appearance = New AppearanceObject(Me)
            LookAndFeel = New UserLookAndFeel
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property LookAndFeel As UserLookAndFeel
        ''' <summary>
        ''' Only stored: the group box shows its caption even when this is False, unlike DevExpress,
        ''' which then hides the caption.
        ''' </summary>
        Public Property ShowCaption As Boolean = True

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label

        Public Sub New()
            AutoSize = True
            Appearance = New AppearanceObject(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject

        ''' <summary>
        ''' Vertical keeps the width that the layout gives.
        ''' </summary>
        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return If(AutoSize, LabelAutoSizeMode.Default, LabelAutoSizeMode.Vertical)
            End Get
            Set(value As LabelAutoSizeMode)
                ' Vertical just turns AutoSize off, so the height stays as set too; in DevExpress
                ' the label keeps its width but grows in height to fit its text.
                AutoSize = value <> LabelAutoSizeMode.Vertical
            End Set
        End Property
    End Class

    Public Class SimpleButton
        Inherits Button

        Public Sub New()
            Appearance = New AppearanceObject(Me)
            LookAndFeel = New UserLookAndFeel
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property LookAndFeel As UserLookAndFeel

        Public Property ButtonStyle As BorderStyles
            Get
                Return If(FlatStyle = FlatStyle.Flat, BorderStyles.NoBorder, BorderStyles.Default)
            End Get
            Set(value As BorderStyles)
                FlatStyle = If(value = BorderStyles.NoBorder, FlatStyle.Flat, FlatStyle.Standard)
                FlatAppearance.BorderSize = 0
            End Set
        End Property

        Public Property ImageLocation As ImageLocation
            Get
                Return If(ImageAlign = ContentAlignment.MiddleCenter, ImageLocation.MiddleCenter, ImageLocation.Default)
            End Get
            Set(value As ImageLocation)
                ImageAlign = If(value = ImageLocation.MiddleCenter, ContentAlignment.MiddleCenter, ContentAlignment.MiddleLeft)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A check box drawn as a button: a click checks or unchecks it, and it stays down while checked.
    ''' </summary>
    Public Class CheckButton
        Inherits CheckBox

        Public Sub New()
            MyBase.Appearance = Windows.Forms.Appearance.Button
            Appearance = New AppearanceObject(Me)
        End Sub

        Public Shadows ReadOnly Property Appearance As AppearanceObject

        Public Property ImageLocation As ImageLocation
            Get
                Return If(ImageAlign = ContentAlignment.MiddleCenter, ImageLocation.MiddleCenter, ImageLocation.Default)
            End Get
            Set(value As ImageLocation)
                ImageAlign = If(value = ImageLocation.MiddleCenter, ContentAlignment.MiddleCenter, ContentAlignment.MiddleLeft)
            End Set
        End Property

        Public Sub PerformClick()
            If CanSelect Then OnClick(EventArgs.Empty)
        End Sub
    End Class

    Public Class TextEdit
        Inherits TextBox

        Public Sub New()
            Properties = New RepositoryItem(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItem

        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                ' The getter gives back the text, so a number set here returns as a string, unlike
                ' DevExpress, where EditValue keeps the object assigned.
                Text = CStr(value)
            End Set
        End Property
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Vertical
        End Sub
    End Class

    Public Class ComboBoxEdit
        Inherits ComboBox

        Public Sub New()
            Properties = New RepositoryItemComboBox(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemComboBox
    End Class

    ''' <summary>
    ''' Holds a number between Properties.MinValue and Properties.MaxValue.
    ''' </summary>
    Public Class SpinEdit
        Inherits NumericUpDown

        Public Sub New()
            Properties = New RepositoryItemSpinEdit(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemSpinEdit

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                Me.Value = CDec(value)
            End Set
        End Property

        ''' <summary>
        ''' Any change of the box's text marks it as the user's, so Value parses what the box shows: Mono's
        ''' "changing text" flag stays set when the control writes the same text again, and would take the
        ''' user's next change for its own.
        ''' </summary>
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            UserEdit = True
            MyBase.OnTextChanged(e)
        End Sub
    End Class

    Public Class CheckEdit
        Inherits CheckBox

        Public Sub New()
            Properties = New RepositoryItemCheckEdit(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit

        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = CBool(value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A check box drawn as a button that shows Properties.OnText while on and OffText while off.
    ''' </summary>
    Public Class ToggleSwitch
        Inherits CheckBox

        Public Event Toggled As EventHandler

        Public Sub New()
            MyBase.Appearance = Windows.Forms.Appearance.Button
            Properties = New RepositoryItemToggleSwitch(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemToggleSwitch

        Public Property IsOn As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property

        Friend Sub ShowState()
            Text = If(Checked, Properties.OnText, Properties.OffText)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            ShowState()
            RaiseEvent Toggled(Me, e)
        End Sub
    End Class

    Public Class ProgressBarControl
        Inherits ProgressBar

        Public Sub New()
            Properties = New RepositoryItemProgressBar(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemProgressBar

        Public Property Position As Integer
            Get
                Return Value
            End Get
            Set(value As Integer)
                Me.Value = value
            End Set
        End Property
    End Class

    Public Class PictureEdit
        Inherits PictureBox

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Properties = New RepositoryItemPictureEdit(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemPictureEdit

        Public Property EditValue As Object
            Get
                Return Image
            End Get
            Set(value As Object)
                Image = CType(value, Image)
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>
    ''' An editor's Properties: its appearance is the owning control's.
    ''' </summary>
    Public Class RepositoryItem
        Implements ISupportInitialize

        Protected ReadOnly Owner As Control

        Public Sub New(owner As Control)
            Me.Owner = owner
            Appearance = New AppearanceObject(owner)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItem

        Public Sub New(owner As Control)
            MyBase.New(owner)
            ' Only a list: the combo box draws its own drop-down arrow whatever it holds, while
            ' DevExpress draws its buttons from this collection.
            Buttons = New List(Of EditorButton)
        End Sub

        Public ReadOnly Property Buttons As List(Of EditorButton)
    End Class

    ''' <summary>
    ''' A combo box has one font, so AppearanceDropDown sets the same one as Appearance.
    ''' </summary>
    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit

        Public Sub New(owner As ComboBox)
            MyBase.New(owner)
            AppearanceDropDown = New AppearanceObject(owner)
        End Sub

        Public ReadOnly Property AppearanceDropDown As AppearanceObject

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return DirectCast(Owner, ComboBox).Items
            End Get
        End Property

        Public Property DropDownRows As Integer
            Get
                Return DirectCast(Owner, ComboBox).MaxDropDownItems
            End Get
            Set(value As Integer)
                DirectCast(Owner, ComboBox).MaxDropDownItems = value
            End Set
        End Property

        Public Property TextEditStyle As TextEditStyles
            Get
                Return If(DirectCast(Owner, ComboBox).DropDownStyle = ComboBoxStyle.DropDownList, TextEditStyles.HideTextEditor, TextEditStyles.Standard)
            End Get
            Set(value As TextEditStyles)
                DirectCast(Owner, ComboBox).DropDownStyle = If(value = TextEditStyles.HideTextEditor, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property
    End Class

    Public Class MaskProperties
        ''' <summary>
        ''' Only stored: NumericUpDown formats its number from DecimalPlaces, not from this mask as
        ''' DevExpress does.
        ''' </summary>
        Public Property EditMask As String
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit

        Public Sub New(owner As NumericUpDown)
            MyBase.New(owner)
            Mask = New MaskProperties
        End Sub

        Public ReadOnly Property Mask As MaskProperties

        Public Property IsFloatValue As Boolean
            Get
                Return DirectCast(Owner, NumericUpDown).DecimalPlaces > 0
            End Get
            Set(value As Boolean)
                DirectCast(Owner, NumericUpDown).DecimalPlaces = If(value, 2, 0)
            End Set
        End Property

        Public Property MaxValue As Decimal
            Get
                Return DirectCast(Owner, NumericUpDown).Maximum
            End Get
            Set(value As Decimal)
                DirectCast(Owner, NumericUpDown).Maximum = value
            End Set
        End Property

        Public Property MinValue As Decimal
            Get
                Return DirectCast(Owner, NumericUpDown).Minimum
            End Get
            Set(value As Decimal)
                DirectCast(Owner, NumericUpDown).Minimum = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Public Sub New(owner As CheckBox)
            MyBase.New(owner)
        End Sub

        Public Property Caption As String
            Get
                Return Owner.Text
            End Get
            Set(value As String)
                Owner.Text = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemToggleSwitch
        Inherits RepositoryItem

        Private _OnText As String = "On"
        Private _OffText As String = "Off"

        Public Sub New(owner As XtraEditors.ToggleSwitch)
            MyBase.New(owner)
            owner.Text = _OffText
        End Sub

        Public Property OnText As String
            Get
                Return _OnText
            End Get
            Set(value As String)
                _OnText = value
                DirectCast(Owner, XtraEditors.ToggleSwitch).ShowState()
            End Set
        End Property

        Public Property OffText As String
            Get
                Return _OffText
            End Get
            Set(value As String)
                _OffText = value
                DirectCast(Owner, XtraEditors.ToggleSwitch).ShowState()
            End Set
        End Property
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem

        Public Sub New(owner As ProgressBar)
            MyBase.New(owner)
        End Sub

        Public Property Maximum As Integer
            Get
                Return DirectCast(Owner, ProgressBar).Maximum
            End Get
            Set(value As Integer)
                DirectCast(Owner, ProgressBar).Maximum = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        Public Sub New(owner As PictureBox)
            MyBase.New(owner)
        End Sub

        ''' <summary>
        ''' Both are only stored: the picture box shows no camera menu item and places its image by
        ''' SizeMode alone, whereas DevExpress uses them for the context menu and the picture's
        ''' alignment.
        ''' </summary>
        Public Property ShowCameraMenuItem As CameraMenuItemVisibility
        Public Property PictureAlignment As ContentAlignment = ContentAlignment.MiddleCenter

        Public Property BorderStyle As BorderStyles
            Get
                Return If(DirectCast(Owner, PictureBox).BorderStyle = Windows.Forms.BorderStyle.None, BorderStyles.NoBorder, BorderStyles.Default)
            End Get
            Set(value As BorderStyles)
                DirectCast(Owner, PictureBox).BorderStyle = If(value = BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        ''' <summary>
        ''' Squeeze shrinks a picture larger than the control to fit it; Clip shows it at its size.
        ''' </summary>
        Public Property SizeMode As PictureSizeMode
            Get
                Return If(DirectCast(Owner, PictureBox).SizeMode = PictureBoxSizeMode.Zoom, PictureSizeMode.Squeeze, PictureSizeMode.Clip)
            End Get
            Set(value As PictureSizeMode)
                ' Zoom also enlarges a picture smaller than the control, while DevExpress Squeeze
                ' shows such a picture at its own size.
                DirectCast(Owner, PictureBox).SizeMode = If(value = PictureSizeMode.Squeeze, PictureBoxSizeMode.Zoom, PictureBoxSizeMode.Normal)
            End Set
        End Property
    End Class

End Namespace
