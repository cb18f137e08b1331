' Stand-in for DevExpress.Utils, DevExpress.LookAndFeel and DevExpress.Skins: only the types and
' members that My POS uses, built on System.Windows.Forms.
Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum Locations
        [Default]
        Left
        Top
        Right
        Bottom
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType
    End Class

    Public Class AppearanceOptions
        Public Property UseImage As Boolean
        Public Property UseFont As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
    End Class

    Public Class AppearanceObject
        Public Property Image As Image
        Public Property Font As Font
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
    End Class

    Public Class BaseToolTipItem
        Public Property Text As String = ""
        Public Property LeftIndent As Integer
    End Class

    Public Class ToolTipTitleItem
        Inherits BaseToolTipItem
    End Class

    Public Class ToolTipItem
        Inherits BaseToolTipItem
        Public Property Image As Image
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    ''' <summary>Title and text items, shown joined as a plain tooltip.</summary>
    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)
        Public Overrides Function ToString() As String
            Dim texts As New List(Of String)
            For Each item As BaseToolTipItem In Items
                If item.Text <> "" Then texts.Add(item.Text)
            Next
            Return String.Join(vbCrLf, texts.ToArray())
        End Function
    End Class

    Public Class ToolTipController
    End Class

    Public Class DefaultToolTipController
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public ReadOnly Property DefaultController As New ToolTipController
        ''' <summary>
        ''' Empty body: the control and value are ignored, so tooltips stay plain text, whereas
        ''' DevExpress lets that control's tooltips use HTML tags.
        ''' </summary>
        Public Sub SetAllowHtmlText(ByVal control As Control, ByVal value As DefaultBoolean)
        End Sub
    End Class

    Public Class ImageCollectionStreamer
    End Class

    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public Property ImageStream As ImageCollectionStreamer
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A shared tooltip for the stand-in's controls.</summary>
    Friend Module ToolTips
        Friend ReadOnly Tips As New ToolTip
    End Module
End Namespace

Namespace DevExpress.Skins
    Public Class SkinContainer
        Friend Sub New(ByVal name As String, ByVal back As Color)
            SkinName = name
            BackColor = back
        End Sub
        Public ReadOnly Property SkinName As String
        Friend ReadOnly Property BackColor As Color
    End Class

    Public Class SkinManager
        Public Shared ReadOnly Property [Default] As New SkinManager
        Public ReadOnly Property Skins As New List(Of SkinContainer) From {
            New SkinContainer("Black", Color.DarkGray),
            New SkinContainer("Blue", Color.FromArgb(213, 228, 242)),
            New SkinContainer("Caramel", Color.FromArgb(239, 226, 199)),
            New SkinContainer("Lilian", Color.FromArgb(236, 236, 244))}
        ''' <summary>Skin libraries hold no skins this stand-in can read.</summary>
        Public Sub RegisterAssembly(ByVal skinAssembly As System.Reflection.Assembly)
        End Sub
        Friend Function GetSkin(ByVal name As String) As SkinContainer
            For Each skin As SkinContainer In Skins
                If skin.SkinName = name Then Return skin
            Next
            Return Nothing
        End Function
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True

        ''' <summary>Makes the named skin current and paints the open forms in its colours.</summary>
        Public Sub SetSkinStyle(ByVal skinName As String)
            Me.SkinName = skinName
            ' On any instance but Default the new name is only stored, because ApplySkin reads
            ' Default's skin name, so the forms keep the default skin's colour; in DevExpress the
            ' call restyles the control that owns this look and feel.
            For Each f As Form In Application.OpenForms
                ApplySkin(f)
            Next
        End Sub

        Friend Shared Sub ApplySkin(ByVal f As Form)
            Dim skin As Skins.SkinContainer = Skins.SkinManager.Default.GetSkin([Default].SkinName)
            If skin Is Nothing Then Return
            ' Only the form background changes, whereas a DevExpress skin restyles every skinned
            ' control on the form.
            f.BackColor = skin.BackColor
        End Sub
    End Class

    Public Class DefaultLookAndFeel
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public ReadOnly Property LookAndFeel As UserLookAndFeel = UserLookAndFeel.Default
    End Class
End Namespace
