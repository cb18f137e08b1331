' Shows a prompt in a dialog and hands back typed text: the caller sets the prompt and title
' before showing it, Load copies them onto the label and caption, and closing copies the text box
' into StringToReturn.
Imports System
Imports System.Windows.Forms

Public Class InputBoxForm

    Private mStringToDisplay As String
    Private mDialogTitle As String
    Private mStringToReturn As String

    Public Property StringToDisplay() As String
        Get
            Return Me.mStringToDisplay
        End Get
        Set(ByVal value As String)
            Me.mStringToDisplay = value
        End Set
    End Property

    Public Property StringToReturn() As String
        Get
            Return Me.mStringToReturn
        End Get
        Set(ByVal value As String)
            Me.mStringToReturn = value
        End Set
    End Property


    Public Property DialogTitle() As String
        Get
            Return Me.mDialogTitle
        End Get
        Set(ByVal value As String)
            Me.mDialogTitle = value
        End Set
    End Property

    Private Sub CloseMegBoxFormSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseMegBoxFormSimpleButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every close, including the window's close box, so the result is always OK and comes
    ''' with the typed text.
    ''' </summary>
    Private Sub InputBoxForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.StringToReturn = TowerNameTextEdit.Text
    End Sub

    ''' <summary>
    ''' Set these properties before the form is shown, because later changes don't reach the label
    ''' or caption.
    ''' </summary>
    Private Sub InputBoxForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DisplayLabelControl.Text = StringToDisplay
        Me.Text = DialogTitle
    End Sub

End Class
