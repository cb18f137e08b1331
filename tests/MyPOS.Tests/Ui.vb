' Runs each test on one Windows Forms thread, where the program's own MainForm lives, and answers
' the modal windows that a menu or button opens the way a user would.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Ui
    Private ReadOnly ThreadReady As New Threading.ManualResetEvent(False)
    Private Invoker As Control
    Private ReadOnly Answers As New Queue(Of Func(Of Form, Action))
    Private Unexpected As String
    Private WaitingSince As Date
    Private Replying As Boolean

    ''' <summary>The program's main form, shown once with its data files, as the program starts it.</summary>
    Friend ReadOnly Property Main As MainForm
        Get
            Return Global.MyPOS.My.MyProject.Forms.MainForm
        End Get
    End Property

    ''' <summary>The program's own settings.</summary>
    Friend ReadOnly Property Settings As Global.MyPOS.My.MySettings
        Get
            Return Global.MyPOS.My.MySettings.Default
        End Get
    End Property

    ''' <summary>
    ''' Shows the main form as the program starts it, the first time from default settings,
    ''' answering the welcome message with "Don't show me this again"; later calls find it open, clear its towers and set the interval back to one hour.
    ''' </summary>
    Friend Function Started() As MainForm
        If Main.Visible Then
            Dim pages As TabControl.TabPageCollection = Main.POSListXtraTabControl.TabPages
            While pages.Count > 0 AndAlso pages(0) IsNot Main.XtraTabPageForPOSFittings
                Main.ClearTowerBarButtonItem.PerformClick()
            End While
            If pages.Count = 0 Then pages.Add(Main.XtraTabPageForPOSFittings)
            Main.IntervalComboBox.Text = "Hours"
            Main.TimeIntervalNumericUpDown.Value = 1
            Main.FuelRequirementsTabControl.SelectedTabPage = Main.FuelRequirementsXtraTabPage
            GeneralFunctions.FileModified = False
            Return Main
        End If
        ' The data files lie beside the program; under the test host that is the host's folder.
        For Each name As String In {"towers.xml", "fittings.xml", "catagories.xml", "SystemData.txt", "MoonData.txt"}
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), IO.Path.Combine(Application.StartupPath, name), True)
        Next
        If GeneralFunctions.TowersDataset.Tables.Count = 0 Then Settings.Reset()
        GeneralFunctions.TowersDataset = New DataSet
        GeneralFunctions.StructuresDataSet = New DataSet
        If Settings.DisplayFirstTimeStartMessage Then
            Answer(Of MsgBoxForm)(Sub(f)
                                      f.DontShowMeThisAgainCheckEdit.Checked = True
                                      f.CloseMegBoxFormSimpleButton.PerformClick()
                                  End Sub)
        End If
        Main.Show()
        Pump()
        Return Main
    End Function

    ''' <summary>Runs a test body on the forms thread and passes on what it throws.</summary>
    Friend Sub Run(ByVal body As Action)
        StartThread()
        Dim failure As Exception = Nothing
        Invoker.Invoke(Sub()
                           Unexpected = Nothing
                           Try
                               body()
                           Catch ex As Exception
                               failure = ex
                           End Try
                           Answers.Clear()
                       End Sub)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        If Unexpected IsNot Nothing Then Throw New Exception("Unexpected window: " & Unexpected)
    End Sub

    ''' <summary>The next window of type T that opens is answered by reply.</summary>
    Friend Sub Answer(Of T As Form)(ByVal reply As Action(Of T))
        Answers.Enqueue(Function(f) If(TypeOf f Is T, Sub() reply(CType(f, T)), Nothing))
    End Sub

    ''' <summary>The file name that the last file dialog answered offered before it was typed over.</summary>
    Friend OfferedFileName As String

    ''' <summary>The next file dialog is answered with this path, as typed in its file name box.</summary>
    Friend Sub AnswerFile(ByVal path As String)
        Answers.Enqueue(Function(f)
                            Dim box As ComboBox = Nothing, accept As Button = Nothing
                            FindFileControls(f, box, accept)
                            If box Is Nothing OrElse accept Is Nothing Then Return Nothing
                            Return Sub()
                                       OfferedFileName = box.Text
                                       box.Text = path
                                       accept.PerformClick()
                                   End Sub
                        End Function)
    End Sub

    Private Sub FindFileControls(ByVal parent As Control, ByRef box As ComboBox, ByRef accept As Button)
        For Each child As Control In parent.Controls
            If TypeOf child Is ComboBox AndAlso CType(child, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then box = CType(child, ComboBox)
            If TypeOf child Is Button AndAlso (child.Text.Contains("Save") OrElse child.Text.Contains("Open")) Then accept = CType(child, Button)
            FindFileControls(child, box, accept)
        Next
    End Sub

    ''' <summary>Closes the main form, answering No to saving changes, and starts it again.</summary>
    Friend Function Restarted() As MainForm
        If GeneralFunctions.FileModified Then Answer(Of DialogForm)(Sub(f) f.NoSimpleButton.PerformClick())
        Main.Close()
        Return Started()
    End Function

    ''' <summary>A new file name in the temporary folder.</summary>
    Friend Function TempFile(ByVal extension As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & extension)
    End Function

    ''' <summary>Each fitted structure of a tower with its status, as the fitting list shows them.</summary>
    Friend Function Rows(ByVal page As XtraPOSTabPage) As String()
        Dim result As New List(Of String)
        For Each item As ListViewItem In page.FitmentListView.Items
            result.Add(item.Text & " " & item.SubItems(3).Text)
        Next
        Return result.ToArray()
    End Function

    ''' <summary>Adds a tower as Add a Tower does, answering its hint while it shows.</summary>
    Friend Function AddTower() As XtraPOSTabPage
        If Settings.DisplayAddTowerInformation Then Answer(Of MsgBoxForm)(Sub(f) f.CloseMegBoxFormSimpleButton.PerformClick())
        Main.AddATowerBarButtonItem.PerformClick()
        Return CType(Main.POSListXtraTabControl.SelectedTabPage, XtraPOSTabPage)
    End Function

    ''' <summary>Fits a structure to a tower by double-clicking it in the tree.</summary>
    Friend Sub Fit(ByVal page As XtraPOSTabPage, ByVal structureName As String)
        SelectStructure(page, structureName)
        DoubleClick(page.StructuresTreeView)
    End Sub

    ''' <summary>Selects a structure in the tower's tree.</summary>
    Friend Sub SelectStructure(ByVal page As XtraPOSTabPage, ByVal structureName As String)
        For Each category As TreeNode In page.StructuresTreeView.Nodes
            For Each node As TreeNode In category.Nodes
                If node.Text = structureName Then page.StructuresTreeView.SelectedNode = node
            Next
        Next
    End Sub

    ''' <summary>Raises a control's DoubleClick as a double click of the mouse does.</summary>
    Friend Sub DoubleClick(ByVal target As Control)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks a tab of a tab control with the mouse, then lets the page that shows paint.</summary>
    Friend Sub ClickTab(ByVal tabs As TabControl, ByVal index As Integer)
        Dim inside As Point = tabs.GetTabRect(index).Location + New Size(5, 5)
        Dim press As New MouseEventArgs(MouseButtons.Left, 1, inside.X, inside.Y, 0)
        For Each name As String In {"OnMouseDown", "OnMouseUp"}
            GetType(Control).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(tabs, New Object() {press})
        Next
        Pump()
    End Sub

    ''' <summary>Lets the forms thread handle its waiting messages.</summary>
    Friend Sub Pump()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    Private Sub StartThread()
        If Invoker IsNot Nothing Then Return
        Dim thread As New Threading.Thread(AddressOf RunForms)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        ThreadReady.WaitOne()
    End Sub

    Private Sub RunForms()
        Invoker = New Control
        Invoker.CreateControl()
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, AddressOf AnswerWindows
        timer.Start()
        ThreadReady.Set()
        Application.Run()
    End Sub

    ''' <summary>Gives each open modal window to the next answer; one left waiting is closed and reported.</summary>
    Private Sub AnswerWindows(ByVal sender As Object, ByVal e As EventArgs)
        If Replying Then Return
        Dim modal As Form = Nothing
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso f.Visible Then modal = f
        Next
        If modal Is Nothing Then
            WaitingSince = Date.MaxValue
            Return
        End If
        Dim reply As Action = If(Answers.Count > 0, Answers.Peek()(modal), Nothing)
        If reply IsNot Nothing Then
            ' The answer runs from the message loop, not from this tick, so that the windows it
            ' opens in turn are answered too.
            Answers.Dequeue()
            WaitingSince = Date.MaxValue
            Replying = True
            Invoker.BeginInvoke(Sub()
                                    Replying = False
                                    reply()
                                End Sub)
        ElseIf WaitingSince = Date.MaxValue Then
            WaitingSince = Date.Now
        ElseIf Date.Now - WaitingSince > TimeSpan.FromSeconds(3) Then
            Unexpected = modal.GetType().Name & " """ & modal.Text & """"
            modal.Close()
            WaitingSince = Date.MaxValue
        End If
    End Sub
End Module
