''' <summary>
''' Exercises loading of tower and fitting files through the main form's menu items, driving each
''' file dialog and each follow-up question with answers queued in Ui. WriteTowers writes small
''' tower files, and Towers reads back the tab captions so each test can compare tab order with what
''' it expects. Answers must be queued before the click that opens their windows, and in the order
''' those windows appear, because Ui hands each modal window to the head of its queue.
''' </summary>
Public Class LoadTests
    ''' <summary>
    ''' Collects the tab captions in tab order; for tower pages each caption is the tower's name.
    ''' </summary>
    Private Shared Function Towers(ByVal main As MainForm) As String()
        Dim result As New List(Of String)
        For Each page As TabPage In main.POSListXtraTabControl.TabPages
            result.Add(page.Text)
        Next
        Return result.ToArray()
    End Function

    ''' <summary>
    ''' Writes a temporary .pos file with one Tower element per name. Each tower has ID 0, the same
    ''' type, no location and one online structure. Names are concatenated into the XML as they are,
    ''' so callers must pass plain words without markup characters.
    ''' </summary>
    Private Shared Function WriteTowers(ByVal ParamArray names() As String) As String
        Dim file As String = Ui.TempFile(".pos")
        Dim xml As New Text.StringBuilder("<Towers>")
        For Each name As String In names
            xml.Append("<Tower><TowerID>0</TowerID><TowerName>" & name & "</TowerName><Type>Amarr Control Tower</Type><Location /><Sovereignty>None</Sovereignty><Structures><ItemID>14343</ItemID></Structures><StructureStatus><ItemStatus>Online</ItemStatus></StructureStatus></Tower>")
        Next
        IO.File.WriteAllText(file, xml.Append("</Towers>").ToString)
        Return file
    End Function

    <Fact>
    Public Sub LoadTowersAsksToAddReplaceOrStop()
        ' With one tower already open, Yes appends the file's towers and marks the title modified
        ' with "*". Cancel leaves the three tabs as they are. No replaces every tab with the
        ' file's towers and clears the mark. The Load and Add item appends without asking.
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Dim file As String = WriteTowers("Alpha", "Beta")
                   Ui.AddTower()
                   Ui.AnswerFile(file)
                   Ui.Answer(Of DialogForm)(Sub(f) f.YesSimpleButton.PerformClick())
                   main.LoadTowersBarButtonItem.PerformClick()
                   Assert.Equal({"Tower 1", "Alpha", "Beta"}, Towers(main))
                   Assert.EndsWith("*", main.Text)

                   Ui.AnswerFile(file)
                   Ui.Answer(Of DialogForm)(Sub(f) f.CancelSimpleButton.PerformClick())
                   main.LoadTowersBarButtonItem.PerformClick()
                   Assert.Equal(3, Towers(main).Length)

                   Ui.AnswerFile(WriteTowers("Gamma"))
                   Ui.Answer(Of DialogForm)(Sub(f) f.NoSimpleButton.PerformClick())
                   main.LoadTowersBarButtonItem.PerformClick()
                   Assert.Equal({"Gamma"}, Towers(main))
                   ' A replacing load counts as unmodified, unlike an appending one.
                   Assert.False(main.Text.EndsWith("*"))

                   Ui.AnswerFile(file)
                   ' No DialogForm answer is queued here. If this item asked a question, Ui would
                   ' close the window after three seconds and Run would fail with "Unexpected
                   ' window".
                   main.LoadandAddtoExistingBarButtonItem.PerformClick()
                   Assert.Equal({"Gamma", "Alpha", "Beta"}, Towers(main))
               End Sub)
    End Sub

    <Fact>
    Public Sub ACorruptFileKeepsTheTowersReadBeforeTheFault()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Dim file As String = WriteTowers("Alpha", "Beta")
                   ' Puts a non-numeric ItemID right after Beta's name, so reading fails partway
                   ' through the second tower.
                   IO.File.WriteAllText(file, IO.File.ReadAllText(file).Replace("<TowerName>Beta</TowerName>", "<TowerName>Beta</TowerName><ItemID>x</ItemID>"))
                   Dim title As String = Nothing
                   Ui.AnswerFile(file)
                   ' Records the error window's caption before dismissing it with OK.
                   Ui.Answer(Of DialogForm)(Sub(f)
                                                title = f.Text
                                                f.OKSimpleButton.PerformClick()
                                            End Sub)
                   main.LoadTowersBarButtonItem.PerformClick()
                   Assert.Equal("File Corrupt", title)
                   ' Alpha, read before the fault, stays loaded, while Beta is dropped entirely.
                   Assert.Equal({"Alpha"}, Towers(main))
               End Sub)
    End Sub

    <Fact>
    Public Sub AFittingIsSavedAndLoadedIntoTheDisplayedTower()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Ui.AddTower()
                   Dim page As XtraPOSTabPage = Ui.AddTower()
                   Ui.Fit(page, "Silo")
                   Ui.Fit(page, "Moon Harvesting Array")
                   page.FitmentListView.Items(0).Selected = True
                   ' The first listed fitting is toggled. The loaded tower later shows Moon
                   ' Harvesting Array first, with the status Offline.
                   page.OnlineOfflineToggleFitmentMenuItem.PerformClick()
                   ' The name has no extension. The checks below expect the saved file at this
                   ' path with ".pft" added.
                   Dim file As String = Ui.TempFile("")
                   Ui.AnswerFile(file)
                   main.SaveTowerFittingBarButtonItem.PerformClick()
                   ' The offered name is built from the displayed tower's caption.
                   Assert.Equal("Fitment For Tower 2.pft", Ui.OfferedFileName)
                   Assert.True(IO.File.Exists(file & ".pft"))

                   ' A third tower of another type, with its own fitting, becomes the displayed
                   ' one. Loading replaces its fittings but keeps its type, and the tab count
                   ' stays at three.
                   Dim other As XtraPOSTabPage = Ui.AddTower()
                   other.POSListComboBox.Text = "Minmatar Control Tower"
                   Ui.Fit(other, "Corporate Hangar Array")
                   Ui.AnswerFile(file & ".pft")
                   main.LoadFittingtoCurrentTowerBarButtonItem.PerformClick()
                   Dim loaded As XtraPOSTabPage = CType(main.POSListXtraTabControl.SelectedTabPage, XtraPOSTabPage)
                   Assert.Equal(3, main.POSListXtraTabControl.TabPages.Count)
                   Assert.Equal("Minmatar Control Tower", loaded.POSListComboBox.Text)
                   Assert.Equal(2, loaded.FitmentListView.Items.Count)
                   Assert.Equal("Moon Harvesting Array", loaded.FitmentListView.Items(0).Text)
                   ' Sub-item 3 is the status column, the same column Ui.Rows reads.
                   Assert.Equal("Offline", loaded.FitmentListView.Items(0).SubItems(3).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AFileHandedOnByASecondLaunchAddsItsTowers()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Ui.AddTower()
                   ' The file path is handed straight to OpenPassedFile, as the test name says a
                   ' second launch would do. Its towers follow the existing tower with no
                   ' question, and the title is marked modified.
                   GeneralFunctions.OpenPassedFile(WriteTowers("Alpha"))
                   Assert.Equal({"Tower 1", "Alpha"}, Towers(main))
                   Assert.EndsWith("*", main.Text)
               End Sub)
    End Sub
End Class
