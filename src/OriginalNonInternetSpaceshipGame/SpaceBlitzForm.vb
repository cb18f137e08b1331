''' <summary>
''' The old school spaceship game: the ship at the bottom moves with the arrow keys and fires with
''' the space bar at the aliens coming down. Small aliens are fastest and worth most.
''' </summary>
Public Class SpaceBlitzForm
    ''' <summary>
    ''' The ship is 30 pixels wide, and steering, shooting and drawing all use this width, so the
    ''' ship's right edge stays inside the client area.
    ''' </summary>
    Private Const ShipWidth As Integer = 30
    ''' <summary>
    ''' ShipY is the row of the ship's nose and of each new shot, and any alien whose bottom reaches
    ''' this row is lost.
    ''' </summary>
    Private Const ShipY As Integer = 330
    ''' <summary>
    ''' CountKonamiKey walks this ten-key list, with KonamiCodeSequence as the index of the next key
    ''' it expects.
    ''' </summary>
    Private Shared ReadOnly KonamiCode() As Keys = {Keys.Up, Keys.Up, Keys.Down, Keys.Down, Keys.Left, Keys.Right, Keys.Left, Keys.Right, Keys.B, Keys.A}

    ''' <summary>
    ''' Size sets the alien's side, speed and points, and Bounds is its current rectangle, which
    ''' moves down on each step.
    ''' </summary>
    Friend Structure Alien
        Public Size As OriginalNonInternetSpaceshipGame.AlienSize
        Public Bounds As Rectangle
    End Structure

    Friend State As OriginalNonInternetSpaceshipGame.States
    Friend Score As Integer
    Friend Lives As Integer
    Friend ShipX As Integer
    Friend Aliens As New List(Of Alien)
    Friend Shots As New List(Of Point)
    ''' <summary>
    ''' Counts play steps, and a new alien appears on every fortieth step.
    ''' </summary>
    Private TickCount As Integer
    Private ReadOnly Dice As New Random

    Private Sub SpaceBlitzForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EndGame = False
        State = OriginalNonInternetSpaceshipGame.States.Starting
        GameTimer.Start()
    End Sub

    Private Sub SpaceBlitzForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        EndGame = True
        My.Settings.Save()
    End Sub

    Private Sub SpaceBlitzForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        HandleKey(e.KeyCode)
    End Sub

    ''' <summary>Arrow keys steer the ship instead of moving the focus.</summary>
    Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
        ' Returning True for every key sends arrows and all other keys to KeyDown instead of using
        ' them to move focus.
        Return True
    End Function

    Friend Sub HandleKey(ByVal key As Keys)
        ' The code sequence is counted in every state, before the key is acted on.
        CountKonamiKey(key)
        Select Case State
            Case OriginalNonInternetSpaceshipGame.States.Starting, OriginalNonInternetSpaceshipGame.States.GameOver
                ' Any key on the start or game over screen begins a new game, which sets lives
                ' back to 3.
                NewGame()
            Case OriginalNonInternetSpaceshipGame.States.Playing
                Select Case key
                    Case Keys.P
                        PauseGame = Not PauseGame
                    Case Keys.S
                        PlaySounds = Not PlaySounds
                    Case Keys.Left
                        ' Each press moves the ship 10 pixels, clamped at 0 on the left.
                        ShipX = Math.Max(0, ShipX - 10)
                    Case Keys.Right
                        ShipX = Math.Min(ClientSize.Width - ShipWidth, ShipX + 10)
                    Case Keys.Space
                        ' A shot starts at the nose, so ShipX 185 gives the point (200, 330). No
                        ' shots are added while paused.
                        If Not PauseGame Then Shots.Add(New Point(ShipX + ShipWidth \ 2, ShipY))
                End Select
        End Select
        Invalidate()
    End Sub

    ''' <summary>Each key of the code in turn counts up; a wrong key starts over; the whole code gives a life.</summary>
    Private Sub CountKonamiKey(ByVal key As Keys)
        If key = KonamiCode(KonamiCodeSequence) Then
            KonamiCodeSequence += 1
        Else
            ' A wrong key that equals Up counts as the first key of a new attempt. Any other wrong
            ' key drops the count to zero.
            KonamiCodeSequence = If(key = KonamiCode(0), 1, 0)
        End If
        If KonamiCodeSequence = KonamiCode.Length Then
            ' The count is reset before the bonus so the code can be entered again.
            KonamiCodeSequence = 0
            Lives += 1
        End If
    End Sub

    Private Sub NewGame()
        Score = 0
        Lives = 3
        ' Centers the ship, so a client 400 pixels wide gives (400 - 30) \ 2 = 185.
        ShipX = (ClientSize.Width - ShipWidth) \ 2
        Aliens.Clear()
        Shots.Clear()
        PauseGame = False
        State = OriginalNonInternetSpaceshipGame.States.Playing
    End Sub

    Private Sub GameTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GameTimer.Tick
        ' Once EndGame is set, the next tick stops the timer.
        If EndGame Then
            GameTimer.Stop()
            Return
        End If
        ' On paused or non-playing ticks the form is only repainted.
        If State = OriginalNonInternetSpaceshipGame.States.Playing AndAlso Not PauseGame Then MoveAll()
        Invalidate()
    End Sub

    ''' <summary>One step of play: new aliens, shots up, aliens down, hits and losses.</summary>
    Friend Sub MoveAll()
        TickCount += 1
        If TickCount Mod 40 = 0 Then
            ' Dice.Next(3) yields 0 to 2, so sides are 16, 24 or 32 pixels, speeds are 3, 2 or 1
            ' pixels per step, and points are 30, 20 or 10.
            Dim size As OriginalNonInternetSpaceshipGame.AlienSize = CType(Dice.Next(3), OriginalNonInternetSpaceshipGame.AlienSize)
            Dim side As Integer = AlienSide(size)
            ' The left edge is picked from 0 up to the width minus the side, so the alien fits.
            ' The client must be at least as wide as the side.
            Aliens.Add(New Alien With {.Size = size, .Bounds = New Rectangle(Dice.Next(ClientSize.Width - side), 0, side, side)})
        End If
        ' Both lists are walked from the end so that RemoveAt does not skip the next element.
        For i As Integer = Shots.Count - 1 To 0 Step -1
            ' Shots rise 8 pixels per step. Point is a structure, so the element is replaced with
            ' a new value.
            Shots(i) = New Point(Shots(i).X, Shots(i).Y - 8)
            If Shots(i).Y < 0 Then Shots.RemoveAt(i)
        Next
        For i As Integer = Aliens.Count - 1 To 0 Step -1
            ' Alien is a structure, so the copy is moved and then written back. Without the
            ' write-back the list would keep the old position.
            Dim a As Alien = Aliens(i)
            a.Bounds.Offset(0, AlienSpeed(a.Size))
            Aliens(i) = a
            ' A hit is any shot point inside the moved rectangle, and only the first such shot is
            ' used up.
            Dim hit As Integer = Shots.FindIndex(Function(p) a.Bounds.Contains(p))
            If hit >= 0 Then
                Shots.RemoveAt(hit)
                Aliens.RemoveAt(i)
                Score += AlienPoints(a.Size)
                If PlaySounds Then Media.SystemSounds.Beep.Play()
                ' The high score is stored in settings here and saved at game over and when the
                ' form closes.
                If Score > HiScore Then
                    HiScore = Score
                    My.Settings.HighScore = HiScore
                End If
            ElseIf a.Bounds.Bottom >= ShipY Then
                Aliens.RemoveAt(i)
                Lives -= 1
                If PlaySounds Then Media.SystemSounds.Hand.Play()
            End If
        Next
        ' Lives is checked once after all aliens, so several losses in one step can leave it below
        ' zero.
        If Lives <= 0 Then
            State = OriginalNonInternetSpaceshipGame.States.GameOver
            My.Settings.Save()
        End If
    End Sub

    Private Shared Function AlienSide(ByVal size As OriginalNonInternetSpaceshipGame.AlienSize) As Integer
        Return 16 + 8 * size
    End Function

    Private Shared Function AlienSpeed(ByVal size As OriginalNonInternetSpaceshipGame.AlienSize) As Integer
        Return 3 - size
    End Function

    Friend Shared Function AlienPoints(ByVal size As OriginalNonInternetSpaceshipGame.AlienSize) As Integer
        Return 30 - 10 * size
    End Function

    Private Sub SpaceBlitzForm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim g As Graphics = e.Graphics
        g.Clear(Color.Black)
        Select Case State
            Case OriginalNonInternetSpaceshipGame.States.Starting
                CenterText(g, "OLD SCHOOL SPACESHIP GAME" & vbCrLf & vbCrLf & "Press a key to start" & vbCrLf & "Arrows move, Space fires, P pauses, S sounds")
            Case OriginalNonInternetSpaceshipGame.States.GameOver
                CenterText(g, "GAME OVER" & vbCrLf & vbCrLf & "Final score: " & Score & vbCrLf & "Press a key to play again")
            Case Else
                ' The triangle's base is 20 pixels below ShipY, and its apex is the point where
                ' shots start.
                g.FillPolygon(Brushes.Lime, New Point() {New Point(ShipX, ShipY + 20), New Point(ShipX + ShipWidth \ 2, ShipY), New Point(ShipX + ShipWidth, ShipY + 20)})
                For Each a As Alien In Aliens
                    g.FillEllipse(Brushes.OrangeRed, a.Bounds)
                Next
                For Each p As Point In Shots
                    ' Each shot is drawn as a 2 by 6 rectangle whose bottom sits on the point.
                    g.FillRectangle(Brushes.Yellow, p.X - 1, p.Y - 6, 2, 6)
                Next
                If PauseGame Then CenterText(g, "PAUSED")
        End Select
        ' The status line is drawn in every state.
        g.DrawString("Score: " & Score & "   Lives: " & Lives & "   High score: " & HiScore & "   Sound: " & If(PlaySounds, "on", "off"), Font, Brushes.White, 4, 4)
    End Sub

    Private Sub CenterText(ByVal g As Graphics, ByVal text As String)
        Using centered As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            g.DrawString(text, Font, Brushes.White, ClientRectangle, centered)
        End Using
    End Sub
End Class
