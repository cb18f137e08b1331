' Runs each test on one Windows Forms thread, where the program's own MainForm lives, and answers
' the modal windows that a job opens the way a user would.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Ui
    Private ReadOnly ThreadReady As New Threading.ManualResetEvent(False)
    Private Invoker As Control
    Private ReadOnly Answers As New Queue(Of Func(Of Form, Boolean))
    Private Unexpected As String
    Private WaitingSince As Date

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
    ''' Shows the main form as the program starts it, from default settings, answering the welcome
    ''' message with "Don't show me this again"; later calls find it open and put back its start page.
    ''' </summary>
    Friend Function Started() As MainForm
        If Main.Visible Then
            Main.POSListXtraTabControl.TabPages.Clear()
            Main.POSListXtraTabControl.TabPages.Add(Main.XtraTabPageForPOSFittings)
            GeneralFunctions.FileModified = False
            Return Main
        End If
        ' The data files lie beside the program; under the test host that is the host's folder.
        For Each name As String In {"towers.xml", "fittings.xml", "catagories.xml", "SystemData.txt", "MoonData.txt"}
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), IO.Path.Combine(Application.StartupPath, name), True)
        Next
        GeneralFunctions.TowersDataset = New DataSet
        GeneralFunctions.StructuresDataSet = New DataSet
        Settings.Reset()
        Answer(Of MsgBoxForm)(Sub(f)
                                  f.DontShowMeThisAgainCheckEdit.Checked = True
                                  f.CloseMegBoxFormSimpleButton.PerformClick()
                              End Sub)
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
        Answers.Enqueue(Function(f)
                            If Not TypeOf f Is T Then Return False
                            reply(CType(f, T))
                            Return True
                        End Function)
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
        Dim modal As Form = Nothing
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso f.Visible Then modal = f
        Next
        If modal Is Nothing Then
            WaitingSince = Date.MaxValue
            Return
        End If
        If Answers.Count > 0 AndAlso Answers.Peek()(modal) Then
            Answers.Dequeue()
            WaitingSince = Date.MaxValue
        ElseIf WaitingSince = Date.MaxValue Then
            WaitingSince = Date.Now
        ElseIf Date.Now - WaitingSince > TimeSpan.FromSeconds(3) Then
            Unexpected = modal.GetType().Name & " """ & modal.Text & """"
            modal.Close()
            WaitingSince = Date.MaxValue
        End If
    End Sub
End Module
