' Stand-in for DevExpress.XtraEditors: each editor is its Windows Forms twin with the members that
' My POS uses.
Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum

    Public Enum ButtonPredefines
        Glyph
        Combo
        SpinUp
        SpinDown
    End Enum

    Public Class EditorButton
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The kind is ignored and no button is ever drawn, unlike DevExpress, which shows the
        ''' predefined button beside the editor.
        ''' </summary>
        Public Sub New(ByVal kind As ButtonPredefines)
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits List(Of EditorButton)
    End Class

    Public Class RadioGroupItem
        Public Sub New(ByVal value As Object, ByVal description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Property Value As Object
        Public Property Description As String
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Class MaskProperties
        ''' <summary>
        ''' Stored only: typing is never restricted by this mask, unlike DevExpress.
        ''' </summary>
        Public Property EditMask As String = ""
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    ''' <summary>The editor settings reached through an editor's Properties.</summary>
    Public Class RepositoryItem
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New Utils.AppearanceObject
        Public ReadOnly Property Buttons As New Controls.EditorButtonCollection
        Public ReadOnly Property Mask As New Mask.MaskProperties
        ''' <summary>
        ''' Never applied: the text shows unformatted, whereas DevExpress formats the displayed
        ''' value with it.
        ''' </summary>
        Public ReadOnly Property DisplayFormat As New Utils.FormatInfo
        Public Property BorderStyle As Controls.BorderStyles
        ''' <summary>
        ''' Never shown, whereas DevExpress displays it while the editor's value is null.
        ''' </summary>
        Public Property NullText As String = ""
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Class TextEdit
        Inherits TextBox
        Public ReadOnly Property Properties As New Repository.RepositoryItem
        Public Property StyleController As Object
        ''' <summary>
        ''' The getter returns the Text String, so after setting the Integer 5 it gives "5", whereas
        ''' DevExpress returns the object that was set.
        ''' </summary>
        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property
    End Class

    Public Class ComboBoxEdit
        Inherits ComboBox
        Public Sub New()
            Properties = New ComboBoxProperties(Me)
        End Sub
        Public ReadOnly Property Properties As ComboBoxProperties
        Public Property StyleController As Object
        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property

        ''' <summary>The item that the text names, also when the text was set before the items.</summary>
        Public Shadows Property SelectedIndex As Integer
            Get
                Return If(MyBase.SelectedIndex >= 0, MyBase.SelectedIndex, FindStringExact(Text))
            End Get
            Set(ByVal value As Integer)
                MyBase.SelectedIndex = value
            End Set
        End Property

        ''' <summary>Text that matches an item selects that item.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                Dim index As Integer = FindStringExact(value)
                If index >= 0 Then
                    SelectedIndex = index
                Else
                    MyBase.Text = value
                End If
            End Set
        End Property

        Public Class ComboBoxProperties
            Inherits Repository.RepositoryItem
            Private ReadOnly mOwner As ComboBoxEdit
            Friend Sub New(ByVal owner As ComboBoxEdit)
                mOwner = owner
            End Sub
            Public ReadOnly Property Items As ComboBox.ObjectCollection
                Get
                    Return mOwner.Items
                End Get
            End Property
            Public Property Sorted As Boolean
                Get
                    Return mOwner.Sorted
                End Get
                Set(ByVal value As Boolean)
                    mOwner.Sorted = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>A spin editor without bounds of its own; EditValue and Value are the same number.</summary>
    Public Class SpinEdit
        Inherits NumericUpDown
        Public Event EditValueChanged As EventHandler
        Public Sub New()
            Minimum = Decimal.MinValue
            Maximum = Decimal.MaxValue
        End Sub
        Public ReadOnly Property Properties As New Repository.RepositoryItem
        Public Property StyleController As Object
        Public Property SuperTip As Utils.SuperToolTip
        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(ByVal value As Object)
                Me.Value = CDec(value)
            End Set
        End Property
        Protected Overrides Sub OnValueChanged(ByVal e As EventArgs)
            MyBase.OnValueChanged(e)
            RaiseEvent EditValueChanged(Me, e)
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label
        Private mAutoSizeMode As LabelAutoSizeMode
        Public Sub New()
            AutoSize = True
        End Sub
        Public Property StyleController As Object
        ''' <summary>Vertical and None keep the width the designer gives; the others fit the text.</summary>
        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return mAutoSizeMode
            End Get
            Set(ByVal value As LabelAutoSizeMode)
                mAutoSizeMode = value
                AutoSize = value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal
                FitHeight()
            End Set
        End Property

        ''' <summary>In Vertical mode the label grows downward to show all its wrapped text.</summary>
        Private Sub FitHeight()
            If mAutoSizeMode <> LabelAutoSizeMode.Vertical Then Return
            Height = Math.Max(MinimumSize.Height, TextRenderer.MeasureText(Text, Font, New Size(Width, Integer.MaxValue), TextFormatFlags.WordBreak).Height)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            FitHeight()
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button
        Private mSuperTip As Utils.SuperToolTip
        Public Property StyleController As Object
        Public Property SuperTip As Utils.SuperToolTip
            Get
                Return mSuperTip
            End Get
            Set(ByVal value As Utils.SuperToolTip)
                mSuperTip = value
                Utils.ToolTips.Tips.SetToolTip(Me, If(value Is Nothing, "", value.ToString()))
            End Set
        End Property
    End Class

    Public Class CheckEdit
        Inherits CheckBox
        Public Sub New()
            Properties = New CheckProperties(Me)
        End Sub
        Public ReadOnly Property Properties As CheckProperties
        Public Property StyleController As Object

        Public Class CheckProperties
            Inherits Repository.RepositoryItem
            Private ReadOnly mOwner As CheckEdit
            Friend Sub New(ByVal owner As CheckEdit)
                mOwner = owner
            End Sub
            Public Property Caption As String
                Get
                    Return mOwner.Text
                End Get
                Set(ByVal value As String)
                    mOwner.Text = value
                End Set
            End Property
        End Class
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        ''' <summary>
        ''' Shadows Panel.BorderStyle and is only stored, so the chosen style draws no border,
        ''' unlike DevExpress.
        ''' </summary>
        Public Shadows Property BorderStyle As Controls.BorderStyles
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SplitGroupPanel
        Inherits Panel
        ''' <summary>
        ''' Stored only: the splitter does not read it, whereas DevExpress keeps the panel at least
        ''' this size.
        ''' </summary>
        Public Property MinSize As Integer
    End Class

    ''' <summary>Two panels side by side with a splitter between them.</summary>
    Public Class SplitContainerControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private ReadOnly mSplitter As New Splitter
        Public ReadOnly Property Panel1 As New SplitGroupPanel
        Public ReadOnly Property Panel2 As New SplitGroupPanel
        Public Sub New()
            Panel2.Dock = DockStyle.Fill
            mSplitter.Dock = DockStyle.Left
            Panel1.Dock = DockStyle.Left
            Controls.AddRange(New Control() {Panel2, mSplitter, Panel1})
        End Sub
        Public Property SplitterPosition As Integer
            Get
                Return Panel1.Width
            End Get
            Set(ByVal value As Integer)
                Panel1.Width = value
            End Set
        End Property
    End Class

    ''' <summary>Properties.Maximum bounds the bar; EditValue is its position and ToolTip its tooltip.</summary>
    Public Class ProgressBarControl
        Inherits ProgressBar
        Private mToolTip As String = ""
        Public Sub New()
            Properties = New ProgressProperties(Me)
        End Sub
        Public ReadOnly Property Properties As ProgressProperties
        Public Property StyleController As Object
        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(ByVal value As Object)
                Me.Value = CInt(Math.Max(Minimum, Math.Min(Maximum, CDbl(value))))
            End Set
        End Property
        Public Property ToolTip As String
            Get
                Return mToolTip
            End Get
            Set(ByVal value As String)
                mToolTip = value
                Utils.ToolTips.Tips.SetToolTip(Me, value)
            End Set
        End Property

        Public Class ProgressProperties
            Inherits Repository.RepositoryItem
            Private ReadOnly mOwner As ProgressBarControl
            Friend Sub New(ByVal owner As ProgressBarControl)
                mOwner = owner
            End Sub
            ''' <summary>
            ''' Stored only: no text is drawn on the bar, unlike DevExpress when ShowTitle is True.
            ''' </summary>
            Public Property ShowTitle As Boolean
            Public Property Maximum As Integer
                Get
                    Return mOwner.Maximum
                End Get
                Set(ByVal value As Integer)
                    mOwner.Maximum = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>One radio button per item; EditValue is the value of the chosen item.</summary>
    Public Class RadioGroup
        Inherits Panel
        Public Event SelectedIndexChanged As EventHandler
        Public Sub New()
            Properties = New RadioProperties(Me)
        End Sub
        Public ReadOnly Property Properties As RadioProperties
        Public Property StyleController As Object

        Public Property SelectedIndex As Integer
            Get
                For i As Integer = 0 To Controls.Count - 1
                    If CType(Controls(i), RadioButton).Checked Then Return i
                Next
                Return -1
            End Get
            Set(ByVal value As Integer)
                If value >= 0 AndAlso value < Controls.Count Then CType(Controls(value), RadioButton).Checked = True
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Dim i As Integer = SelectedIndex
                Return If(i < 0, Nothing, Properties.Items(i).Value)
            End Get
            Set(ByVal value As Object)
                For i As Integer = 0 To Properties.Items.Count - 1
                    If Object.Equals(CStr(Properties.Items(i).Value), CStr(value)) Then SelectedIndex = i
                Next
            End Set
        End Property

        Private Sub AddButton(ByVal item As Controls.RadioGroupItem)
            Dim button As New RadioButton
            button.Text = item.Description
            button.AutoSize = True
            button.Location = New Point(4, 4 + Controls.Count * 22)
            AddHandler button.CheckedChanged, Sub(s, e)
                                                  If button.Checked Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
                                              End Sub
            Controls.Add(button)
        End Sub

        Public Class RadioProperties
            Inherits Repository.RepositoryItem
            Friend ReadOnly Owner As RadioGroup
            Friend Sub New(ByVal owner As RadioGroup)
                Me.Owner = owner
                Items = New RadioItems(Me)
            End Sub
            Public ReadOnly Property Items As RadioItems
        End Class

        Public Class RadioItems
            Inherits List(Of Controls.RadioGroupItem)
            Private ReadOnly mProperties As RadioProperties
            Friend Sub New(ByVal properties As RadioProperties)
                mProperties = properties
            End Sub
            ''' <summary>
            ''' Only AddRange makes radio buttons, so items added through the inherited Add or
            ''' Insert get no button, unlike DevExpress, where each item shows.
            ''' </summary>
            Public Overloads Sub AddRange(ByVal items() As Controls.RadioGroupItem)
                For Each item As Controls.RadioGroupItem In items
                    Add(item)
                    mProperties.Owner.AddButton(item)
                Next
            End Sub
        End Class
    End Class

    Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Sub New()
            CheckOnClick = True
        End Sub
        Public Property StyleController As Object
    End Class
End Namespace
