''' <summary>
''' Drives MainForm through its About item and its space game button. The first test reads the About
''' form's version label, closes the form, and compares the text with the assembly version. The
''' second test plays the game through start, a scoring shot, pause, the extra-life key sequence,
''' game over and restart. It then checks the shared state that play leaves in GeneralFunctions:
''' HiScore, PauseGame and EndGame. It also checks the high score kept in the settings.
''' </summary>
Public Class AboutAndGameTests
    <Fact>
    Public Sub AboutShowsTheVersionAndCloses()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Dim version As String = Nothing
                   Ui.Answer(Of AboutForm)(Sub(f)
                                               version = f.VersionLabelControl.Text
                                               f.CloseAboutSimpleButton.PerformClick()
                                           End Sub)
                   ' The handler that reads the label and closes the form is set up before this
                   ' click, and the assertion runs after the click returns.
                   main.AboutBarButtonItem.PerformClick()
                   Assert.Equal("Version " & GetType(MainForm).Assembly.GetName().Version.ToString, version)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheGamePlaysToGameOverKeepsTheHighScoreAndRestarts()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   main.InternetSpaceGameButton.PerformClick()
                   Dim game As SpaceBlitzForm = Nothing
                   For Each f As Form In Application.OpenForms
                       If TypeOf f Is SpaceBlitzForm Then game = CType(f, SpaceBlitzForm)
                   Next
                   Assert.Equal(OriginalNonInternetSpaceshipGame.States.Starting, game.State)
                   game.HandleKey(Keys.Enter)
                   Assert.Equal(OriginalNonInternetSpaceshipGame.States.Playing, game.State)
                   Assert.Equal(3, game.Lives)

                   ' Zeroing the shared high score makes the 30 points scored below the new high
                   ' score, so both it and the saved setting must follow the score.
                   GeneralFunctions.HiScore = 0
                   game.Aliens.Clear()
                   ' The only alien sits in the ship's column at y 250, and the ten moves below
                   ' give the shot time to hit it, which scores 30 for a small alien.
                   game.Aliens.Add(New SpaceBlitzForm.Alien With {.Size = OriginalNonInternetSpaceshipGame.AlienSize.Small, .Bounds = New Rectangle(game.ShipX, 250, 16, 16)})
                   game.HandleKey(Keys.Space)
                   For i As Integer = 1 To 10
                       game.MoveAll()
                   Next
                   Assert.Equal(30, game.Score)
                   Assert.Equal(30, GeneralFunctions.HiScore)
                   Assert.Equal(30, Ui.Settings.HighScore)

                   game.HandleKey(Keys.P)
                   Assert.True(GeneralFunctions.PauseGame)
                   game.HandleKey(Keys.P)
                   Assert.False(GeneralFunctions.PauseGame)

                   ' The full ten-key sequence raises lives from 3 to 4.
                   For Each key As Keys In {Keys.Up, Keys.Up, Keys.Down, Keys.Down, Keys.Left, Keys.Right, Keys.Left, Keys.Right, Keys.B, Keys.A}
                       game.HandleKey(key)
                   Next
                   Assert.Equal(4, game.Lives)
                   ' The stray X inside the same sequence breaks it, so lives stay at 4.
                   For Each key As Keys In {Keys.Up, Keys.Up, Keys.Down, Keys.X, Keys.Down, Keys.Left, Keys.Right, Keys.Left, Keys.Right, Keys.B, Keys.A}
                       game.HandleKey(key)
                   Next
                   Assert.Equal(4, game.Lives)

                   ' With one life left, a large alien at y 320 ends the game in a single move.
                   game.Lives = 1
                   game.Aliens.Add(New SpaceBlitzForm.Alien With {.Size = OriginalNonInternetSpaceshipGame.AlienSize.Large, .Bounds = New Rectangle(0, 320, 32, 32)})
                   game.MoveAll()
                   Assert.Equal(OriginalNonInternetSpaceshipGame.States.GameOver, game.State)
                   ' Enter from GameOver starts a new game with the score back at 0.
                   game.HandleKey(Keys.Enter)
                   Assert.Equal(OriginalNonInternetSpaceshipGame.States.Playing, game.State)
                   Assert.Equal(0, game.Score)
                   ' Closing the form sets the shared EndGame flag.
                   game.Close()
                   Assert.True(GeneralFunctions.EndGame)
               End Sub)
    End Sub
End Class
