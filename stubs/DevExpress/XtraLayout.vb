' Stand-in for DevExpress.XtraLayout: controls stay where the designer puts them, and each item's
' text is drawn beside its control.
Namespace DevExpress.XtraLayout.Utils
    Public Structure Padding
        Public Sub New(ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
        Public Left, Right, Top, Bottom As Integer
    End Structure

    Public Enum LayoutVisibility
        Always
        Never
        OnlyInCustomization
        OnlyInRuntime
    End Enum
End Namespace

Namespace DevExpress.XtraLayout
    Public Enum SizeConstraintsType
        [Default]
        Custom
        SupportHorzAlignment
        SupportVertAlignment
    End Enum

    Public MustInherit Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Private mText As String = ""
        Private mTextVisible As Boolean
        Private mVisibility As Utils.LayoutVisibility

        Public Property Name As String = ""
        Public Property CustomizationFormText As String = ""
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property Location As Point
        Public Property Size As Size
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property Padding As Utils.Padding
        Public Property Spacing As Utils.Padding
        Public Property ControlAlignment As ContentAlignment
        Public Property TextLocation As DevExpress.Utils.Locations
        Public Property TextSize As Size
        Public Property TextToControlDistance As Integer = 5
        Friend Property Parent As LayoutControlGroup

        Protected Sub New(ByVal textVisible As Boolean)
            mTextVisible = textVisible
        End Sub

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(ByVal value As String)
                mText = value
                Repaint()
            End Set
        End Property

        Public Property TextVisible As Boolean
            Get
                Return mTextVisible
            End Get
            Set(ByVal value As Boolean)
                mTextVisible = value
                Repaint()
            End Set
        End Property

        Public Property Visibility As Utils.LayoutVisibility
            Get
                Return mVisibility
            End Get
            Set(ByVal value As Utils.LayoutVisibility)
                mVisibility = value
                ShowControl()
                Repaint()
            End Set
        End Property

        Friend Overridable Sub ShowControl()
        End Sub

        ''' <summary>The layout control whose root holds this item.</summary>
        Friend Overridable Function Owner() As LayoutControl
            Return If(Parent Is Nothing, Nothing, Parent.Owner())
        End Function

        Private Sub Repaint()
            Dim layout As LayoutControl = Owner()
            If layout IsNot Nothing Then layout.Invalidate()
        End Sub

        Friend Overridable Sub PaintText(ByVal g As Graphics, ByVal layout As LayoutControl)
            If Not mTextVisible OrElse mVisibility = Utils.LayoutVisibility.Never OrElse mText = "" Then Return
            TextRenderer.DrawText(g, mText, layout.Font, Location, layout.ForeColor)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Private mControl As Control
        Public Sub New()
            MyBase.New(True)
        End Sub

        Public Property Control As Control
            Get
                Return mControl
            End Get
            Set(ByVal value As Control)
                mControl = value
                ShowControl()
            End Set
        End Property

        Friend Overrides Sub ShowControl()
            ' Only Never hides the control here, so OnlyInCustomization leaves it shown at run
            ' time, while DevExpress hides such an item outside customization mode.
            If mControl IsNot Nothing Then mControl.Visible = Visibility <> Utils.LayoutVisibility.Never
        End Sub

        Friend Overrides Function Owner() As LayoutControl
            If mControl IsNot Nothing AndAlso TypeOf mControl.Parent Is LayoutControl Then Return CType(mControl.Parent, LayoutControl)
            Return MyBase.Owner()
        End Function

        ''' <summary>The text stands left of the control, or above it.</summary>
        Friend Overrides Sub PaintText(ByVal g As Graphics, ByVal layout As LayoutControl)
            If mControl Is Nothing OrElse Not TextVisible OrElse Visibility = Utils.LayoutVisibility.Never OrElse Text = "" Then Return
            Dim measured As Size = TextRenderer.MeasureText(Text, layout.Font)
            Dim where As Point
            ' Any TextLocation other than Top is drawn left of the control, while DevExpress also
            ' puts the text right of or below the control for Right and Bottom.
            If TextLocation = DevExpress.Utils.Locations.Top Then
                where = New Point(mControl.Left, mControl.Top - measured.Height - 2)
            Else
                where = New Point(Math.Max(0, mControl.Left - Math.Max(TextSize.Width, measured.Width) - TextToControlDistance), mControl.Top + (mControl.Height - measured.Height) \ 2)
            End If
            TextRenderer.DrawText(g, Text, layout.Font, where, layout.ForeColor)
        End Sub
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
        Public Sub New()
            MyBase.New(False)
        End Sub
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Friend Layout As LayoutControl
        Public Sub New()
            MyBase.New(True)
        End Sub
        Public Property AllowCustomizeChildren As Boolean = True
        Public ReadOnly Property Items As New GroupItems(Me)

        Friend Overrides Function Owner() As LayoutControl
            Return If(Layout, MyBase.Owner())
        End Function

        Friend Overrides Sub PaintText(ByVal g As Graphics, ByVal layout As LayoutControl)
            For Each item As BaseLayoutItem In Items
                item.PaintText(g, layout)
            Next
        End Sub

        Public Class GroupItems
            Inherits List(Of BaseLayoutItem)
            Private ReadOnly mGroup As LayoutControlGroup
            Friend Sub New(ByVal group As LayoutControlGroup)
                mGroup = group
            End Sub
            Public Overloads Sub AddRange(ByVal items() As BaseLayoutItem)
                For Each item As BaseLayoutItem In items
                    item.Parent = mGroup
                    Add(item)
                Next
            End Sub
        End Class
    End Class

    Public Class LayoutAppearance
        Public ReadOnly Property DisabledLayoutGroupCaption As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property DisabledLayoutItem As New DevExpress.Utils.AppearanceObject
    End Class

    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize
        Private mRoot As LayoutControlGroup

        Public Property AllowCustomizationMenu As Boolean = True
        Public ReadOnly Property Appearance As New LayoutAppearance

        Public Property Root As LayoutControlGroup
            Get
                Return mRoot
            End Get
            Set(ByVal value As LayoutControlGroup)
                mRoot = value
                If value IsNot Nothing Then value.Layout = Me
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If mRoot IsNot Nothing Then mRoot.PaintText(e.Graphics, Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTab
    Public Class PageAppearance
        Public ReadOnly Property PageClient As New DevExpress.Utils.AppearanceObject
    End Class

    Public Class XtraTabPage
        Inherits TabPage
        Public ReadOnly Property Appearance As New PageAppearance

        ''' <summary>Paints the page at once, so its Paint handlers run before this returns.</summary>
        Public Shadows Sub Update()
            ' Unlike Control.Update, which repaints only a region already invalidated, this calls
            ' OnPaint for the whole client area every time, even when nothing is invalid.
            Using g As Graphics = CreateGraphics()
                OnPaint(New PaintEventArgs(g, ClientRectangle))
            End Using
        End Sub

        ''' <summary>A page taken out of its tab control paints no more.</summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            If Parent IsNot Nothing Then MyBase.OnPaint(e)
        End Sub
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return CType(SelectedTab, XtraTabPage)
            End Get
            Set(ByVal value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Integer)
                SelectedIndex = value
            End Set
        End Property

        ''' <summary>The page that shows after a change of page or a removal paints, as a DevExpress page does when shown.</summary>
        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If SelectedTab IsNot Nothing Then SelectedTab.Invalidate()
        End Sub

        ''' <summary>Mono moves the selection only after a page is removed, and leaves hidden a page that takes the selected place.</summary>
        Protected Overrides Sub OnControlRemoved(ByVal e As ControlEventArgs)
            MyBase.OnControlRemoved(e)
            If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf ShowSelectedPage))
        End Sub

        Private Sub ShowSelectedPage()
            If SelectedTab Is Nothing Then Return
            SelectedTab.Show()
            SelectedTab.Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
