''' <summary>
''' Shows the program's name, its version from the assembly and its author line.
''' </summary>
Public Class AboutForm

    Private Sub AboutForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.VersionLabelControl.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

    Private Sub CloseAboutSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAboutSimpleButton.Click
        Me.Close()
    End Sub
End Class
