''' <summary>
''' Shows a message and title supplied by the caller in a dialog with a "don't show again" check
''' box. Callers set StringToDisplay and DialogTitle before showing it, then read BoxChecked once it
''' has closed.
''' </summary>
Public Class MsgBoxForm
    Private mStringToDisplay As String
    Private mDialogTitle As String
    Private mBoxChecked As Boolean

    Property StringToDisplay() As String
        Get
            Return mStringToDisplay
        End Get
        Set(ByVal value As String)
            mStringToDisplay = value
        End Set
    End Property

    Property BoxChecked() As Boolean
        Get
            Return mBoxChecked
        End Get
        Set(ByVal value As Boolean)
            mBoxChecked = value
        End Set
    End Property

    Property DialogTitle() As String
        Get
            Return mDialogTitle
        End Get
        Set(ByVal value As String)
            mDialogTitle = value
        End Set
    End Property

    Private Sub CloseMegBoxFormSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseMegBoxFormSimpleButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every close, including the window's own close button, so DialogResult is always OK
    ''' and BoxChecked always copies the check box state.
    ''' </summary>
    Private Sub MsgBoxForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BoxChecked = Me.DontShowMeThisAgainCheckEdit.Checked
    End Sub

    ''' <summary>
    ''' The properties are read only here, at load, so changing them after the form is shown does
    ''' not update the displayed text.
    ''' </summary>
    Private Sub MsgBoxForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.DisplayLabelControl.Text = Me.StringToDisplay
        Me.Text = Me.DialogTitle
    End Sub
End Class
