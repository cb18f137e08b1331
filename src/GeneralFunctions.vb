' Loads tower and fitting data from XML files beside the executable into the module's shared
' DataSets, and offers small helpers used across the program: a tower-name lookup, modal message
' and dialog wrappers, and a system-name lookup in a text file. GetTowerNameFromID reads the
' Towers table, so PopulateTowerFuelReqs must run first; PopulateFittings fills the Structures
' table in the same way. Each XML loader reads flat elements into a growing structure array and
' closes a record when its last field arrives. It then trims the spare slot and copies the records
' into a new DataTable. Read errors are reported through DisplayDialogBoxForm, and whatever was
' read before the error is still loaded.
Imports System.Xml

Module GeneralFunctions
    Friend FileModified As Boolean = False

    Public PlaySounds As Boolean = True
    Public PauseGame As Boolean = False
    Public EndGame As Boolean = False
    ''' <summary>
    ''' Read once when the module is first used; later changes to the setting are not seen here
    ''' unless this field is assigned.
    ''' </summary>
    Public HiScore As Integer = My.Settings.HighScore
    Public KonamiCodeSequence As Integer = 0

    ''' <summary>
    ''' Gets one table, Towers, from PopulateTowerFuelReqs; GetTowerNameFromID reads it.
    ''' </summary>
    Friend TowersDataset As New DataSet
    ''' <summary>
    ''' Gets one table, Structures, from PopulateFittings.
    ''' </summary>
    Friend StructuresDataSet As New DataSet


    Friend Function GetTowerNameFromID(ByVal TowerTypeID As Integer) As String
        ' Filters Towers on ItemID and sorts by ItemName, so with several matches the
        ' alphabetically first name is returned, and with none, Nothing. For ID 12 the filter text
        ' is [ItemID]=12.
        Dim myDV As New DataView(TowersDataset.Tables("Towers"), ("[ItemID]=" & TowerTypeID), "ItemName", DataViewRowState.CurrentRows)
        If myDV.Count > 0 Then
            Return myDV(0).Item("ItemName").ToString
        Else
            Return Nothing
        End If
    End Function

    Friend Sub OpenPassedFile(ByVal FileName As String)
        MainForm.OpenFile(FileName, True)
    End Sub

    ''' <summary>
    ''' Shows MsgBoxForm modally and returns its BoxChecked value, which is read after ShowDialog
    ''' returns and before the form is disposed.
    ''' </summary>
    Friend Function DisplayMsgBoxForm(ByVal myStringToDisplay As String, ByVal myTitle As String) As Boolean
        Dim myM As New MsgBoxForm
        With myM
            .StringToDisplay = myStringToDisplay
            .DialogTitle = myTitle
            .ShowDialog()
            DisplayMsgBoxForm = .BoxChecked
            .Dispose()
        End With
    End Function

    ''' <summary>
    ''' Returns the button result of a modal DialogForm; FormHeight defaults to 225 and is passed on
    ''' as myHeight, and the result is copied before Dispose.
    ''' </summary>
    Friend Function DisplayDialogBoxForm(ByVal myStringToDisplay As String, ByVal myTitle As String, ByVal YesNoCancelForm As Boolean, Optional ByVal FormHeight As Integer = 225, Optional ByVal NoCancelButton As Boolean = False) As DialogResult
        Dim myD As New DialogForm
        With myD
            .StringToDisplay = myStringToDisplay
            .DialogTitle = myTitle
            .YesNoCancel = YesNoCancelForm
            .NoCancel = NoCancelButton
            .myHeight = FormHeight
            .ShowDialog()
            DisplayDialogBoxForm = .DialogResult
            .Dispose()
        End With
    End Function

    ''' <summary>
    ''' Returns the text after the first comma on the line that starts with SystemID in
    ''' SystemData.txt, or "System ID " plus the ID when the file or line can't be read.
    ''' </summary>
    Friend Function ReturnSystemName(ByVal SystemID As String) As String
        ReturnSystemName = "System ID " & SystemID
        Try
            Dim SysDat As New IO.StreamReader(Application.StartupPath & "\SystemData.txt")
            Dim SysDatString As String = SysDat.ReadToEnd
            SysDat.Close()
            ' The ID is matched only as a whole entry at the start of a line, the first line
            ' included. IndexOf is 0-based while InStr starts are 1-based. An ID not found (-1)
            ' makes InStr throw, so the fallback name stays.
            Dim SysIDLocation As Integer = (vbLf & SysDatString).IndexOf(vbLf & SystemID & ",")
            ' SysIDLocation + 1 is the ID's 1-based start. The length counts on CR LF line ends:
            ' for "7,Alpha" plus CR LF at the file start, the comma is at 2, the name starts at 3,
            ' LF is at 9, and 9 - 0 - 1 - 3 = 5 gives "Alpha". On a last line with no LF, InStr
            ' gives 0, the length goes negative, Mid throws and the fallback name stays.
            ReturnSystemName = Trim(Mid(SysDatString, _
                                                        (InStr(SysIDLocation + 1, SysDatString, ",") + 1), _
                                                        (InStr(SysIDLocation + 1, SysDatString, vbLf) - _
                                                        SysIDLocation - SystemID.Length - 3)))
        Catch ex As Exception
            'handle exception without popping down a msgbox because it would be dumb
        End Try
    End Function


    ''' <summary>
    ''' Staging record for one tower from towers.xml; each field goes to the Towers column of the
    ''' same name without the Req suffix.
    ''' </summary>
    Private Structure Towers
        Dim ItemID As Integer
        Dim ItemName As String
        Dim CPU As Integer
        Dim PG As Integer
        Dim EnrichedUraniumReq As Integer
        Dim OxygenReq As Integer
        Dim MechanicalPartsReq As Integer
        Dim CoolantReq As Integer
        Dim RoboticsReq As Integer
        Dim IsotopesReq As Integer
        Dim LiquidOzoneReq As Integer
        Dim HeavyWaterReq As Integer
        Dim ChartersReq As Integer
    End Structure

    ''' <summary>
    ''' Staging record for one fitting from fittings.xml, later copied into the Structures table.
    ''' </summary>
    Private Structure Fittings
        Dim CatagoryName As String
        Dim ItemID As Integer
        Dim ItemName As String
        Dim CPU As Integer
        Dim PG As Integer
    End Structure

    ''' <summary>
    ''' Starts with one empty slot; PopulateFittingCatagories fills and grows it, then trims it to
    ''' the names read, leaving a zero-length array when there are none.
    ''' </summary>
    Friend FittingCatagories(0) As String
    Friend Sub PopulateFittingCatagories()
        Dim xmlReader As XmlTextReader = New XmlTextReader(Application.StartupPath & "\catagories.xml")
        ' With no resolver, the reader fetches no external DTDs or entities that the file refers
        ' to.
        xmlReader.XmlResolver = Nothing
        Dim myCount As Integer
        Try
            While xmlReader.Read()
                Select Case xmlReader.NodeType
                    Case XmlNodeType.Element
                        If xmlReader.Name = "CatagoryName" Then
                            ' The array is grown one past the count after each name. The spare
                            ' slot is trimmed after the loop. ReadString stops on the end tag, so
                            ' the loop's Read still reaches a name that follows it directly.
                            FittingCatagories(myCount) = xmlReader.ReadString
                            myCount += 1
                            ReDim Preserve FittingCatagories(myCount)
                        End If
                End Select
            End While
        Catch ex As Exception
            ' An error ends the loop but keeps the names already read, and the trim below still
            ' runs.
            DisplayDialogBoxForm("There was a error reading the catagories.xml file.  " & _
                                 "Either the file is currupt or the file was not made with " & _
                                 "this verison of My POS.  Plese double check that " & _
                                 "fittings.xml exists in the My POS directory and try again.", _
                                 "File Corrupt or Missing", False)
        Finally
            xmlReader.Close()
        End Try
        ' Drops the spare slot left by the last grow.
        ReDim Preserve FittingCatagories(UBound(FittingCatagories) - 1)
    End Sub

    ''' <summary>
    ''' Reads fittings.xml into Fittings records, then copies them into a new Structures table. Runs
    ''' once only: a second call fails to add another table named Structures.
    ''' </summary>
    Friend Sub PopulateFittings()
        Dim myFittings(0) As Fittings
        Dim xmlReader As XmlTextReader = New XmlTextReader(Application.StartupPath & "\fittings.xml")
        xmlReader.XmlResolver = Nothing
        Dim myCount As Integer
        Try
            While xmlReader.Read()
                Select Case xmlReader.NodeType
                    Case XmlNodeType.Element
                        ' ReadElementString leaves the reader on the node after the end tag, and
                        ' the following Ifs test that node in the same pass, so elements with no
                        ' whitespace between them are still picked up in this order.
                        If xmlReader.Name = "CatagoryName" Then myFittings(myCount).CatagoryName = xmlReader.ReadElementString
                        If xmlReader.Name = "ItemID" Then myFittings(myCount).ItemID = CInt(xmlReader.ReadElementString)
                        If xmlReader.Name = "ItemName" Then myFittings(myCount).ItemName = xmlReader.ReadElementString
                        If xmlReader.Name = "CPU" Then myFittings(myCount).CPU = CInt(xmlReader.ReadElementString)
                        ' PG closes a record: the count moves on and the array gains a slot for
                        ' the next one, so PG must come last in each record.
                        If xmlReader.Name = "PG" Then
                            myFittings(myCount).PG = CInt(xmlReader.ReadElementString)
                            myCount += 1
                            ReDim Preserve myFittings(myCount)
                        End If
                End Select
            End While
        Catch ex As Exception
            ' A record counts only once its PG is read, so a half-read record left by an error
            ' sits in the spare slot and is dropped by the trim below.
            DisplayDialogBoxForm("There was a error reading the fittings xml file.  " & _
                    "Either the file is currupt or the file was not made with " & _
                    "this verison of My POS.  Plese double check that " & _
                    "fittings.xml exists in the My POS directory and try again.", _
                    "File Corrupt or Missing", False)
        Finally
            xmlReader.Close()
        End Try
        ReDim Preserve myFittings(UBound(myFittings) - 1)

        'Populate Fittings DataTable (StructuresDataSet)
        StructuresDataSet.Tables.Add("Structures")
        ' Columns are added without a type, so they hold strings and the integers below are stored
        ' as text.
        StructuresDataSet.Tables("Structures").Columns.Add("CatagoryName")
        StructuresDataSet.Tables("Structures").Columns.Add("ItemID")
        StructuresDataSet.Tables("Structures").Columns.Add("ItemName")
        StructuresDataSet.Tables("Structures").Columns.Add("CPU")
        StructuresDataSet.Tables("Structures").Columns.Add("PG")
        For myCount = 0 To UBound(myFittings)
            ' Rows(myCount) is the row just added, which holds only because the table starts
            ' empty.
            StructuresDataSet.Tables("Structures").Rows.Add()
            StructuresDataSet.Tables("Structures").Rows(myCount).Item("CatagoryName") = myFittings(myCount).CatagoryName
            StructuresDataSet.Tables("Structures").Rows(myCount).Item("ItemID") = myFittings(myCount).ItemID
            StructuresDataSet.Tables("Structures").Rows(myCount).Item("ItemName") = myFittings(myCount).ItemName
            StructuresDataSet.Tables("Structures").Rows(myCount).Item("CPU") = myFittings(myCount).CPU
            StructuresDataSet.Tables("Structures").Rows(myCount).Item("PG") = myFittings(myCount).PG
        Next
    End Sub

    ''' <summary>
    ''' Same pattern as PopulateFittings for towers.xml: Charters closes each record, and the rows
    ''' go into a new Towers table that must not exist yet.
    ''' </summary>
    Friend Sub PopulateTowerFuelReqs()
        Dim myTowers(0) As Towers
        Dim xmlReader As XmlTextReader = New XmlTextReader(Application.StartupPath & "\towers.xml")
        xmlReader.XmlResolver = Nothing

        Dim myCount As Integer
        Try
            While xmlReader.Read()

                Select Case xmlReader.NodeType
                    Case XmlNodeType.Element
                        If xmlReader.Name = "ItemID" Then myTowers(myCount).ItemID = CInt(xmlReader.ReadElementString)
                        If xmlReader.Name = "ItemName" Then myTowers(myCount).ItemName = xmlReader.ReadElementString
                        If xmlReader.Name = "CPU" Then myTowers(myCount).CPU = CInt(xmlReader.ReadElementString)
                        If xmlReader.Name = "PG" Then myTowers(myCount).PG = CInt(xmlReader.ReadElementString)
                        If xmlReader.Name = "EnrichedUranium" Then myTowers(myCount).EnrichedUraniumReq = CInt(xmlReader.ReadElementString)
                        If xmlReader.Name = "Oxygen" Then myTowers(myCount).OxygenReq = CInt(xmlReader.ReadElementString)
                        If xmlReader.Name = "MechanicalParts" Then myTowers(myCount).MechanicalPartsReq = CInt(xmlReader.ReadElementString)
                        If xmlReader.Name = "Coolant" Then myTowers(myCount).CoolantReq = CInt(xmlReader.ReadElementString)
                        If xmlReader.Name = "Robotics" Then myTowers(myCount).RoboticsReq = CInt(xmlReader.ReadElementString)
                        If xmlReader.Name = "Isotopes" Then myTowers(myCount).IsotopesReq = CInt(xmlReader.ReadElementString)
                        If xmlReader.Name = "LiquidOzone" Then myTowers(myCount).LiquidOzoneReq = CInt(xmlReader.ReadElementString)
                        If xmlReader.Name = "HeavyWater" Then myTowers(myCount).HeavyWaterReq = CInt(xmlReader.ReadElementString)
                        If xmlReader.Name = "Charters" Then
                            myTowers(myCount).ChartersReq = CInt(xmlReader.ReadElementString)
                            myCount += 1
                            ReDim Preserve myTowers(myCount)
                        End If
                End Select
            End While
        Catch ex As Exception
            DisplayDialogBoxForm("There was a error reading the tower.xml file.  " & _
                                 "Either the file is currupt or the file was not made " & _
                                 "with this verison of My POS.  Plese double check that " & _
                                 "fittings.xml exists in the My POS directory and try again.", _
                                 "File Corrupt or Missing", False)
        Finally
            xmlReader.Close()
        End Try
        ReDim Preserve myTowers(UBound(myTowers) - 1)

        'Populate Towers DataTable (TowersDataset)
        TowersDataset.Tables.Add("Towers")
        ' Column names match the XML element names; the staging fields carry an extra Req suffix.
        TowersDataset.Tables("Towers").Columns.Add("ItemID")
        TowersDataset.Tables("Towers").Columns.Add("ItemName")
        TowersDataset.Tables("Towers").Columns.Add("CPU")
        TowersDataset.Tables("Towers").Columns.Add("PG")
        TowersDataset.Tables("Towers").Columns.Add("EnrichedUranium")
        TowersDataset.Tables("Towers").Columns.Add("Oxygen")
        TowersDataset.Tables("Towers").Columns.Add("MechanicalParts")
        TowersDataset.Tables("Towers").Columns.Add("Coolant")
        TowersDataset.Tables("Towers").Columns.Add("Robotics")
        TowersDataset.Tables("Towers").Columns.Add("Isotopes")
        TowersDataset.Tables("Towers").Columns.Add("LiquidOzone")
        TowersDataset.Tables("Towers").Columns.Add("HeavyWater")
        TowersDataset.Tables("Towers").Columns.Add("Charters")
        ' With no records, UBound is -1 after the trim, so no rows are added and the table stays
        ' empty.
        For myCount = 0 To UBound(myTowers)
            TowersDataset.Tables("Towers").Rows.Add()
            TowersDataset.Tables("Towers").Rows(myCount).Item("ItemID") = myTowers(myCount).ItemID
            TowersDataset.Tables("Towers").Rows(myCount).Item("ItemName") = myTowers(myCount).ItemName
            TowersDataset.Tables("Towers").Rows(myCount).Item("CPU") = myTowers(myCount).CPU
            TowersDataset.Tables("Towers").Rows(myCount).Item("PG") = myTowers(myCount).PG
            TowersDataset.Tables("Towers").Rows(myCount).Item("EnrichedUranium") = myTowers(myCount).EnrichedUraniumReq
            TowersDataset.Tables("Towers").Rows(myCount).Item("Oxygen") = myTowers(myCount).OxygenReq
            TowersDataset.Tables("Towers").Rows(myCount).Item("MechanicalParts") = myTowers(myCount).MechanicalPartsReq
            TowersDataset.Tables("Towers").Rows(myCount).Item("Coolant") = myTowers(myCount).CoolantReq
            TowersDataset.Tables("Towers").Rows(myCount).Item("Robotics") = myTowers(myCount).RoboticsReq
            TowersDataset.Tables("Towers").Rows(myCount).Item("Isotopes") = myTowers(myCount).IsotopesReq
            TowersDataset.Tables("Towers").Rows(myCount).Item("LiquidOzone") = myTowers(myCount).LiquidOzoneReq
            TowersDataset.Tables("Towers").Rows(myCount).Item("HeavyWater") = myTowers(myCount).HeavyWaterReq
            TowersDataset.Tables("Towers").Rows(myCount).Item("Charters") = myTowers(myCount).ChartersReq
        Next

    End Sub

End Module
