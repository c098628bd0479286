' Stand-in for the DevExpress WinForms controls (not available here): appearance, look-and-feel and
' the shared enums. A designer-only setting is a plain stored property.
Imports System.Drawing.Drawing2D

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
    Public Enum HKeyPrefix
        [Default]
        None
        Show
        Hide
    End Enum
    Public Enum Trimming
        [Default]
        None
        Character
        Word
        EllipsisCharacter
        EllipsisWord
        EllipsisPath
    End Enum
    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum
    Public Enum ToolTipIconType
        None
        Application
        Asterisk
        [Error]
        Exclamation
        Hand
        Information
        Question
        Warning
        WindLogo
    End Enum
    Public Enum EditorShowMode
        [Default]
        MouseDown
        MouseUp
        Click
        MouseDownFocused
    End Enum
    Public Enum GroupElementLocation
        [Default]
        BeforeText
        AfterText
    End Enum
    Public Enum Locations
        [Default]
        Top
        Bottom
        Left
        Right
    End Enum

    Public Class KeyShortcut
        Public Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As Keys
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property HotkeyPrefix As HKeyPrefix
        Public Property Trimming As Trimming
        Public Property WordWrap As WordWrap
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
    End Class

    ''' <summary>Colours and font of a control; given an owner, they are applied to it.</summary>
    Public Class AppearanceObject
        Private ReadOnly FOwner As Control
        Private FFont As Font
        Private FForeColor As Color
        Private FBackColor As Color

        Public Sub New()
        End Sub

        Public Sub New(ByVal owner As Control)
            FOwner = owner
        End Sub

        Public Property GradientMode As LinearGradientMode
        Public ReadOnly Property TextOptions As New TextOptions
        Public ReadOnly Property Options As New AppearanceOptions
        Public Property ImageAlign As HorzAlignment

        ''' <summary>
        ''' Setting Font, ForeColor or BackColor here leaves Options.UseFont, UseForeColor and
        ''' UseBackColor as they were, unlike DevExpress, where assigning one of these turns its Use
        ''' option on.
        ''' </summary>
        Public Property Font As Font
            Get
                Return FFont
            End Get
            Set(ByVal value As Font)
                FFont = value
                If FOwner IsNot Nothing Then FOwner.Font = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return FForeColor
            End Get
            Set(ByVal value As Color)
                FForeColor = value
                If FOwner IsNot Nothing Then FOwner.ForeColor = value
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return FBackColor
            End Get
            Set(ByVal value As Color)
                FBackColor = value
                If FOwner IsNot Nothing AndAlso value <> Color.Empty Then FOwner.BackColor = value
            End Set
        End Property
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Enum LookAndFeelStyle
        Flat
        UltraFlat
        Style3D
        Office2003
        Skin
    End Enum

    Public Class UserLookAndFeel
        Public Property Style As LookAndFeelStyle
        Public Property SkinName As String
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class
End Namespace
