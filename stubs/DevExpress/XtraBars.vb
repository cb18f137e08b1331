' Stand-in for DevExpress.XtraBars and DevExpress.XtraBars.Ribbon: bar items shown as tool strip
' buttons and menu items, only the members that My POS uses.
Namespace DevExpress.XtraBars
    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Enum BarButtonStyle
        [Default]
        DropDown
        Check
    End Enum

    Public Enum BarLinkUserDefines
        None
        PaintStyle
    End Enum

    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionGlyph
        CaptionInMenu
    End Enum

    Public Class BarItemLink
        Friend Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Class BarItemLinkCollection
        Inherits List(Of BarItemLink)
        Public Overloads Function Add(ByVal item As BarItem) As BarItemLink
            Dim link As New BarItemLink(item)
            MyBase.Add(link)
            Return link
        End Function
    End Class

    Public Class LinkPersistInfo
        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(ByVal userDefine As BarLinkUserDefines, ByVal item As BarItem, ByVal paintStyle As BarItemPaintStyle)
            ' The stub ignores userDefine and paintStyle, so the link keeps no paint style,
            ' whereas DevExpress gives the link the paint style passed here.
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Class LinksInfo
        Private ReadOnly mLinks As BarItemLinkCollection
        Friend Sub New(ByVal links As BarItemLinkCollection)
            mLinks = links
        End Sub
        Public Sub AddRange(ByVal infos() As LinkPersistInfo)
            For Each info As LinkPersistInfo In infos
                mLinks.Add(info.Item)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' A command shown by every tool strip item made for it; Caption, Enabled and Checked show on
    ''' all of them at once, and a click on any raises ItemClick.
    ''' </summary>
    Public Class BarItem
        Inherits Component
        Private mCaption As String = ""
        Private mEnabled As Boolean = True
        Friend ReadOnly Shown As New List(Of ToolStripItem)

        Public Event ItemClick As ItemClickEventHandler

        Public Property Name As String = ""
        Public Property Id As Integer
        ''' <summary>
        ''' Stored only: strip items get no image, whereas DevExpress draws the glyph at this index
        ''' from the ribbon's Images.
        ''' </summary>
        Public Property ImageIndex As Integer = -1
        Public Property Description As String = ""
        Public Property SuperTip As Utils.SuperToolTip

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = value
                For Each t As ToolStripItem In Shown
                    t.Text = value
                Next
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(ByVal value As Boolean)
                mEnabled = value
                For Each t As ToolStripItem In Shown
                    t.Enabled = value
                Next
            End Set
        End Property

        Public Overridable Sub PerformClick()
            If mEnabled Then RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        ''' <summary>The links a drop-down of this item shows; Nothing when it has none.</summary>
        Friend Overridable Function DropDownLinks() As BarItemLinkCollection
            Return Nothing
        End Function

        Friend Overridable Function CreateStripItem(ByVal onToolbar As Boolean) As ToolStripItem
            Dim t As ToolStripItem
            Dim links As BarItemLinkCollection = DropDownLinks()
            If links Is Nothing Then
                t = If(onToolbar, CType(New ToolStripButton, ToolStripItem), New ToolStripMenuItem)
                AddHandler t.Click, Sub() PerformClick()
            Else
                ' Items with a drop-down get no Click handler, so they never raise ItemClick; in
                ' DevExpress a button whose ActAsDropDown is False still raises ItemClick from its
                ' main part.
                Dim d As ToolStripDropDownItem = If(onToolbar, CType(New ToolStripDropDownButton, ToolStripDropDownItem), New ToolStripMenuItem)
                FillMenu(d.DropDownItems, links)
                AddHandler d.DropDownOpening, Sub() FillMenu(d.DropDownItems, DropDownLinks())
                t = d
            End If
            t.Text = mCaption
            t.Enabled = mEnabled
            t.Name = Name
            t.Tag = Me
            ' The tooltip text is copied once, so a SuperTip set later never reaches this strip
            ' item and tooltip images are dropped, unlike DevExpress, which shows the SuperToolTip
            ' as it is set.
            If SuperTip IsNot Nothing Then t.ToolTipText = SuperTip.ToString()
            Shown.Add(t)
            Return t
        End Function

        ''' <summary>Rebuilds a menu from links, so items added later show too.</summary>
        Friend Shared Sub FillMenu(ByVal items As ToolStripItemCollection, ByVal links As BarItemLinkCollection)
            For Each old As ToolStripItem In items
                CType(old.Tag, BarItem).Shown.Remove(old)
            Next
            items.Clear()
            For Each link As BarItemLink In links
                items.Add(link.Item.CreateStripItem(False))
            Next
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Public Property ActAsDropDown As Boolean
        ''' <summary>
        ''' The Check style is ignored, so the button is never held down, unlike DevExpress.
        ''' </summary>
        Public Property ButtonStyle As BarButtonStyle
        Public Property DropDownControl As PopupMenu
        Friend Overrides Function DropDownLinks() As BarItemLinkCollection
            Return If(DropDownControl Is Nothing, Nothing, DropDownControl.ItemLinks)
        End Function
    End Class

    Public Class BarCheckItem
        Inherits BarItem
        Private mChecked As Boolean
        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(ByVal value As Boolean)
                mChecked = value
                For Each t As ToolStripItem In Shown
                    If TypeOf t Is ToolStripMenuItem Then CType(t, ToolStripMenuItem).Checked = value
                    If TypeOf t Is ToolStripButton Then CType(t, ToolStripButton).Checked = value
                Next
            End Set
        End Property
        ''' <summary>A click toggles the check before ItemClick is raised.</summary>
        Public Overrides Sub PerformClick()
            If Not Enabled Then Return
            Checked = Not Checked
            MyBase.PerformClick()
        End Sub
        Friend Overrides Function CreateStripItem(ByVal onToolbar As Boolean) As ToolStripItem
            Dim t As ToolStripItem = MyBase.CreateStripItem(onToolbar)
            Checked = mChecked
            Return t
        End Function
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        Public Property TextAlignment As StringAlignment
    End Class

    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public ReadOnly Property LinksPersistInfo As LinksInfo
            Get
                Return New LinksInfo(ItemLinks)
            End Get
        End Property
        Public Function AddItem(ByVal item As BarItem) As BarItemLink
            Return ItemLinks.Add(item)
        End Function
        Friend Overrides Function DropDownLinks() As BarItemLinkCollection
            Return ItemLinks
        End Function
    End Class

    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public Property Name As String = ""
        Public Property Ribbon As Ribbon.RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon
    Public Enum RibbonQuickAccessToolbarLocation
        [Default]
        Above
        Below
        Hidden
    End Enum

    Public Class RibbonQuickAccessToolbar
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    Public Class ApplicationMenu
        Inherits PopupMenu
        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        Public Property BottomPaneControlContainer As Control
        Public Property RightPaneControlContainer As Control
    End Class

    ''' <summary>
    ''' Sits at the top of its form: the application button opens the application menu, then the
    ''' toolbar's item links follow as buttons.
    ''' </summary>
    Public Class RibbonControl
        Inherits ToolStrip
        Implements ISupportInitialize
        Private mCaption As String = ""

        Public Sub New()
            MyBase.New(New ToolStripItem() {})
            Dock = DockStyle.Top
            GripStyle = ToolStripGripStyle.Hidden
        End Sub

        Public Property ApplicationButtonDropDownControl As PopupMenu
        Public Property ApplicationIcon As Bitmap
        Public Property Images As Object
        Public Property MaxItemId As Integer
        Public Property StatusBar As RibbonStatusBar
        Public Property ToolbarLocation As RibbonQuickAccessToolbarLocation
        Public Property ToolTipController As Utils.ToolTipController
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        Public Shadows ReadOnly Property Items As New List(Of BarItem)

        ''' <summary>The title of the form the ribbon sits on.</summary>
        Public Property ApplicationCaption As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = value
                If FindForm() IsNot Nothing Then FindForm().Text = value
            End Set
        End Property

        Private Sub BuildButtons()
            MyBase.Items.Clear()
            If ApplicationButtonDropDownControl IsNot Nothing Then
                Dim appButton As New ToolStripDropDownButton(If(mCaption = "", "Menu", mCaption))
                appButton.Name = "ApplicationButton"
                BarItem.FillMenu(appButton.DropDownItems, ApplicationButtonDropDownControl.ItemLinks)
                MyBase.Items.Add(appButton)
            End If
            ' Default, Above and Below all put the toolbar's buttons on this one strip, whereas
            ' DevExpress places the quick access toolbar above or below the ribbon.
            If ToolbarLocation <> RibbonQuickAccessToolbarLocation.Hidden Then
                For Each link As BarItemLink In Toolbar.ItemLinks
                    MyBase.Items.Add(link.Item.CreateStripItem(True))
                Next
            End If
            Visible = MyBase.Items.Count > 0
        End Sub

        ''' <summary>
        ''' The buttons are built once, when the control is created, so links added afterwards to
        ''' the toolbar or to the application menu's top level are not shown; DevExpress shows them
        ''' at once.
        ''' </summary>
        Protected Overrides Sub OnCreateControl()
            BuildButtons()
            MyBase.OnCreateControl()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Shows the captions of its items at the bottom of the form.</summary>
    Public Class RibbonStatusBar
        Inherits StatusStrip
        Public Property Ribbon As RibbonControl
        Public ReadOnly Property ItemLinks As New StatusLinks(Me)

        Public Class StatusLinks
            Inherits BarItemLinkCollection
            Private ReadOnly mBar As RibbonStatusBar
            Friend Sub New(ByVal bar As RibbonStatusBar)
                mBar = bar
            End Sub
            Public Overloads Function Add(ByVal item As BarItem) As BarItemLink
                ' A status label takes no clicks, so an item placed in the status bar never raises
                ' ItemClick, unlike DevExpress.
                Dim label As New ToolStripStatusLabel(item.Caption)
                label.Tag = item
                item.Shown.Add(label)
                mBar.Items.Add(label)
                Return MyBase.Add(item)
            End Function
        End Class
    End Class

    Public Class RibbonForm
        Inherits Form
        Private mRibbon As RibbonControl

        Public Property StatusBar As RibbonStatusBar
        Public ReadOnly Property Appearance As New Utils.AppearanceObject

        Public Property Ribbon As RibbonControl
            Get
                Return mRibbon
            End Get
            Set(ByVal value As RibbonControl)
                mRibbon = value
            End Set
        End Property

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            If mRibbon IsNot Nothing AndAlso mRibbon.ApplicationCaption <> "" Then Text = mRibbon.ApplicationCaption
            LookAndFeel.UserLookAndFeel.ApplySkin(Me)
            MyBase.OnLoad(e)
        End Sub
    End Class
End Namespace
