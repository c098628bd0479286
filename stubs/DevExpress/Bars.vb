' Stand-in for the DevExpress ribbon, bars and tabbed MDI (not available here): the ribbon shows the
' items of its pages as buttons, and a check-box item as a check box, raising ItemClick. A
' designer-only setting is a plain stored property.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars
    Public Enum AnimationType
        [Default]
        System
        None
    End Enum
    Public Enum BarButtonStyle
        [Default]
        Check
        DropDown
        CheckDropDown
    End Enum
    Public Enum BarItemEventFireMode
        [Default]
        Immediate
        Postponed
    End Enum
    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
    End Enum
    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum
    Public Enum BarMenuMerge
        Add
        Replace
        MergeItems
        Remove
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

    Public Class BarItemAppearance
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Disabled As New AppearanceObject
    End Class

    Public Class BarItemImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
    End Class

    Public Class BarItem
        Inherits Component

        Public Event ItemClick As ItemClickEventHandler

        Public Property Caption As String
        Public Property Id As Integer
        Public Property Name As String
        Public Property Alignment As BarItemLinkAlignment
        Public Property ItemClickFireMode As BarItemEventFireMode
        Public Property MergeType As BarMenuMerge
        Public Property Visibility As BarItemVisibility
        Public Property Glyph As Image
        Public Property LargeGlyph As Image
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property ItemAppearance As New BarItemAppearance

        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        ''' <summary>The control that shows the item on a ribbon or status bar.</summary>
        Friend Overridable Function CreateLinkControl() As Control
            ' The button carries only Caption and Name, so Glyph, LargeGlyph, ImageOptions,
            ' Appearance and Visibility have no effect on it, whereas DevExpress draws the item's
            ' image and hides an item whose Visibility is Never.
            Dim button As New Button With {.Text = Caption, .AutoSize = True, .Name = Name}
            AddHandler button.Click, Sub() PerformClick()
            Return button
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Public Property ButtonStyle As BarButtonStyle
    End Class

    ''' <summary>An item holding an editor; with a RepositoryItemCheckEdit it shows as a check box bound
    ''' to EditValue.</summary>
    Public Class BarEditItem
        Inherits BarItem
        Public Property Edit As RepositoryItem
        Public Property EditValue As Object
        Public Property CaptionAlignment As HorzAlignment
        Public Property EditorShowMode As EditorShowMode

        Friend Overrides Function CreateLinkControl() As Control
            ' Any editor other than a check editor appears only as its caption in a label, where
            ' DevExpress shows the editor itself in the bar.
            If Not TypeOf Edit Is RepositoryItemCheckEdit Then Return New Label With {.Text = Caption, .AutoSize = True}
            Dim box As New CheckBox With {.Text = Caption, .AutoSize = True, .Name = Name, .Checked = CBool(EditValue)}
            AddHandler box.CheckedChanged, Sub() EditValue = box.Checked
            Return box
        End Function
    End Class

    Public Class BarAppearances
        Public ReadOnly Property Bar As New AppearanceObject
        Public ReadOnly Property Dock As New AppearanceObject
        Public ReadOnly Property MainMenu As New AppearanceObject
        Public ReadOnly Property StatusBar As New AppearanceObject
        Public ReadOnly Property SubMenu As New SubMenuAppearances
    End Class

    Public Class SubMenuAppearances
        Public ReadOnly Property Menu As New AppearanceObject
        Public ReadOnly Property MenuBar As New AppearanceObject
        Public ReadOnly Property MenuCaption As New AppearanceObject
        Public ReadOnly Property SideStrip As New AppearanceObject
        Public ReadOnly Property SideStripNonRecent As New AppearanceObject
    End Class

    Public Class DockingAppearances
        Public ReadOnly Property ActiveTab As New AppearanceObject
        Public ReadOnly Property FloatFormCaption As New AppearanceObject
        Public ReadOnly Property FloatFormCaptionActive As New AppearanceObject
        Public ReadOnly Property HideContainer As New AppearanceObject
        Public ReadOnly Property HidePanelButton As New AppearanceObject
        Public ReadOnly Property HidePanelButtonActive As New AppearanceObject
        Public ReadOnly Property Panel As New AppearanceObject
        Public ReadOnly Property PanelCaption As New AppearanceObject
        Public ReadOnly Property PanelCaptionActive As New AppearanceObject
        Public ReadOnly Property Tabs As New AppearanceObject
    End Class

    Public Class RibbonAppearances
        Public ReadOnly Property FormCaption As New AppearanceObject
        Public ReadOnly Property Gallery As New GalleryAppearances
        Public ReadOnly Property Item As New AppearanceObject
        Public ReadOnly Property ItemDescription As New AppearanceObject
        Public ReadOnly Property ItemDescriptionDisabled As New AppearanceObject
        Public ReadOnly Property ItemDisabled As New AppearanceObject
        Public ReadOnly Property PageCategory As New AppearanceObject
        Public ReadOnly Property PageGroupCaption As New AppearanceObject
        Public ReadOnly Property PageHeader As New AppearanceObject
    End Class

    Public Class GalleryAppearances
        Public ReadOnly Property FilterPanelCaption As New AppearanceObject
        Public ReadOnly Property GroupCaption As New AppearanceObject
        Public ReadOnly Property ItemCaption As New AppearanceObject
        Public ReadOnly Property ItemDescription As New AppearanceObject
    End Class

    Public Class BarProperties
        Public Property MenuAnimationType As AnimationType
        Public Property DefaultGlyphSize As Size
        Public Property DefaultLargeGlyphSize As Size
    End Class

    Public Class BarAndDockingController
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property AppearancesBar As New BarAppearances
        Public ReadOnly Property AppearancesDocking As New DockingAppearances
        Public ReadOnly Property AppearancesRibbon As New RibbonAppearances
        Public ReadOnly Property PropertiesBar As New BarProperties

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class DefaultBarAndDockingController
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Controller As New BarAndDockingController
    End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon
    Public Enum RibbonControlStyle
        [Default]
        Office2007
        Office2010
    End Enum
    Public Enum RibbonMdiMergeStyle
        [Default]
        Always
        Never
    End Enum
    Public Enum RibbonPageCategoryAlignment
        [Default]
        Left
        Right
    End Enum
    Public Enum RibbonQuickAccessToolbarLocation
        [Default]
        Above
        Below
        Hidden
    End Enum
    Public Enum ShowPageHeadersMode
        [Default]
        Show
        Hide
    End Enum

    Public Class RibbonForm
        Inherits XtraEditors.XtraForm
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

    Public Class RibbonPageGroup
        Inherits Component
        Public Property Name As String
        Public Property Text As String
        Public ReadOnly Property ItemLinks As New List(Of BarItem)
    End Class

    Public Class RibbonPage
        Inherits Component
        Public Property Name As String
        Public Property Text As String
        Public Property ImageAlign As HorzAlignment
        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)
    End Class

    ''' <summary>Shows the item links of every page, group by group, when its initialization ends.</summary>
    Public Class RibbonControl
        Inherits FlowLayoutPanel
        Implements ISupportInitialize

        Public Sub New()
            Dock = DockStyle.Top
            AutoSize = True
        End Sub

        Public Property ApplicationButtonText As String
        Public Property ButtonGroupsVertAlign As VertAlignment
        Public Property ItemsVertAlign As VertAlignment
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property Items As New List(Of BarItem)
        Public Property MaxItemId As Integer
        Public Property MdiMergeStyle As RibbonMdiMergeStyle
        Public Property PageCategoryAlignment As RibbonPageCategoryAlignment
        Public ReadOnly Property Pages As New List(Of RibbonPage)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public Property RibbonStyle As RibbonControlStyle
        Public Property SelectedPage As RibbonPage
        Public Property ShowExpandCollapseButton As DefaultBoolean
        Public Property ShowPageHeadersMode As ShowPageHeadersMode
        Public Property StatusBar As RibbonStatusBar
        Public Property ToolbarLocation As RibbonQuickAccessToolbarLocation

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' Links are laid out once, here, from whatever Pages and StatusBar hold at that
            ' moment, so links added later do not appear, and the items of every page stand side
            ' by side; the DevExpress ribbon instead follows later changes and shows only the
            ' selected page's groups under page tabs.
            Controls.Clear()
            For Each page As RibbonPage In Pages
                For Each group As RibbonPageGroup In page.Groups
                    For Each item As BarItem In group.ItemLinks
                        Controls.Add(item.CreateLinkControl())
                    Next
                Next
            Next
            ' A RibbonStatusBar is filled only from here, so its links show only when it is this
            ' ribbon's StatusBar by the time EndInit runs, unlike DevExpress, where the status bar
            ' shows its own links.
            If StatusBar IsNot Nothing Then
                StatusBar.Controls.Clear()
                For Each item As BarItem In StatusBar.ItemLinks
                    StatusBar.Controls.Add(item.CreateLinkControl())
                Next
            End If
        End Sub
    End Class

    Public Class RibbonStatusBar
        Inherits FlowLayoutPanel

        Public Sub New()
            Dock = DockStyle.Bottom
            AutoSize = True
        End Sub

        Public Property Ribbon As RibbonControl
        Public ReadOnly Property ItemLinks As New List(Of BarItem)
    End Class
