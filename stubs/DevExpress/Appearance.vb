' Stand-in for DevExpress (its WinForms control library is not served by any registry here): the
' appearance, look-and-feel and enum types that LED_ATM's files call, and nothing more. Appearance
' settings are handed on to the plain Windows Forms control that owns them.

Namespace DevExpress.Utils

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Class AppearanceObject
        Private ReadOnly _Owner As Control

        Public Sub New(owner As Control)
            _Owner = owner
            Options = New AppearanceOptions
            TextOptions = New TextOptions(owner)
        End Sub

        Public ReadOnly Property Options As AppearanceOptions
        Public ReadOnly Property TextOptions As TextOptions

        ''' <summary>
        ''' Each of these settings goes straight to the owning control whatever Options holds, while
        ''' in DevExpress a setting shows only while its Use flag in Options is set.
        ''' </summary>
        Public Property BackColor As Color
            Get
                Return _Owner.BackColor
            End Get
            Set(value As Color)
                _Owner.BackColor = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _Owner.ForeColor
            End Get
            Set(value As Color)
                _Owner.ForeColor = value
            End Set
        End Property

        Public Property Font As Font
            Get
                Return _Owner.Font
            End Get
            Set(value As Font)
                _Owner.Font = value
            End Set
        End Property
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    ''' <summary>
    ''' Alignments become the TextAlign of the owning label or button.
    ''' </summary>
    Public Class TextOptions
        Private ReadOnly _Owner As Control
        Private _HAlignment As HorzAlignment
        Private _VAlignment As VertAlignment

        Public Sub New(owner As Control)
            _Owner = owner
        End Sub

        ''' <summary>
        ''' Only stored: nothing here wraps text by it, whereas DevExpress applies it to the text it
        ''' draws.
        ''' </summary>
        Public Property WordWrap As WordWrap

        Public Property HAlignment As HorzAlignment
            Get
                Return _HAlignment
            End Get
            Set(value As HorzAlignment)
                _HAlignment = value
                Align()
            End Set
        End Property

        Public Property VAlignment As VertAlignment
            Get
                Return _VAlignment
            End Get
            Set(value As VertAlignment)
                _VAlignment = value
                Align()
            End Set
        End Property

        ''' <summary>
        ''' Applies whatever Options.UseTextOptions holds, which DevExpress needs set; owners other
        ''' than labels and buttons ignore it.
        ''' </summary>
        Private Sub Align()
            Dim isButton As Boolean = TypeOf _Owner Is ButtonBase
            Dim column As Integer = If(_HAlignment = HorzAlignment.Default, If(isButton, 1, 0), _HAlignment - 1)
            Dim row As Integer = If(_VAlignment = VertAlignment.Default, If(isButton, 1, 0), _VAlignment - 1)
            Dim alignment As ContentAlignment = CType((1 << column) << (4 * row), ContentAlignment)
            If isButton Then
                DirectCast(_Owner, ButtonBase).TextAlign = alignment
            ElseIf TypeOf _Owner Is Label Then
                DirectCast(_Owner, Label).TextAlign = alignment
            End If
        End Sub
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    ''' <summary>
    ''' Windows Forms has no skins: the settings are kept and change nothing.
    ''' </summary>
    Public Class UserLookAndFeel
        Public Property SkinName As String
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        [Default]
        NoBorder
    End Enum

    Public Enum ButtonPredefines
        Combo
    End Enum

    Public Enum TextEditStyles
        Standard
        HideTextEditor
    End Enum

    Public Enum CameraMenuItemVisibility
        Auto
    End Enum

    Public Enum PictureSizeMode
        Clip
        Squeeze
    End Enum

    Public Class EditorButton
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public ReadOnly Property Kind As ButtonPredefines
    End Class

End Namespace
