''' <summary>
''' Checks that choices in the options menu take effect on the main form and survive a restart
''' through Ui.Restarted, which closes and reopens the form so the values come back from saved
''' settings. SkinItem finds a skin entry in the skin submenu by its caption and returns Nothing
''' when no caption matches, so a wrong name fails at the click.
''' </summary>
Public Class OptionTests
    Private Shared Function SkinItem(ByVal main As MainForm, ByVal name As String) As DevExpress.XtraBars.BarItem
        For Each link As DevExpress.XtraBars.BarItemLink In main.ChangeSkinBarSubItem.ItemLinks
            If link.Item.Caption = name Then Return link.Item
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub AChosenSkinIsAppliedAndComesBackAtTheNextStart()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   ' The skin submenu holds exactly four entries.
                   Assert.Equal(4, main.ChangeSkinBarSubItem.ItemLinks.Count)
                   SkinItem(main, "Caramel").PerformClick()
                   Assert.Equal("Change Skin... (Caramel)", main.ChangeSkinBarSubItem.Caption)
                   ' The form's back colour shows that the chosen skin was applied, not just
                   ' recorded in the caption.
                   Assert.Equal(Color.FromArgb(239, 226, 199), main.BackColor)
                   main = Ui.Restarted()
                   Assert.Equal("Change Skin... (Caramel)", main.ChangeSkinBarSubItem.Caption)
                   Assert.Equal(Color.FromArgb(239, 226, 199), main.BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub IgnoreChartersTurnsTheCharterFieldsOffAndIsRemembered()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   ' Under the settings the tests start from, the charter box is disabled. The
                   ' click turns IgnoreCharters off and enables the box.
                   Assert.False(main.ChartersTextBox.Enabled)
                   main.IgnoreChartersBarCheckItem.PerformClick()
                   Assert.False(Ui.Settings.IgnoreCharters)
                   Assert.True(main.ChartersTextBox.Enabled)
                   Dim page As XtraPOSTabPage = Ui.AddTower()
                   ' With one tower and the one-hour interval that Started sets, calculating fuel
                   ' for the displayed tower shows 1 in the charters label.
                   main.CalculateDisplayedFuelRequirementsButton.PerformClick()
                   Assert.Equal("1", main.ChartersLabel.Text)
                   main = Ui.Restarted()
                   Assert.False(main.IgnoreChartersBarCheckItem.Checked)
                   ' The second click sets IgnoreCharters back to true, which leaves the setting
                   ' as later tests expect to find it.
                   main.IgnoreChartersBarCheckItem.PerformClick()
                   Assert.True(Ui.Settings.IgnoreCharters)
               End Sub)
    End Sub

    <Fact>
    Public Sub ResetSettingsBringsBackTheDefaultsButTheRunCount()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Dim runs As Integer = Ui.Settings.TotalRuns
                   Ui.Settings.EUPrice = 75
                   Ui.Settings.SavePrices = False
                   ' Reset first asks a Yes/No question that has no Cancel button, then shows a
                   ' confirmation answered with OK. The answers are queued in that order.
                   Ui.Answer(Of DialogForm)(Sub(f)
                                                Assert.False(f.CancelSimpleButton.Visible)
                                                f.YesSimpleButton.PerformClick()
                                            End Sub)
                   Ui.Answer(Of DialogForm)(Sub(f) f.OKSimpleButton.PerformClick())
                   main.ResetSettingsBarButtonItem.PerformClick()
                   Assert.Equal(0, Ui.Settings.EUPrice)
                   Assert.True(Ui.Settings.SavePrices)
                   Assert.True(Ui.Settings.DisplayFirstTimeStartMessage)
                   ' Every other setting goes back to its default, but TotalRuns keeps its count.
                   Assert.Equal(runs, Ui.Settings.TotalRuns)
                   ' Reset turned the welcome message back on. It is switched off again so later
                   ' tests see the settings as they were after the first start.
                   Ui.Settings.DisplayFirstTimeStartMessage = False
               End Sub)
    End Sub
End Class
