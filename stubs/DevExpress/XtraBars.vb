' Stand-in for DevExpress (DevExpress.XtraBars: ribbon, status bar, docking, navigation) written for GartaVan: only what its files use.
Namespace XtraBars

    Public Enum BarItemVisibility
        Always
        Never
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Left
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class BarImageUri
        Public Property Uri As String
    End Class

    Public Class BarItemImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
        Public Property SvgImage As Utils.Svg.SvgImage
        Public ReadOnly Property ImageUri As New BarImageUri
    End Class

    ''' <summary>A command shown through links on ribbon groups and status bars.</summary>
    Public Class BarItem
        Inherits Component
        Private _caption As String = ""
        Private _visibility As BarItemVisibility = BarItemVisibility.Always

        Public Event ItemClick(sender As Object, e As ItemClickEventArgs)
        ''' <summary>Raised when the caption, visibility or normal appearance changes, so links show it again.</summary>
        Friend Event Changed As EventHandler

        Public Property Id As Integer
        Public Property Name As String
        Public Property Alignment As BarItemLinkAlignment
        Public Property RibbonStyle As Ribbon.RibbonItemStyles
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        Public ReadOnly Property ItemAppearance As New Utils.StateAppearances

        Public Sub New()
            AddHandler ItemAppearance.Normal.Changed, Sub() RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarStaticItem
        Inherits BarItem
    End Class

    Public Class BarHeaderItem
        Inherits BarItem
    End Class

    Public Class SkinRibbonGalleryBarItem
        Inherits BarItem
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
    End Class

End Namespace

Namespace XtraBars.Ribbon

    Public Enum RibbonItemStyles
        [Default]
        Large
        SmallWithText
        SmallWithoutText
    End Enum

    Public Enum RibbonMdiMergeStyle
        [Default]
        Always
    End Enum

    Public Enum RibbonControlStyle
        [Default]
        MacOffice
    End Enum

    Public Enum RibbonQuickAccessToolbarLocation
        [Default]
        Hidden
    End Enum

    Public Class RibbonForm
        Inherits XtraEditors.XtraForm
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

    Public Class RibbonOptionsTouch
        Public Property ShowTouchUISelectorInQAT As Boolean
        Public Property ShowTouchUISelectorVisibilityItemInQATMenu As Boolean
    End Class

    Public Class RibbonPage
        Inherits Component
        Public ReadOnly Property Appearance As New Utils.AppearanceObject
        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)
        Public Property Name As String
        Public Property Text As String
    End Class

    Public Class RibbonPageGroup
        Inherits Component
        Public Property AllowTextClipping As Boolean
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        Public ReadOnly Property ItemLinks As New List(Of BarItem)
        Public Property Name As String
        Public Property Text As String
    End Class

    ''' <summary>Docked at the top of its form: a tab for each page, and in it a button for each
    ''' item linked to the page's groups. A button click raises the item's ItemClick.</summary>
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}

        Public ReadOnly Property ExpandCollapseItem As BarItem = New BarButtonItem
        Public ReadOnly Property SearchEditItem As BarItem = New BarButtonItem
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property Pages As New List(Of RibbonPage)
        Public ReadOnly Property OptionsTouch As New RibbonOptionsTouch
        Public Property MaxItemId As Integer
        Public Property MdiMergeStyle As RibbonMdiMergeStyle
        Public Property RibbonStyle As RibbonControlStyle
        Public Property ShowApplicationButton As Utils.DefaultBoolean
        Public Property StatusBar As RibbonStatusBar
        Public Property ToolbarLocation As RibbonQuickAccessToolbarLocation

        Public Sub New()
            Dock = DockStyle.Top
            Controls.Add(tabs)
        End Sub

        ''' <summary>
        ''' Tabs and buttons are built once, from the pages, groups and links present when the
        ''' handle is created; later changes to them, or to an item's Caption or Visibility, show
        ''' nothing here, unlike DevExpress, whose ribbon updates as they change.
        ''' </summary>
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            tabs.TabPages.Clear()
            For Each page In Pages
                Dim tab As New TabPage(page.Text)
                Dim strip As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}
                For Each group In page.Groups
                    Dim box As New GroupBox With {.Text = group.Text, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
                    Dim row As New FlowLayoutPanel With {.Location = New Point(4, 18), .AutoSize = True, .WrapContents = False}
                    For Each item In group.ItemLinks.Where(Function(i) i.Visibility = BarItemVisibility.Always)
                        ' Every item becomes the same text-only button: RibbonStyle and
                        ' ImageOptions are ignored, and a BarSubItem only raises its own ItemClick
                        ' instead of opening a menu of its links as in DevExpress.
                        Dim button As New Button With {.Text = item.Caption, .AutoSize = True, .UseMnemonic = False}
                        AddHandler button.Click, Sub() item.PerformClick()
                        row.Controls.Add(button)
                    Next
                    box.Controls.Add(row)
                    strip.Controls.Add(box)
                Next
                tab.Controls.Add(strip)
                tabs.TabPages.Add(tab)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Docked at the bottom of its form: the caption of each linked item whose Visibility is Always,
    ''' in the item's normal font and colour, kept up to date as they change.</summary>
    Public Class RibbonStatusBar
        Inherits Control
        Private ReadOnly labels As New Dictionary(Of BarItem, Label)
        Private ReadOnly strip As New FlowLayoutPanel With {.Dock = DockStyle.Fill}

        Public ReadOnly Property ItemLinks As New List(Of BarItem)
        Public Property Ribbon As RibbonControl

        Public Sub New()
            Dock = DockStyle.Bottom
            Controls.Add(strip)
        End Sub

        ''' <summary>
        ''' Only items already in ItemLinks when the handle is created get a label; items added
        ''' later are never shown, unlike DevExpress.
        ''' </summary>
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            For Each item In ItemLinks.Where(Function(i) Not labels.ContainsKey(i))
                labels.Add(item, New Label With {.AutoSize = True, .UseMnemonic = False, .Margin = New Padding(6)})
                strip.Controls.Add(labels(item))
                AddHandler item.Changed, AddressOf ShowItem
                ShowItem(item, EventArgs.Empty)
            Next
        End Sub

        Private Sub ShowItem(sender As Object, e As EventArgs)
            Dim item = DirectCast(sender, BarItem)
            Dim look = item.ItemAppearance.Normal
            With labels(item)
                .Text = item.Caption
                ' Font and ForeColor of the normal appearance are applied to the label, but its
                ' BackColor is not, unlike DevExpress.
                .Font = If(look.Font, Font)
                .ForeColor = If(look.ForeColor.IsEmpty, ForeColor, look.ForeColor)
                .Visible = item.Visibility = BarItemVisibility.Always
            End With
        End Sub
    End Class

