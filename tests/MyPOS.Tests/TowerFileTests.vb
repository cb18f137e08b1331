''' <summary>
''' Round-trips towers through .pos files. Each test builds towers through the UI and saves them
''' through the menu, then either clears and reloads them or reads the saved XML directly. The
''' save-information message is answered only while its setting is on: a queued answer that is never
''' used is simply cleared, but a window that nobody answers is reported as unexpected.
''' </summary>
Public Class TowerFileTests
    <Fact>
    Public Sub SavedTowersLoadBackWithTheirFittingsAndStatuses()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Dim first As XtraPOSTabPage = Ui.AddTower()
                   first.POSListComboBox.Text = "Caldari Control Tower"
                   Ui.Fit(first, "Silo")
                   Ui.Fit(first, "Corporate Hangar Array")
                   ' The second listed fitting is toggled. After reload, the list shows Corporate
                   ' Hangar Array first and Silo as the Offline row.
                   first.FitmentListView.Items(1).Selected = True
                   first.OnlineOfflineToggleFitmentMenuItem.PerformClick()
                   Dim second As XtraPOSTabPage = Ui.AddTower()
                   second.POSLocationTextBox.Text = "Jita IV - Moon 4"
                   second.SovereigntyComboBox.Text = "Level 2"
                   Ui.SelectStructure(second, "Ship Maintenance Array")
                   ' Adds two of the selected structure at once, giving two identical rows.
                   second.AddTwoItemsToTowerToolStripMenuItem.PerformClick()

                   Dim file As String = Ui.TempFile(".pos")
                   Ui.AnswerFile(file)
                   If Ui.Settings.DisplaySaveFileInformation Then Ui.Answer(Of MsgBoxForm)(Sub(f) f.CloseMegBoxFormSimpleButton.PerformClick())
                   main.SaveAllTowersBarButtonItem.PerformClick()
                   Assert.True(IO.File.Exists(file))
                   ' After saving all towers, the title ends with the file's name instead of the
                   ' modified mark.
                   Assert.EndsWith(IO.Path.GetFileName(file), main.Text)

                   ' Clearing all towers removes every tab, the placeholder page included.
                   main.ClearAllTowersBarButtonItem.PerformClick()
                   Assert.Equal(0, main.POSListXtraTabControl.TabPages.Count)
                   Ui.AnswerFile(file)
                   main.LoadTowersBarButtonItem.PerformClick()

                   Dim pages As TabControl.TabPageCollection = main.POSListXtraTabControl.TabPages
                   Assert.Equal(2, pages.Count)
                   Dim loaded As XtraPOSTabPage = CType(pages(0), XtraPOSTabPage)
                   ' The default tower captions are saved and restored as the tower names.
                   Assert.Equal("Tower 1", loaded.Text)
                   Assert.Equal("Caldari Control Tower", loaded.POSListComboBox.Text)
                   Assert.Equal({"Corporate Hangar Array Online", "Silo Offline"}, Ui.Rows(loaded))
                   loaded = CType(pages(1), XtraPOSTabPage)
                   Assert.Equal("Jita IV - Moon 4", loaded.POSLocationTextBox.Text)
                   Assert.Equal("Level 2", loaded.SovereigntyComboBox.Text)
                   Assert.Equal({"Ship Maintenance Array Online", "Ship Maintenance Array Online"}, Ui.Rows(loaded))
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveSingleTowerWritesTheDisplayedTowerOnly()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Ui.AddTower()
                   Dim second As XtraPOSTabPage = Ui.AddTower()
                   second.POSListComboBox.Text = "Gallente Control Tower"
                   Dim file As String = Ui.TempFile(".pos")
                   Ui.AnswerFile(file)
                   If Ui.Settings.DisplaySaveFileInformation Then Ui.Answer(Of MsgBoxForm)(Sub(f) f.CloseMegBoxFormSimpleButton.PerformClick())
                   main.SaveSingleTowerBarButtonItem.PerformClick()
                   ' Saving only the displayed tower keeps the "*" mark on the title.
                   Assert.EndsWith("*", main.Text)
                   ' The saved file is read as XML to confirm that only the displayed second tower
                   ' was written, with its name and type.
                   Dim saved As New Xml.XmlDocument
                   saved.Load(file)
                   Assert.Equal(1, saved.SelectNodes("/Towers/Tower").Count)
                   Assert.Equal("Tower 2", saved.SelectSingleNode("/Towers/Tower/TowerName").InnerText)
                   Assert.Equal("Gallente Control Tower", saved.SelectSingleNode("/Towers/Tower/Type").InnerText)
               End Sub)
    End Sub

End Class
