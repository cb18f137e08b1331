''' <summary>
''' Lets a user look up the characters on an API account, pick one, download that character's
''' starbase list, and collect the chosen towers into TowerData. The lookup button fills
''' myCharacters and the character combo. Picking a name copies its character and corporation IDs
''' into textboxes, and the tower download reads those textboxes. Each tower is labelled with a moon
''' name from MoonData.txt, or with a system name when no moon name is found, and checked entries
''' are appended to TowerData before the form closes. Credentials and proxy choices are restored
''' from My.Settings on load, applied to libeveapi by SetupProxy, and saved back when the form
''' closes.
''' </summary>
Public Class TowerAPIForm

    Private mTowerData As String
    Private CurrentProxyConfig As Integer
    ''' <summary>
    ''' Holds one account character as returned by the character list call, so the selection handler
    ''' can match by name without calling the API again.
    ''' </summary>
    Private Structure myCharacterInfo
        Public CharacterName As String
        Public CharacterID As Integer
        Public CorpName As String
        Public CorpID As Integer
    End Structure

    ''' <summary>
    ''' Filled by the lookup button and searched by the selection handler; it stays Nothing until a
    ''' lookup succeeds.
    ''' </summary>
    Private myCharacters() As myCharacterInfo

#Region "Properties"
    ''' <summary>
    ''' Collects the text of every tower added through the add button, each followed by a pipe; the
    ''' form appends to it and never clears it.
    ''' </summary>
    Property TowerData() As String
        Get
            Return mTowerData
        End Get
        Set(ByVal value As String)
            mTowerData = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Asks libeveapi for the account's characters using the user ID and API key, then rebuilds
    ''' both myCharacters and the combo list from the result.
    ''' </summary>
    Private Sub LookupAccountSimpleButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LookupAccountSimpleButton.Click
        Dim mCharacterList As New libeveapi.CharacterList
        Try
            mCharacterList = libeveapi.EveApi.GetAccountCharacters(CInt(UserIDTextBox.Text), APIKeyTextBox.Text)
        Catch ex As Exception
            GeneralFunctions.DisplayDialogBoxForm("Error getting character list.  Details of this error: " & vbNewLine & ex.Message, "API Error", False, 225, False)
        End Try

        If mCharacterList.CharacterListItems.Length > 0 Then
            ' ReDim with the item count gives count + 1 slots, so the last slot stays empty; for 3
            ' characters the indices are 0 to 3, and the selection handler's loop to UBound - 1
            ' compares only slots 0 to 2.
            ReDim myCharacters(mCharacterList.CharacterListItems.Length)
            CharactersComboBox.Properties.Items.Clear()
            For index As Integer = 0 To mCharacterList.CharacterListItems.Length - 1

                myCharacters(index).CharacterName = mCharacterList.CharacterListItems(index).Name
                myCharacters(index).CharacterID = mCharacterList.CharacterListItems(index).CharacterId
                myCharacters(index).CorpName = mCharacterList.CharacterListItems(index).CorporationName
                myCharacters(index).CorpID = mCharacterList.CharacterListItems(index).CorporationId

                CharactersComboBox.Properties.Items.Add(myCharacters(index).CharacterName)
            Next

            ' Setting the index raises SelectedIndexChanged, which fills the ID textboxes for the
            ' first character and enables the tower download button.
            CharactersComboBox.SelectedIndex = 0
        Else
            GeneralFunctions.DisplayDialogBoxForm("No characters were found on that account or the API information was not entered correctly. Please try again.", "No Characters Found", False, 225, False)
        End If

    End Sub

    ''' <summary>
    ''' Enables the download button only when a name is shown, and copies the IDs of the character
    ''' with that name into the textboxes.
    ''' </summary>
    Private Sub CharactersComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CharactersComboBox.SelectedIndexChanged

        If CharactersComboBox.Text <> "" Then
            FindTowerDataSimpleButton.Enabled = True
        Else
            FindTowerDataSimpleButton.Enabled = False
        End If

        ' The loop does not stop at the first match, so if two characters share a name, the later
        ' one's IDs end up in the textboxes.
        For x As Integer = 0 To UBound(myCharacters) - 1
            If myCharacters(x).CharacterName = CharactersComboBox.Text Then
                CharacterIDTextBox.Text = myCharacters(x).CharacterID.ToString
                CorpIDTextBox.Text = myCharacters(x).CorpID.ToString
                CorpNameTextBox.Text = myCharacters(x).CorpName.ToString
            End If
        Next

    End Sub

    ''' <summary>
    ''' Downloads the starbase list for the user ID and character ID in the textboxes, then fills
    ''' the checked list with one labelled line per tower, updating the status text as it goes.
    ''' </summary>
    Private Sub FindTowerDataSimpleButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FindTowerDataSimpleButton.Click
        ' Lets the code below tell a failed call apart from a successful call that returned no
        ' towers, so the "no towers" dialog appears only in the second case.
        Dim hadError As Boolean = False
        'This variable is used later
        EmptySpaceItemForTowerInfo.Text = "Status: Retrieving towers..."
        EmptySpaceItemForTowerInfo.TextVisible = True

        Dim mStarbaseList As New libeveapi.StarbaseList

        'Call the API and get the tower list
        Try
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            mStarbaseList = libeveapi.EveApi.GetStarbaseList(CInt(UserIDTextBox.Text), CInt(CharacterIDTextBox.Text), APIKeyTextBox.Text)
            ' The time is saved so the next load can show it in the last-call label.
            My.Settings.LastAPICall = Date.Now

            EmptySpaceItemForTowerInfo.Text = "Status: Found " & mStarbaseList.StarbaseListItems.Length & " towers..."
            ' Refresh forces the status text to repaint, since the whole loop runs on the UI
            ' thread without returning to the message loop.
            Me.Refresh()
        Catch ex As Exception
            GeneralFunctions.DisplayDialogBoxForm("Error getting tower list.  Details of this error: " & vbNewLine & ex.Message, "API Error", False, 225, False)
            hadError = True
        Finally
            Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

        Me.Refresh()

        'If no error and we got something back, then fill the checklist boxes
        If mStarbaseList.StarbaseListItems.Length > 0 Then
            Try
                Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                Dim mMoonName As String = String.Empty
                TowerCheckedListBoxControl.Items.Clear()
                ' Each pass looks up a moon name, which rereads MoonData.txt, so the time taken
                ' grows with the tower count.
                For index As Integer = 0 To mStarbaseList.StarbaseListItems.Length - 1
                    EmptySpaceItemForTowerInfo.Text = "Status: Looking up tower & moon name(" & index + 1 & "/" & mStarbaseList.StarbaseListItems.Length & ")"
                    Me.Refresh()
                    mMoonName = ReturnMoonName(mStarbaseList.StarbaseListItems(index).MoonId.ToString)
                    If String.IsNullOrEmpty(mMoonName) Then
                        ' When MoonData.txt has no entry for the moon, the tower's location ID is
                        ' passed to GeneralFunctions.ReturnSystemName instead.
                        mMoonName = " - System ID: " & GeneralFunctions.ReturnSystemName(mStarbaseList.StarbaseListItems(index).LocationId.ToString)
                        If String.IsNullOrEmpty(mMoonName) Then
                            mMoonName = " - Moon ID: " & mStarbaseList.StarbaseListItems(index).MoonId.ToString
                        End If
                    End If
                    ' TowerData later receives this text unchanged when the tower is checked, so
                    ' any change to this layout changes what TowerData carries.
                    TowerCheckedListBoxControl.Items.Add(GeneralFunctions.GetTowerNameFromID(mStarbaseList.StarbaseListItems(index).TypeId) & " - Unique ID: " & mStarbaseList.StarbaseListItems(index).ItemId.ToString & " - Moon ID: " & mMoonName)
                Next

            Catch ex As Exception
                'Do nothing for now

            Finally
                ' Runs even when a lookup inside the loop throws, so the cursor is always reset
                ' and the status reads complete, with only the towers added before the failure.
                Cursor.Current = System.Windows.Forms.Cursors.Default
                EmptySpaceItemForTowerInfo.Text = "Status: Tower download complete."
                Me.Refresh()
            End Try
        ElseIf hadError = False Then
            'We didn't have any errors, but we didn't get anything back.. This should only throw if a corp has no towers though
            GeneralFunctions.DisplayDialogBoxForm("No towers found on file for this corp.", "No Towers", False, 225, False)
        End If
        ' The add button is usable only when the list has at least one tower, whatever the outcome
        ' of the download.
        If TowerCheckedListBoxControl.Items.Count > 0 Then
            AddSelectedTowersSimpleButton.Enabled = True
        Else
            AddSelectedTowersSimpleButton.Enabled = False
        End If

        EmptySpaceItemForTowerInfo.TextVisible = False

    End Sub

    Private Sub AddSelectedTowersSimpleButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddSelectedTowersSimpleButton.Click

        ' Stops here with a message if nothing is checked, leaving TowerData unchanged and the
        ' form open.
        If TowerCheckedListBoxControl.CheckedItems.Count < 1 Then
            GeneralFunctions.DisplayDialogBoxForm("Please select one or more towers to download and try again.", "No Towers Selected", False, 225, False)
            Return
        End If

        For addingtowers As Integer = 0 To TowerCheckedListBoxControl.CheckedItems.Count - 1
            ' Each entry is followed by a pipe, so two checked towers A and B give "A|B|", added
            ' after whatever TowerData already held.
            TowerData = TowerData & TowerCheckedListBoxControl.CheckedItems(addingtowers).ToString & "|"
        Next

        ' Closing raises FormClosing, which saves the current textbox values to My.Settings.
        Me.Close()

    End Sub

    Private Sub TowerAPIForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        'Remember this for next time
        My.Settings.ProxyConfig = CInt(Val(ProxySettingsRadioGroup.EditValue))
        ' The proxy password is stored as plain text in the settings, just as it was typed.
        My.Settings.HTTPProxyName = HTTPProxyTextBox.Text
        ' A non-numeric or empty port is stored as 0.
        My.Settings.HTTPProxyPort = CInt(Val(HTTPPortTextBox.Text))
        My.Settings.HTTPProxyUser = DomainandUserTextBox.Text
        My.Settings.HTTPProxyPassword = PasswordTextBox.Text
        My.Settings.MasterAPIKey = APIKeyTextBox.Text
        My.Settings.MasterCharacterID = CharacterIDTextBox.Text
        My.Settings.MasterUserID = UserIDTextBox.Text
        My.Settings.CorpName = CorpNameTextBox.Text
        My.Settings.CharacterName = CharactersComboBox.Text
        ' Without Save the values would last only for this run of the program.
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Restores the saved fields, applies the proxy, enables the download button when enough saved
    ''' data exists, and may show a one-time introduction.
    ''' </summary>
    Private Sub TowerAPIForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        'Get Settings
        ProxySettingsRadioGroup.EditValue = My.Settings.ProxyConfig
        ' The proxy textboxes must be filled before SetupProxy runs, because manual mode reads
        ' them rather than the settings.
        HTTPProxyTextBox.Text = My.Settings.HTTPProxyName
        HTTPPortTextBox.Text = My.Settings.HTTPProxyPort.ToString
        DomainandUserTextBox.Text = My.Settings.HTTPProxyUser
        PasswordTextBox.Text = My.Settings.HTTPProxyPassword
        APIKeyTextBox.Text = My.Settings.MasterAPIKey
        CharacterIDTextBox.Text = My.Settings.MasterCharacterID
        UserIDTextBox.Text = My.Settings.MasterUserID
        CorpNameTextBox.Text = My.Settings.CorpName
        CharactersComboBox.Text = My.Settings.CharacterName
        LastTowerAPICallLabelControl.Text = "The API for tower data is only available every 6 hours.  Last call was: " & My.Settings.LastAPICall

        'Get the proxy setup here
        SetupProxy()

        'if we have enough data to do it from the last time, turn on the download button
        If UserIDTextBox.Text <> "" And APIKeyTextBox.Text <> "" And CharacterIDTextBox.Text <> "" Then
            ' Downloading needs the user ID, API key and character ID, which may all come from the
            ' last session without a new lookup.
            FindTowerDataSimpleButton.Enabled = True
        Else
            FindTowerDataSimpleButton.Enabled = False
        End If

        If My.Settings.DisplayTowerAPIIntro = True Then
            ' The introduction keeps appearing on later loads until the dialog returns True, which
            ' then clears the setting.
            My.Settings.DisplayTowerAPIIntro = Not GeneralFunctions.DisplayMsgBoxForm("Towers retrieved through the API will have a hidden field added to them called TowerID which uniquely identifies a tower on the CCP servers and will be saved to file.  You will be able to tell a tower was obtained from the API because the tower type will have a (API) tag and not be changable.  The advantage to getting your tower list from the API is current fuel supply can be downloaded using the Download button on the fuel supply tab instead of manually entering this info.  If you've already configured a tower without downloading it from the API you can save the tower fitting, download the tower using the API, then apply the tower fitting to the tower you downloaded.  Note that CCP only provides basic tower information which does not include fitting or even CPU/PG used.", "Tower API Introduction")
        End If

        'Enable/disable the textboxes as needed
        EnableProxyBoxes()

    End Sub

    ''' <summary>
    ''' Only value 2, the manual configuration, makes the host, port, user and password boxes
    ''' editable; the other three boxes follow the host box.
    ''' </summary>
    Private Sub EnableProxyBoxes()
        If CInt(ProxySettingsRadioGroup.EditValue) = 2 Then
            HTTPProxyTextBox.Enabled = True
        Else
            HTTPProxyTextBox.Enabled = False
        End If

        HTTPPortTextBox.Enabled = HTTPProxyTextBox.Enabled
        DomainandUserTextBox.Enabled = HTTPProxyTextBox.Enabled
        PasswordTextBox.Enabled = HTTPProxyTextBox.Enabled
    End Sub

    Private Sub ProxySettingsRadioGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProxySettingsRadioGroup.SelectedIndexChanged
        ' The setting is written before SetupProxy because SetupProxy reads
        ' My.Settings.ProxyConfig, not the radio group.
        My.Settings.ProxyConfig = CInt(ProxySettingsRadioGroup.EditValue)
        SetupProxy()
        EnableProxyBoxes()
    End Sub
    Private Sub MyEVEAPILinkLabel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles MyEVEAPILinkLabel.LinkClicked
        'Shell to explorer and open the webpage
        System.Diagnostics.Process.Start("http://myeve.eve-online.com/api/default.asp")
        ' Marks the link as visited after the page has been opened.
        MyEVEAPILinkLabel.LinkVisited = True
    End Sub

