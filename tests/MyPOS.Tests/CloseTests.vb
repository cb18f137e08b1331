''' <summary>
''' Checks the unsaved-changes prompt shown when MainForm closes. Cancel keeps the form open, Yes
''' saves the towers to a .pos file before the form is disposed, and No disposes it without saving.
''' Fuel prices typed in are written to the settings even when closing is cancelled, and an emptied
''' price is stored as 0. A freshly started form then shows the stored price again.
''' </summary>
Public Class CloseTests
    <Fact>
    Public Sub ClosingWithChangesAsksToSaveAndSavesTheSettings()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Ui.AddTower()
                   main.EUPriceTextBox.Text = "450"
                   main.OPriceTextBox.Text = ""
                   Ui.Answer(Of DialogForm)(Sub(f) f.CancelSimpleButton.PerformClick())
                   main.Close()
                   Assert.True(main.Visible)
                   Assert.Equal(450, Ui.Settings.EUPrice)
                   Assert.Equal(0, Ui.Settings.OPrice)

                   Dim file As String = Ui.TempFile(".pos")
                   Ui.Answer(Of DialogForm)(Sub(f) f.YesSimpleButton.PerformClick())
                   Ui.AnswerFile(file)
                   If Ui.Settings.DisplaySaveFileInformation Then Ui.Answer(Of MsgBoxForm)(Sub(f) f.CloseMegBoxFormSimpleButton.PerformClick())
                   main.Close()
                   Assert.True(main.IsDisposed)
                   Assert.Contains("<Type>Amarr Control Tower</Type>", IO.File.ReadAllText(file))

                   main = Ui.Started()
                   Assert.Equal("450", main.EUPriceTextBox.Text)
                   Ui.AddTower()
                   Ui.Answer(Of DialogForm)(Sub(f) f.NoSimpleButton.PerformClick())
                   main.Close()
                   Assert.True(main.IsDisposed)
               End Sub)
    End Sub
End Class
