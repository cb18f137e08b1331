' Builds a skin menu from the skins DevExpress has registered, and applies and saves whichever
' skin is clicked. CalculatePGandCPU totals two numeric columns over the list rows marked
' "Online". It shows both sums on labels and on progress bars coloured by how close each sum comes
' to its bar's Maximum, then calls EnableDownloadButton. UpdateCaption builds the window caption
' and status text from the shared CurrentFile and FileModified state. Each resource text box's
' TextChanged handler just calls ClearTextBoxBackgrounds.
Imports DevExpress.LookAndFeel
Imports System.IO
Imports DevExpress.Utils

Partial Public Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Skins"
    Private Sub InitSkins()
        ' One BarButtonItem is made per skin container, and its caption holds the skin name that
        ' OnSkinClick reads back, so the caption text must stay exactly the skin name.
        For Each skin As DevExpress.Skins.SkinContainer In DevExpress.Skins.SkinManager.Default.Skins
            Dim item As New DevExpress.XtraBars.BarButtonItem()
            item.Caption = skin.SkinName
            Me.ChangeSkinBarSubItem.AddItem(item)
            ' Every skin item shares this one handler, which tells items apart by e.Item.Caption
            ' rather than by sender.
            AddHandler item.ItemClick, AddressOf OnSkinClick
        Next skin
    End Sub
    ''' <summary>
    ''' Saves the choice in My.Settings.SkinName, shows it in the submenu caption, then switches the
    ''' default look and feel so DevExpress controls using it repaint in the new skin.
    ''' </summary>
    Private Sub OnSkinClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim selectedSkin As String = e.Item.Caption
        My.Settings.SkinName = selectedSkin
        Me.ChangeSkinBarSubItem.Caption = "Change Skin... (" & selectedSkin & ")"
        UserLookAndFeel.Default.SetSkinStyle(selectedSkin)
    End Sub
#End Region

#Region "Progress Bars"
    Friend Sub CalculatePGandCPU(ByVal myListview As System.Windows.Forms.ListView)
        Dim MyCPU As Integer
        Dim MyPG As Integer

        ' When the list view is Nothing, the loop is skipped and both totals stay 0, so both
        ' labels show 0 and both bars are empty and green.
        If myListview Is Nothing = False Then
            For Each item As ListViewItem In myListview.Items
                ' Only rows whose fourth column is exactly "Online" count, and the comparison is
                ' case-sensitive; column 1 feeds the PG total and column 2 the CPU total.
                If item.SubItems(3).Text = "Online" Then
                    ' Val reads only the leading numeric part of the text, so "250x" gives 250 and
                    ' non-numeric text gives 0; CInt then rounds the result to an integer.
                    MyPG = MyPG + CInt(Val(item.SubItems(1).Text))
                    MyCPU = MyCPU + CInt(Val(item.SubItems(2).Text))
                End If
            Next
        End If

        'Now set the string and the bar length
        Me.CPUUsedLabel.Text = MyCPU & "  /"
        ' With Maximum 1000, a sum of 1200 is clamped to 1000 and shown red, 950 is orange (above
        ' 900), 850 is yellow (above 800), and 800 or less is green. The clamp keeps Value inside
        ' the bar's range while the label still shows the full sum.
        If MyCPU > Me.CPUProgressBar.Maximum Then
            Me.CPUProgressBar.Value = Me.CPUProgressBar.Maximum
            Me.CPUProgressBar.ProgressBarColor = Color.Red
        ElseIf MyCPU > Me.CPUProgressBar.Maximum * 0.9 Then
            Me.CPUProgressBar.Value = MyCPU
            Me.CPUProgressBar.ProgressBarColor = Color.Orange
        ElseIf MyCPU > Me.CPUProgressBar.Maximum * 0.8 Then
            Me.CPUProgressBar.Value = MyCPU
            Me.CPUProgressBar.ProgressBarColor = Color.Yellow
        Else
            Me.CPUProgressBar.Value = MyCPU
            Me.CPUProgressBar.ProgressBarColor = Color.Green
        End If

        'Now add some logic to determine the color
        Me.PGUsedLabel.Text = MyPG & "  /"
        ' Uses the same thresholds and clamping as the CPU bar, measured against
        ' PGProgressBar.Maximum.
        If MyPG > Me.PGProgressBar.Maximum Then
            Me.PGProgressBar.Value = Me.PGProgressBar.Maximum
            Me.PGProgressBar.ProgressBarColor = Color.Red
        ElseIf MyPG > Me.PGProgressBar.Maximum * 0.9 Then
            Me.PGProgressBar.Value = MyPG
            Me.PGProgressBar.ProgressBarColor = Color.Orange
        ElseIf MyPG > Me.PGProgressBar.Maximum * 0.8 Then
            Me.PGProgressBar.Value = MyPG
            Me.PGProgressBar.ProgressBarColor = Color.Yellow
        Else
            Me.PGProgressBar.Value = MyPG
            Me.PGProgressBar.ProgressBarColor = Color.Green
        End If

        ' Runs only after both labels and bars have been refreshed.
        EnableDownloadButton()
    End Sub
#End Region

    Friend Sub UpdateCaption()
        ' A trailing asterisk marks unsaved changes. Path.GetFileName drops the folder, so only
        ' the file name appears in the caption, while the status bar gets the full CurrentFile
        ' path.
        If FileModified = True Then
            Me.RibbonControl.ApplicationCaption = "My POS - " + System.IO.Path.GetFileName(CurrentFile) + "*"
        Else
            Me.RibbonControl.ApplicationCaption = "My POS - " + System.IO.Path.GetFileName(CurrentFile)
        End If

        Me.StatusBarStaticText.Caption = CurrentFile
    End Sub

    Private Sub EnrichedUraniumTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnrichedUraniumTextBox.TextChanged
        ' Editing any of the nine resource boxes calls the same ClearTextBoxBackgrounds routine.
        ClearTextBoxBackgrounds()
    End Sub

    Private Sub OxygenTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OxygenTextBox.TextChanged
        ClearTextBoxBackgrounds()
    End Sub

    Private Sub MechanicalPartsTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MechanicalPartsTextBox.TextChanged
        ClearTextBoxBackgrounds()
    End Sub

    Private Sub CoolantTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CoolantTextBox.TextChanged
        ClearTextBoxBackgrounds()
    End Sub

    Private Sub RoboticsTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RoboticsTextBox.TextChanged
        ClearTextBoxBackgrounds()
    End Sub

    Private Sub IsotopesTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsotopesTextBox.TextChanged
        ClearTextBoxBackgrounds()
    End Sub

    Private Sub LiquidOzoneTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiquidOzoneTextBox.TextChanged
        ClearTextBoxBackgrounds()
    End Sub

    Private Sub HeavyWaterTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeavyWaterTextBox.TextChanged
        ClearTextBoxBackgrounds()
    End Sub

    Private Sub ChartersTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartersTextBox.TextChanged
        ClearTextBoxBackgrounds()
    End Sub

    ''' <summary>
    ''' Holds one tower's fields for file loading. Structures and StructureStatus are declared
    ''' without a size, so they are Nothing until code assigns them.
    ''' </summary>
    Private Structure TowerDataForFileLoad
        Public TowerID As String
        Public TowerName As String
        Public Type As String
        Public Location As String
        Public Sovereignty As String
        Public Structures() As Integer
        Public StructureStatus() As String
    End Structure

End Class