#Region "Proxy"
    ''' <summary>
    ''' Applies the saved proxy mode to libeveapi; any failure shows the error and falls back to a
    ''' direct connection. A mode other than 0, 1 or 2 leaves the current proxy as it is.
    ''' </summary>
    Private Sub SetupProxy()

        Try

            Select Case (My.Settings.ProxyConfig)
                Case 0   'Direct Connection
                    libeveapi.EveApi.UnsetProxy()
                Case 1   'proxy settings from IE
                    Dim proxyArray() As String
                    ' The registry value is expected as host:port, so "proxyhost:8080" gives host
                    ' "proxyhost" and port 8080; a value without a colon makes index 1 throw, and
                    ' the catch below handles it.
                    proxyArray = Split(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings", "ProxyServer", "").ToString, ":")
                    libeveapi.EveApi.SetProxy(proxyArray(0), CInt(proxyArray(1)))
                Case 2   'Manual Proxy Configuration
                    'Check to see if there's no connection info
                    If String.IsNullOrEmpty(HTTPProxyTextBox.Text) Then
                        libeveapi.EveApi.UnsetProxy()
                    Else
                        If String.IsNullOrEmpty(DomainandUserTextBox.Text) Then
                            ' A non-numeric or empty port makes CInt throw, which ends in the
                            ' error dialog and a direct connection.
                            libeveapi.EveApi.SetProxy(HTTPProxyTextBox.Text, CInt(HTTPPortTextBox.Text))
                        Else
                            ' The credential overload is used only when a domain and user name has
                            ' been entered.
                            libeveapi.EveApi.SetProxy(HTTPProxyTextBox.Text, CInt(HTTPPortTextBox.Text), DomainandUserTextBox.Text, PasswordTextBox.Text)
                        End If
                    End If
            End Select

        Catch ex As Exception
            GeneralFunctions.DisplayDialogBoxForm("I was unable to setup the proxy information correctly.  Please try a different setting.  Details:" & vbNewLine & vbNewLine & ex.Message, "Proxy Setup Error", False, 225, False)
            libeveapi.EveApi.UnsetProxy()
        End Try

    End Sub
    ''' <summary>
    ''' Each proxy textbox reapplies the proxy when it loses focus, so edits take effect before the
    ''' next API call.
    ''' </summary>
    Private Sub HTTPProxyTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTTPProxyTextBox.LostFocus
        SetupProxy()
    End Sub

    Private Sub HTTPPortTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles HTTPPortTextBox.LostFocus
        SetupProxy()
    End Sub

    Private Sub PasswordTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasswordTextBox.LostFocus
        SetupProxy()
    End Sub

    Private Sub DomainandUserTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DomainandUserTextBox.LostFocus
        SetupProxy()
    End Sub
#End Region

    ''' <summary>
    ''' Reads MoonData.txt from the application folder and returns the name on the line that starts
    ''' with the given ID and a comma, or an empty string when there is no match or the read fails.
    ''' </summary>
    Private Function ReturnMoonName(ByVal MoonID As String) As String
        Try

            Dim fileReader As IO.StreamReader
            Dim MoonDataString As String
            Dim startPlace As Integer

            fileReader = New IO.StreamReader(Application.StartupPath & "\" & "MoonData.txt")
            MoonDataString = fileReader.ReadToEnd
            fileReader.Close()
            ' Adding a line feed in front lets the first line match, and the position found in the
            ' longer string equals the zero-based start of the ID in the original text.
            startPlace = (vbLf & MoonDataString).IndexOf(vbLf & MoonID & ",")

            ' The ID is matched only as a whole entry at the start of a line, the first line
            ' included. The name runs from the next comma to the end of that line. If the ID is
            ' absent, IndexOf gives -1, InStr rejects the start 0 and the catch below returns an
            ' empty string.
            Return Trim(Mid(MoonDataString, InStr(startPlace + 1, MoonDataString, ",") + 1, InStr(startPlace + 1, MoonDataString, vbLf) - startPlace - MoonID.Length - 3))

        Catch ex As Exception
            Return String.Empty
        End Try

    End Function

End Class
