''' <summary>
''' A message dialog whose caller sets the text, title, height and button mode through properties
''' before showing it. The Load handler copies these onto the label, caption and form height, then
''' picks which button layout items are visible: Yes, No and Cancel when YesNoCancel is set,
''' otherwise OK alone, with NoCancel then hiding Cancel. Each button handler stores its matching
''' DialogResult and closes the form, so the caller can read Yes, No, OK or Cancel from the result.
''' </summary>
Public Class DialogForm
    Private mStringToDisplay As String
    Private mDialogTitle As String
    Private mYesNoCancel As Boolean
    Private mNoCancel As Boolean
    ''' <summary>
    ''' Height applied at Load when the caller leaves myHeight unset.
    ''' </summary>
    Private mMyHeight As Integer = 225
    Public Property StringToDisplay As String
        Get
            Return mStringToDisplay
        End Get
        Set(ByVal Value As String)
            mStringToDisplay = Value
        End Set
    End Property

    Public Property DialogTitle As String
        Get
            Return mDialogTitle
        End Get
        Set(ByVal Value As String)
            mDialogTitle = Value
        End Set
    End Property
    Public Property YesNoCancel As Boolean
        Get
            Return mYesNoCancel
        End Get
        Set(ByVal Value As Boolean)
            mYesNoCancel = Value
        End Set
    End Property
    Public Property myHeight As Integer
        Get
            Return mMyHeight
        End Get
        Set(ByVal value As Integer)
            mMyHeight = value
        End Set
    End Property
    Public Property NoCancel As Boolean
        Get
            Return mNoCancel
        End Get
        Set(ByVal Value As Boolean)
            mNoCancel = Value
        End Set
    End Property
    ''' <summary>
    ''' The backing fields are read only here, so property changes made after the form has loaded do
    ''' not reach the shown dialog.
    ''' </summary>
    Private Sub DialogForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelControl1.Text = mStringToDisplay
        Me.Text = mDialogTitle
        Me.Height = mMyHeight
        ' Every layout item's visibility is set in each branch, so the outcome does not depend on
        ' the designer's defaults.
        If mYesNoCancel = True Then
            Me.OKButtonLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.YesButtonLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.NoButtonLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.CancelButtonLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.OKButtonLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.YesButtonLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.NoButtonLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.CancelButtonLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        ' Runs after the branch so it overrides it. For example, YesNoCancel and NoCancel both
        ' True leaves only Yes and No. With YesNoCancel False, Cancel is already hidden and this
        ' changes nothing.
        If mNoCancel = True Then
            Me.CancelButtonLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub YesSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YesSimpleButton.Click
        ' The caller sees this value as the result of ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub OKSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKSimpleButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CancelSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelSimpleButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub NoSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoSimpleButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub
End Class
