''' <summary>Starts the stand-in API server (stubs/EveApiServer) at the address the settings name.</summary>
Public Class ApiServer
    Implements IDisposable
    ''' <summary>
    ''' Process started by the constructor and killed in Dispose, so the server lives exactly as
    ''' long as this fixture.
    ''' </summary>
    Private ReadOnly Server As Process

    Public Sub New()
        ' The port of this address is both passed to the server on its command line and used for
        ' the readiness probe below, so the setting must hold a full URI. A missing or malformed
        ' value makes the Uri constructor throw before any process starts.
        Dim address As New Uri(Configuration.ConfigurationManager.AppSettings("EveApiServer"))
        ' The executable path is wrapped in quotes so a base directory with spaces stays one
        ' argument. UseShellExecute is False so the process is started directly rather than
        ' through the shell.
        Server = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EveApiServer.exe") & """ " & address.Port) With {.UseShellExecute = False})
        ' Polls at most 100 times, 100 ms apart, so the constructor waits about ten seconds for
        ' the port to accept a connection. If it never does, the loop ends and the constructor
        ' returns without error.
        For i As Integer = 1 To 100
            Try
                ' A successful connect means the server is listening. Using closes the probe
                ' connection as the early Return leaves the constructor.
                Using client As New Net.Sockets.TcpClient(address.Host, address.Port)
                    Return
                End Using
            Catch ex As Net.Sockets.SocketException
                ' Only a SocketException (refused or failed connect) is retried; any other
                ' exception propagates out of the constructor.
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Under xUnit's class fixture this runs once, after every test of the class sharing the
        ' server has finished; Kill ends the process abruptly.
        Server.Kill()
    End Sub
End Class

''' <summary>
''' One ApiServer is shared by the tests of this class as an xUnit class fixture, created before the
''' first test and disposed after the last. No test takes it as a constructor argument; they rely
''' only on the server it starts.
''' </summary>
Public Class ApiTests
    Implements IClassFixture(Of ApiServer)

    ''' <summary>Opens Options ▸ Load POS Data From EVE Servers, answering its introduction while it shows.</summary>
    Private Shared Sub OpenTowerApiForm(ByVal main As MainForm, ByVal reply As Action(Of TowerAPIForm))
        ' The introduction is answered only when DisplayTowerAPIIntro is on, so the helper works
        ' however the saved setting stands.
        If Ui.Settings.DisplayTowerAPIIntro Then Ui.Answer(Of MsgBoxForm)(Sub(f) f.CloseMegBoxFormSimpleButton.PerformClick())
        Ui.Answer(Of TowerAPIForm)(reply)
        ' The click comes after both answers are set up, in the order the introduction and then
        ' TowerAPIForm are expected to appear.
        main.LoadPOSDataBarButtonItem.PerformClick()
    End Sub

    ''' <summary>Looks the account up, finds its towers and adds the first two.</summary>
    Private Shared Sub AddApiTowers(ByVal main As MainForm, ByVal check As Action(Of TowerAPIForm))
        OpenTowerApiForm(main, Sub(f)
                                       ' Account lookup is clicked before the tower search, and
                                       ' the towers are checked before the add button, following
                                       ' the order the form's steps are used in.
                                       f.UserIDTextBox.Text = "1000001"
                                       f.APIKeyTextBox.Text = "EXAMPLEKEY2026"
                                       f.LookupAccountSimpleButton.PerformClick()
                                       f.FindTowerDataSimpleButton.PerformClick()
                                       ' Items 0 and 1 are checked, so of the three towers listed
                                       ' the first two, unique IDs 1001 and 1002, are added; the
                                       ' calling tests then see two tabs.
                                       f.TowerCheckedListBoxControl.SetItemChecked(0, True)
                                       f.TowerCheckedListBoxControl.SetItemChecked(1, True)
                                       ' check runs after the list is filled and selected but
                                       ' before the add click, so callers read the form's state
                                       ' while it is still open.
                                       check(f)
                                       f.AddSelectedTowersSimpleButton.PerformClick()
                                   End Sub)
    End Sub

    <Fact>
    Public Sub TowersFoundThroughTheApiAreAddedAsApiTowers()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   ' The values are copied out inside the callback and asserted after AddApiTowers
                   ' returns and the form is gone.
                   Dim characters As Integer, characterID As String = Nothing, towers As New List(Of String)
                   AddApiTowers(main, Sub(f)
                                          characters = f.CharactersComboBox.Properties.Items.Count
                                          characterID = f.CharacterIDTextBox.Text
                                          For Each item As Object In f.TowerCheckedListBoxControl.Items
                                              towers.Add(item.ToString)
                                          Next
                                      End Sub)
                   Assert.Equal(2, characters)
                   Assert.Equal("90000001", characterID)
                   Assert.Equal({"Amarr Control Tower - Unique ID: 1001 - Moon ID: Jita IV - Moon 4",
                                 "Caldari Control Tower Medium - Unique ID: 1002 - Moon ID: Amarr VIII (Oris) - Moon 1",
                                 "Minmatar Control Tower Small - Unique ID: 1003 - Moon ID: Rens VI - Moon 8"}, towers)

                   Assert.Equal(2, main.POSListXtraTabControl.TabPages.Count)
                   ' Tab index 1 holds the second checked tower, unique ID 1002, whose fields the
                   ' asserts below check.
                   Dim page As XtraPOSTabPage = CType(main.POSListXtraTabControl.TabPages(1), XtraPOSTabPage)
                   main.POSListXtraTabControl.SelectedTabPage = page
                   page.Update()
                   Assert.Equal("1002", page.TowerIDTextEdit.Text)
                   Assert.Equal("Caldari Control Tower Medium", page.POSListComboBox.Text)
                   ' For an API tower the type combo is locked and the layout caption reads Tower
                   ' (API):.
                   Assert.False(page.POSListComboBox.Enabled)
                   Assert.Equal("Tower (API):", page.TowerListLayoutControlItem.Text)
                   Assert.Equal("Amarr VIII (Oris) - Moon 1", page.POSLocationTextBox.Text)
                   ' The account's user ID and character ID are kept in the settings as the master
                   ' IDs.
                   Assert.Equal("1000001", Ui.Settings.MasterUserID)
                   Assert.Equal("90000001", Ui.Settings.MasterCharacterID)
                   ' ReturnSystemName resolves a known system ID to its name; for one it cannot
                   ' resolve, as 2187 shows, it falls back to "System ID" followed by the number.
                   Assert.Equal("Amarr", GeneralFunctions.ReturnSystemName("30002187"))
                   Assert.Equal("System ID 2187", GeneralFunctions.ReturnSystemName("2187"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AWrongKeyShowsTheApiError()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Dim message As String = Nothing
                   ' Two DialogForm answers are set: the first records the message text, and the
                   ' second dismisses a further dialog the failed lookup is expected to raise.
                   OpenTowerApiForm(main, Sub(f)
                                                  f.UserIDTextBox.Text = "1000001"
                                                  f.APIKeyTextBox.Text = "WRONG"
                                                  Ui.Answer(Of DialogForm)(Sub(d)
                                                                               message = d.LabelControl1.Text
                                                                               d.OKSimpleButton.PerformClick()
                                                                           End Sub)
                                                  Ui.Answer(Of DialogForm)(Sub(d) d.OKSimpleButton.PerformClick())
                                                  f.LookupAccountSimpleButton.PerformClick()
                                                  f.Close()
                                              End Sub)
                   ' Only the authentication text is checked, so other wording around it in the
                   ' message may change.
                   Assert.Contains("Authentication failure.", message)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheProxySettingsAreAppliedAndRemembered()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   OpenTowerApiForm(main, Sub(f)
                                                  ' The proxy boxes start disabled; after option 2 is
                                                  ' chosen the port box is enabled.
                                                  Assert.False(f.HTTPProxyTextBox.Enabled)
                                                  f.HTTPProxyTextBox.Text = "proxy.example"
                                                  f.HTTPPortTextBox.Text = "3128"
                                                  f.ProxySettingsRadioGroup.EditValue = 2
                                                  Assert.True(f.HTTPPortTextBox.Enabled)
                                                  f.Close()
                                              End Sub)
                   ' After Close, the settings hold option 2, the host name and the port parsed to
                   ' the number 3128.
                   Assert.Equal(2, Ui.Settings.ProxyConfig)
                   Assert.Equal("proxy.example", Ui.Settings.HTTPProxyName)
                   Assert.Equal(3128, Ui.Settings.HTTPProxyPort)

                   Dim title As String = Nothing
                   OpenTowerApiForm(main, Sub(f)
                                                  ' On reopening, the form shows the remembered option
                                                  ' and host name.
                                                  Assert.Equal(2, f.ProxySettingsRadioGroup.EditValue)
                                                  Assert.Equal("proxy.example", f.HTTPProxyTextBox.Text)
                                                  ' A non-numeric port is expected to raise a dialog
                                                  ' titled Proxy Setup Error, which is answered before
                                                  ' the radio group is changed.
                                                  f.HTTPPortTextBox.Text = "none"
                                                  Ui.Answer(Of DialogForm)(Sub(d)
                                                                               title = d.Text
                                                                               d.OKSimpleButton.PerformClick()
                                                                           End Sub)
                                                  f.ProxySettingsRadioGroup.EditValue = 1
                                                  ' Ends on option 0 with an empty port, which the
                                                  ' settings then hold as ProxyConfig 0 and port 0.
                                                  f.ProxySettingsRadioGroup.EditValue = 0
                                                  f.HTTPPortTextBox.Text = ""
                                                  f.Close()
                                              End Sub)
                   Assert.Equal("Proxy Setup Error", title)
                   Assert.Equal(0, Ui.Settings.ProxyConfig)
                   Assert.Equal(0, Ui.Settings.HTTPProxyPort)
               End Sub)
    End Sub

    <Fact>
    Public Sub DownloadFillsTheFuelFromTheTowersFuelList()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   AddApiTowers(main, Sub(f)
                                      End Sub)
                   ' The supply tab is selected and tab 0 clicked, so the download applies to the
                   ' first API tower, ID 1001.
                   main.FuelRequirementsTabControl.SelectedTabPage = main.FuelSupplyXtraTabPage
                   Ui.ClickTab(main.POSListXtraTabControl, 0)
                   Assert.True(main.DownloadFuelSimpleButton.Enabled)
                   ' Each download is answered with one DialogForm and, when the after-download
                   ' setting is on, one MsgBoxForm.
                   Ui.Answer(Of DialogForm)(Sub(f) f.OKSimpleButton.PerformClick())
                   If Ui.Settings.DisplayAfterDownloadMessage Then Ui.Answer(Of MsgBoxForm)(Sub(f) f.CloseMegBoxFormSimpleButton.PerformClick())
                   main.DownloadFuelSimpleButton.PerformClick()
                   Assert.Equal("30000", main.HeavyWaterTextBox.Text)

                   Ui.ClickTab(main.POSListXtraTabControl, 1)
                   Ui.Answer(Of DialogForm)(Sub(f) f.OKSimpleButton.PerformClick())
                   If Ui.Settings.DisplayAfterDownloadMessage Then Ui.Answer(Of MsgBoxForm)(Sub(f) f.CloseMegBoxFormSimpleButton.PerformClick())
                   main.DownloadFuelSimpleButton.PerformClick()
                   Assert.Equal("300", main.EnrichedUraniumTextBox.Text)
                   Assert.Equal("30000", main.IsotopesTextBox.Text)
                   ' After downloading for tower 1002, heavy water is empty again: each download
                   ' replaces the boxes rather than keeping the previous tower's values.
                   Assert.Equal("", main.HeavyWaterTextBox.Text)
                   Assert.StartsWith("Current Tower Status as of Eve Time ", main.CurrentTowerStatusLabelControl.Text)
                   ' Tower 1002 comes back reinforced, and its fuel left reads 6 days 6 hours.
                   Assert.Contains(": Reinforced until ", main.CurrentTowerStatusLabelControl.Text)
                   Assert.Equal("0 week 6 days 6 hours", main.FuelLeftLabel.Text)
               End Sub)
    End Sub
End Class
