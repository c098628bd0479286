' Stand-in for the DevExpress WinForms editors (not available here): each control derives from the
' matching Windows Forms control, and its Properties object passes what the code reads or sets on
' to it. A designer-only setting is a plain stored property.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
        [Default]
    End Enum
    Public Enum ButtonPredefines
        Glyph
        Close
        Right
        Left
        Up
        Down
        Ellipsis
        Combo
        SpinUp
        SpinDown
    End Enum
    Public Enum CheckStyles
        Standard
        Radio
    End Enum
    Public Enum EditValueChangedFiringMode
        [Default]
        Buffered
    End Enum
    Public Enum PopupBorderStyles
        [Default]
        Simple
        Flat
        Style3D
        NoBorder
    End Enum
    Public Enum ProgressViewStyle
        Broken
        Solid
    End Enum
    Public Enum ResizeMode
        [Default]
        FrameResize
        LiveResize
    End Enum
    Public Enum ShowDropDown
        SingleClick
        DoubleClick
        Never
    End Enum
    Public Enum SpinStyles
        Vertical
        Horizontal
    End Enum
    Public Enum StyleIndeterminate
        Gray
        Inactive
        Unchecked
    End Enum
    Public Enum TextEditStyles
        Standard
        HideTextEditor
        DisableTextEditor
    End Enum
    Public Enum WeekNumberRule
        [Default]
        FirstDay
        FirstFourDayWeek
        FirstFullWeek
    End Enum

    Public Class EditorButton
        ''' <summary>
        ''' Every argument is dropped and nothing is stored, unlike DevExpress, where the button
        ''' keeps its kind, caption and other settings as properties; a button added to
        ''' RepositoryItemButtonEdit.Buttons shows nowhere here.
        ''' </summary>
        Public Sub New(ByVal kind As ButtonPredefines, ByVal caption As String, ByVal width As Integer, ByVal enabled As Boolean, ByVal visible As Boolean, ByVal isLeft As Boolean, ByVal imageLocation As ImageLocation, ByVal image As Image, ByVal shortcut As KeyShortcut, ByVal appearance As AppearanceObject, ByVal toolTip As String, ByVal tag As Object, ByVal superTip As Object, ByVal enableImageTransparency As Boolean)
        End Sub
    End Class

    Public Class RadioGroupItem
        Public Sub New(ByVal value As Object, ByVal description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public ReadOnly Property Value As Object
        Public ReadOnly Property Description As String
    End Class

    ''' <summary>The items of a RadioGroup; the group shows one radio button an item.</summary>
    Public Class RadioGroupItemCollection
        Inherits Collection(Of RadioGroupItem)
        Friend Changed As Action

        Public Sub AddRange(ByVal items As RadioGroupItem())
            For Each item As RadioGroupItem In items
                Add(item)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            If Changed IsNot Nothing Then Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum AutoCompleteType
        [Default]
        None
        Strong
        Optimistic
    End Enum
    Public Enum MaskType
        None
        DateTime
        DateTimeAdvancingCaret
        Numeric
        RegEx
        Regular
        Simple
        Custom
    End Enum
    Public Class MaskProperties
        Public Property AutoComplete As AutoCompleteType
        Public Property MaskType As MaskType
        Public Property EditMask As String
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Enum ExportMode
        [Default]
        Value
        DisplayText
    End Enum

    ''' <summary>The settings of an editor; Owner is the control that shows them, when there is one.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Protected Friend Owner As Control

        Public Property Name As String
        Public Property AccessibleRole As AccessibleRole
        Public Property AllowNullInput As DefaultBoolean
        Public Property AutoHeight As Boolean
        Public Property BorderStyle As BorderStyles
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public Property ExportMode As ExportMode
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject
        Public ReadOnly Property AppearanceDropDownHeader As New AppearanceObject
        Public ReadOnly Property AppearanceDropDownHeaderHighlight As New AppearanceObject
        Public ReadOnly Property AppearanceDropDownHighlight As New AppearanceObject
        Public ReadOnly Property AppearanceWeekNumber As New AppearanceObject

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public Property CharacterCasing As CharacterCasing
        Public ReadOnly Property Mask As New Mask.MaskProperties

        Public Property PasswordChar As Char
            Get
                ' With no TextBox owner, as for a repository item made on its own, the getter
                ' gives the null character and the setter is dropped, unlike DevExpress, where the
                ' repository item keeps the value itself.
                Return If(TypeOf Owner Is TextBox, CType(Owner, TextBox).PasswordChar, Nothing)
            End Get
            Set(ByVal value As Char)
                If TypeOf Owner Is TextBox Then CType(Owner, TextBox).PasswordChar = value
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                ' With no TextBox owner this reads False and a value set is lost, whereas a
                ' DevExpress repository item keeps ReadOnly without any editor.
                Return TypeOf Owner Is TextBox AndAlso CType(Owner, TextBox).ReadOnly
            End Get
            Set(ByVal value As Boolean)
                If TypeOf Owner Is TextBox Then CType(Owner, TextBox).ReadOnly = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New List(Of EditorButton)
        Public Property TextEditStyle As TextEditStyles
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public Property PopupResizeMode As ResizeMode
        Public Property ShowDropDown As ShowDropDown
    End Class

    Public Class RepositoryItemPopupBaseAutoSearchEdit
        Inherits RepositoryItemPopupBase
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBaseAutoSearchEdit
        Public Property HighlightedItemStyle As HighlightStyle

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                ' Without a ComboBox owner this throws a NullReferenceException, unlike
                ' DevExpress, whose repository item keeps its own item list.
                Return CType(Owner, ComboBox).Items
            End Get
        End Property
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property IsFloatValue As Boolean
        Public Property SpinStyle As SpinStyles
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemSpinEdit
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property VistaTimeProperties As New RepositoryItemTimeEdit
        Public Property VistaDisplayMode As DefaultBoolean
        Public Property VistaEditTime As DefaultBoolean
        Public Property WeekNumberRule As WeekNumberRule
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Public Property CheckStyle As CheckStyles
        Public Property NullStyle As StyleIndeterminate
        Public Property ValueChecked As Object
        Public Property ValueUnchecked As Object

        Public Property Caption As String
            Get
                ' Without an owner, Caption reads Nothing and a value set is dropped, whereas
                ' DevExpress stores it on the repository item.
                Return If(Owner Is Nothing, Nothing, Owner.Text)
            End Get
            Set(ByVal value As String)
                If Owner IsNot Nothing Then Owner.Text = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public ReadOnly Property Items As New RadioGroupItemCollection
        Public Property Columns As Integer
        Public Property GlyphAlignment As HorzAlignment
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Public Property EndColor As Color
        Public Property StartColor As Color
        Public Property ProgressViewStyle As ProgressViewStyle
        Public Property ShowTitle As Boolean

        Public Property Maximum As Integer
            Get
                ' Without a ProgressBar owner both getter and setter throw a
                ' NullReferenceException, unlike DevExpress, where the repository item stores
                ' Maximum itself.
                Return CType(Owner, ProgressBar).Maximum
            End Get
            Set(ByVal value As Integer)
                CType(Owner, ProgressBar).Maximum = value
            End Set
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    Public Enum ImageAlignToText
        None
        LeftTop
        LeftCenter
        LeftBottom
        RightTop
        RightCenter
        RightBottom
        TopLeft
        TopCenter
        TopRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum
    Public Enum ImageLocation
        [Default]
        TopLeft
        MiddleCenter
        TopCenter
        TopRight
        MiddleLeft
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum
    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum
    Public Enum LabelLineOrientation
        [Default]
        Horizontal
        Vertical
    End Enum
    Public Enum LineLocation
        [Default]
        Top
        Bottom
        Left
        Right
        Center
    End Enum
    Public Enum HighlightStyle
        [Default]
        Standard
        Skinned
    End Enum

    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class

    Public Class StyleController
        Inherits RepositoryItemButtonEdit

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ButtonsStyle As BorderStyles
        Public Property PopupBorderStyle As PopupBorderStyles
    End Class

    Public Class LabelControl
        Inherits Label

        Public Sub New()
            Appearance = New AppearanceObject(Me)
            AutoSize = True
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property AllowHtmlTextInToolTip As DefaultBoolean
        Public Property AutoSizeMode As LabelAutoSizeMode
        Public Property ImageAlignToText As ImageAlignToText
        Public Property LineLocation As LineLocation
        Public Property LineOrientation As LabelLineOrientation
        Public Property ToolTipIconType As ToolTipIconType
    End Class

    Public Class SimpleButton
        Inherits Button

        Public Sub New()
            Appearance = New AppearanceObject(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property AllowHtmlTextInToolTip As DefaultBoolean
        Public Property ButtonStyle As BorderStyles
        Public Property ImageLocation As ImageLocation
        Public Property ToolTip As String
        Public Property ToolTipIconType As ToolTipIconType
        Public Property ToolTipTitle As String
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            Appearance = New AppearanceObject(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Shadows Property BorderStyle As BorderStyles
        Public Property ContentImageAlignment As ContentAlignment

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        ''' <summary>
        ''' This Appearance has no owner, so a font or colour set on it never reaches the group box,
        ''' unlike DevExpress, where it changes how the group is drawn.
        ''' </summary>
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property CaptionImageLocation As GroupElementLocation
        Public Property CaptionLocation As Locations
        Public Property ContentImageAlignment As ContentAlignment

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A text box; EditValue is its text.</summary>
    Public Class TextEdit
        Inherits TextBox

        Public Sub New()
            Properties = New RepositoryItemTextEdit With {.Owner = Me}
        End Sub

        Public ReadOnly Property Properties As RepositoryItemTextEdit
        Public Property AllowHtmlTextInToolTip As DefaultBoolean
        Public Property MenuManager As Object
        Public Property ToolTip As String
        Public Property ToolTipIconType As ToolTipIconType
        Public Property ToolTipTitle As String

        Public Overridable Property EditValue As Object
            Get
                ' The getter always gives the text as a String, so setting 5 reads back "5";
                ' DevExpress keeps the object that was assigned until the user edits it.
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing, String.Empty, value.ToString())
            End Set
        End Property
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Multiline = True
            ScrollBars = Windows.Forms.ScrollBars.Vertical
        End Sub
    End Class

    ''' <summary>A number typed as text; EditValue is the Decimal.</summary>
    Public Class SpinEdit
        Inherits TextEdit

        Public Sub New()
            ' Through a TextEdit reference, Properties still gives the RepositoryItemTextEdit made
            ' by the base constructor, a separate object from this one, whereas in DevExpress both
            ' give the same settings object; the same holds for DateEdit and TimeEdit.
            ' PasswordChar and ReadOnly still reach the text box either way, since both objects
            ' have it as owner.
            Properties = New RepositoryItemSpinEdit With {.Owner = Me}
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit

        Public Overrides Property EditValue As Object
            Get
                Dim number As Decimal
                Decimal.TryParse(Text, number)
                Return number
            End Get
            Set(ByVal value As Object)
                Text = Convert.ToDecimal(value).ToString()
            End Set
        End Property
    End Class

    ''' <summary>A date typed as text; EditValue and DateTime are the date.</summary>
    Public Class DateEdit
        Inherits TextEdit

        Public Sub New()
            Properties = New RepositoryItemDateEdit With {.Owner = Me}
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit

        Protected Overridable Function Display(ByVal value As Date) As String
            Return value.ToShortDateString()
        End Function

        Public Overrides Property EditValue As Object
            Get
                Dim value As Date
                If Date.TryParse(Text, value) Then Return value
                Return Nothing
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing, String.Empty, Display(CDate(value)))
            End Set
        End Property

        Public ReadOnly Property DateTime As Date
            Get
                Return If(EditValue Is Nothing, Date.MinValue, CDate(EditValue))
            End Get
        End Property
    End Class

    ''' <summary>A time typed as text; EditValue and Time are the time.</summary>
    Public Class TimeEdit
        Inherits DateEdit

        Public Sub New()
            Properties = New RepositoryItemTimeEdit With {.Owner = Me}
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit

        Protected Overrides Function Display(ByVal value As Date) As String
            Return value.ToLongTimeString()
        End Function

        Public ReadOnly Property Time As Date
            Get
                Return DateTime
            End Get
        End Property
    End Class

    ''' <summary>A combo box that raises QueryPopUp before its list opens.</summary>
    Public Class ComboBoxEdit
        Inherits ComboBox

        Public Event QueryPopUp As CancelEventHandler

        Public Sub New()
            Properties = New RepositoryItemComboBox With {.Owner = Me}
        End Sub

        Public ReadOnly Property Properties As RepositoryItemComboBox
        Public Property AllowHtmlTextInToolTip As DefaultBoolean
        Public Property ToolTip As String
        Public Property ToolTipIconType As ToolTipIconType
        Public Property ToolTipTitle As String

        Protected Overrides Sub OnDropDown(ByVal e As EventArgs)
            ' The CancelEventArgs is not looked at afterwards, so setting Cancel in a handler does
            ' not stop the list from opening, unlike DevExpress, where it prevents the popup.
            RaiseEvent QueryPopUp(Me, New CancelEventArgs)
            MyBase.OnDropDown(e)
        End Sub
    End Class

    ''' <summary>A check box; EditValue is ValueChecked/ValueUnchecked when they are set, else Checked.</summary>
    Public Class CheckEdit
        Inherits CheckBox

        Public Sub New()
            Properties = New RepositoryItemCheckEdit With {.Owner = Me}
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit
        Public Property AllowHtmlTextInToolTip As DefaultBoolean
        Public Property ToolTip As String
        Public Property ToolTipIconType As ToolTipIconType
        Public Property ToolTipTitle As String

        Public Property EditValue As Object
            Get
                If Properties.ValueChecked Is Nothing Then Return Checked
                Return If(Checked, Properties.ValueChecked, Properties.ValueUnchecked)
            End Get
            Set(ByVal value As Object)
                Checked = If(Properties.ValueChecked Is Nothing, CBool(value), Equals(value, Properties.ValueChecked))
            End Set
        End Property
    End Class

    ''' <summary>One radio button an item; EditValue is the chosen item's value, Text the same as text.</summary>
    Public Class RadioGroup
        Inherits FlowLayoutPanel

        Public Sub New()
            Properties = New RepositoryItemRadioGroup With {.Owner = Me}
            Properties.Items.Changed = AddressOf ShowItems
        End Sub

        Public ReadOnly Property Properties As RepositoryItemRadioGroup
        Public Property AllowHtmlTextInToolTip As DefaultBoolean
        Public Property ToolTipIconType As ToolTipIconType

        Private Sub ShowItems()
            Controls.Clear()
            For Each item As RadioGroupItem In Properties.Items
                Controls.Add(New RadioButton With {.Text = item.Description, .AutoSize = True})
            Next
        End Sub

        Public Property SelectedIndex As Integer
            Get
                For i As Integer = 0 To Controls.Count - 1
                    If CType(Controls(i), RadioButton).Checked Then Return i
                Next
                Return -1
            End Get
            Set(ByVal value As Integer)
                For i As Integer = 0 To Controls.Count - 1
                    CType(Controls(i), RadioButton).Checked = (i = value)
                Next
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return If(SelectedIndex < 0, Nothing, Properties.Items(SelectedIndex).Value)
            End Get
            Set(ByVal value As Object)
                Dim values As List(Of String) = Properties.Items.Select(Function(i) Convert.ToString(i.Value)).ToList()
                SelectedIndex = values.IndexOf(Convert.ToString(value))
            End Set
        End Property

        <Browsable(False)>
        Public Overrides Property Text As String
            Get
                Return Convert.ToString(EditValue)
            End Get
            Set(ByVal value As String)
                EditValue = value
            End Set
        End Property
    End Class

    ''' <summary>A progress bar; Position is kept within 0 and Properties.Maximum.</summary>
    Public Class ProgressBarControl
        Inherits ProgressBar

        Public Sub New()
            Properties = New RepositoryItemProgressBar With {.Owner = Me}
        End Sub

        Public ReadOnly Property Properties As RepositoryItemProgressBar

        Public Property Position As Integer
            Get
                Return Value
            End Get
            Set(ByVal value As Integer)
                Me.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property
    End Class
End Namespace
