''' <summary>
''' Checks the state right after Ui.Started, including the data files it loads and the welcome
''' message it answers. Also checks how adding a tower and changing its type set the CPU and
''' power-grid maxima shown on the main form.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartReadsTheDataFilesAndAnswersTheWelcomeOnce()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   ' These counts come from the data files that Started copies beside the program.
                   Assert.Equal(12, GeneralFunctions.TowersDataset.Tables("Towers").Rows.Count)
                   Assert.Equal(13, GeneralFunctions.StructuresDataSet.Tables("Structures").Rows.Count)
                   Assert.Equal(5, GeneralFunctions.FittingCatagories.Length)
                   Assert.False(Ui.Settings.DisplayFirstTimeStartMessage)
                   Assert.True(Ui.Settings.TotalRuns >= 1)
                   ' With no tower yet, the first tab carries a prompt caption instead of a tower
                   ' name.
                   Assert.Equal("Click Add Tower to Begin", main.POSListXtraTabControl.TabPages(0).Text)
                   Assert.StartsWith("My POS - ", main.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddATowerAddsATabWhoseTypeSetsTheMaxima()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Ui.Answer(Of MsgBoxForm)(Sub(f) f.CloseMegBoxFormSimpleButton.PerformClick())
                   main.AddATowerBarButtonItem.PerformClick()
                   Dim page As XtraPOSTabPage = CType(main.POSListXtraTabControl.SelectedTabPage, XtraPOSTabPage)
                   Assert.Equal("Tower 1", page.Text)
                   Assert.Equal("Amarr Control Tower", page.POSListComboBox.Text)
                   Assert.Equal("2750", main.CPULabel.Text)
                   Assert.Equal("500000", main.PGLabel.Text)
                   ' Changing the type in the combo box updates the labels and the progress bar
                   ' maximum at once.
                   page.POSListComboBox.Text = "Caldari Control Tower Small"
                   Assert.Equal("1000", main.CPULabel.Text)
                   Assert.Equal(93750.0, main.PGProgressBar.Maximum)
               End Sub)
    End Sub
End Class
