' Sends each file path given to a later launch to the instance already running, which opens it.
Namespace My
Partial Class MyApplication

    Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
        For Each sArg As String In e.CommandLine
            ' Arguments that are not existing files are skipped silently.
            If IO.File.Exists(sArg) Then
                Global.MyPOS.GeneralFunctions.OpenPassedFile(sArg)
            End If
        Next
    End Sub
End Class
End Namespace