End Namespace

Namespace XtraBars.Docking

    Public Enum DockingStyle
        Float
        Top
        Bottom
        Left
        Right
        Fill
    End Enum

    Public Enum DockVisibility
        Visible
        Hidden
    End Enum

    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize
        Public Property Form As ContainerControl
        Public ReadOnly Property HiddenPanels As New List(Of DockPanel)
        Public ReadOnly Property TopZIndexControls As New List(Of String)

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class DockPanel
        Inherits Panel
        ''' <summary>
        ''' Dock and Visibility are only stored in this stub: the panel is neither docked to a form
        ''' side nor hidden, unlike DevExpress.
        ''' </summary>
        Public Shadows Property Dock As DockingStyle
        Public Property ID As Guid
        Public Property OriginalSize As Size
        Public Property SavedDock As DockingStyle
        Public Property SavedIndex As Integer
        Public Property Visibility As DockVisibility
    End Class

    Public Class ControlContainer
        Inherits Panel
    End Class

End Namespace

Namespace XtraBars.Docking2010

    ''' <summary>Keeps the windows of an MDI parent inside it.</summary>
    Public Class DocumentManager
        Inherits Component
        Implements ISupportInitialize
        Private _mdiParent As Form

        Public Property RibbonAndBarsMergeStyle As Views.RibbonAndBarsMergeStyle
        ''' <summary>
        ''' View is only stored, so child forms appear as ordinary MDI windows rather than as the
        ''' tabs a DevExpress TabbedView shows.
        ''' </summary>
        Public Property View As Views.BaseView
        Public ReadOnly Property ViewCollection As New List(Of Views.BaseView)

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property MdiParent As Form
            Get
                Return _mdiParent
            End Get
            Set(value As Form)
                _mdiParent = value
                If value IsNot Nothing Then value.IsMdiContainer = True
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace XtraBars.Docking2010.Views

    Public Enum RibbonAndBarsMergeStyle
        [Default]
        Always
    End Enum

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New Utils.AppearanceObject

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace XtraBars.Docking2010.Views.Tabbed

    Public Class TabbedView
        Inherits BaseView

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

End Namespace

Namespace XtraBars.Navigation

    Public Enum ElementStyle
        Group
        Item
    End Enum

    Public Enum HeaderElementType
        Image
        Text
        HeaderControl
        ContextButtons
    End Enum

    Public Class HeaderElementInfo
        Public ReadOnly Property ElementType As HeaderElementType

        Public Sub New(elementType As HeaderElementType)
            Me.ElementType = elementType
        End Sub
    End Class

    ''' <summary>
    ''' Nothing is drawn for Elements in this stub, unlike DevExpress, which shows them as an
    ''' expandable list.
    ''' </summary>
    Public Class AccordionControl
        Inherits Control
        Implements ISupportInitialize
        Public Property AllowItemSelection As Boolean
        Public ReadOnly Property Elements As New List(Of AccordionControlElement)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class AccordionControlElement
        Inherits Component
        Public ReadOnly Property Appearance As New Utils.StateAppearances
        Public ReadOnly Property Elements As New List(Of AccordionControlElement)
        Public ReadOnly Property HeaderTemplate As New List(Of HeaderElementInfo)
        Public Property Expanded As Boolean
        Public Property HeaderVisible As Boolean = True
        Public Property Name As String
        Public Property Style As ElementStyle
        Public Property Text As String
        Public Property Visible As Boolean = True
    End Class

End Namespace