End Namespace

Namespace DevExpress.XtraTab
    Public Enum ClosePageButtonShowMode
        [Default]
        InAllTabPageHeaders
        InActiveTabPageHeader
    End Enum
    Public Enum TabButtonShowMode
        [Default]
        Always
        Never
        WhenNeeded
    End Enum
    <Flags>
    Public Enum TabButtons
        None = 0
        Prev = 1
        [Next] = 2
        Close = 4
        [Default] = 8
    End Enum
    Public Enum TabHeaderLocation
        Top
        Left
        Right
        Bottom
    End Enum
    Public Enum TabOrientation
        [Default]
        Horizontal
        Vertical
    End Enum
    Public Enum TabPageImagePosition
        Near
        Far
        Center
        None
    End Enum
End Namespace

Namespace DevExpress.XtraTabbedMdi
    Public Enum SetNextMdiChildMode
        [Default]
        TabControl
        Windows
    End Enum

    Public Class TabPageAppearances
        Public ReadOnly Property Header As New AppearanceObject
        Public ReadOnly Property HeaderActive As New AppearanceObject
        Public ReadOnly Property HeaderDisabled As New AppearanceObject
        Public ReadOnly Property HeaderHotTracked As New AppearanceObject
        Public ReadOnly Property PageClient As New AppearanceObject
    End Class

    ''' <summary>The MDI children of MdiParent stay plain MDI windows here.</summary>
    Public Class XtraTabbedMdiManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property MdiParent As Form
        Public Property AllowDragDrop As DefaultBoolean
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearancePage As New TabPageAppearances
        Public Property BorderStyle As XtraEditors.Controls.BorderStyles
        Public Property BorderStylePage As XtraEditors.Controls.BorderStyles
        Public Property ClosePageButtonShowMode As XtraTab.ClosePageButtonShowMode
        Public Property FloatOnDoubleClick As DefaultBoolean
        Public Property FloatOnDrag As DefaultBoolean
        Public Property HeaderAutoFill As DefaultBoolean
        Public Property HeaderButtons As XtraTab.TabButtons
        Public Property HeaderButtonsShowMode As XtraTab.TabButtonShowMode
        Public Property HeaderLocation As XtraTab.TabHeaderLocation
        Public Property HeaderOrientation As XtraTab.TabOrientation
        Public Property MultiLine As DefaultBoolean
        Public Property PageImagePosition As XtraTab.TabPageImagePosition
        Public Property SetNextMdiChildMode As SetNextMdiChildMode
        Public Property ShowHeaderFocus As DefaultBoolean
        Public Property ShowToolTips As DefaultBoolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
