''' <summary>
''' Fits a Silo and a Moon Harvesting Array to one tower and toggles the first listed structure. It
''' then exports a plain text report and a BBCode report and reads each back from the clipboard. The
''' report lists the harvesting array offline and the Silo online, and usage counts 500 CPU and
''' 50000 power grid. The clipboard notice is answered before each export only when its setting is
''' on.
''' </summary>
Public Class ExportTests
    <Fact>
    Public Sub PlainTextAndBBCodeReportsGoToTheClipboard()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Dim page As XtraPOSTabPage = Ui.AddTower()
                   Ui.Fit(page, "Silo")
                   Ui.Fit(page, "Moon Harvesting Array")
                   page.FitmentListView.Items(0).Selected = True
                   page.OnlineOfflineToggleFitmentMenuItem.PerformClick()
                   If Ui.Settings.DisplayResultsCopiedToTheClipboardForExport Then Ui.Answer(Of MsgBoxForm)(Sub(f) f.CloseMegBoxFormSimpleButton.PerformClick())
                   main.ExportAsPlainTextBarButtonItem.PerformClick()
                   Dim report As String = Clipboard.GetText()
                   Assert.StartsWith("Fitting information for Tower 1 (Amarr Control Tower)  at a location not specified.", report)
                   Assert.Contains("Moon Harvesting Array  (Offline)" & vbNewLine & "Silo  (Online)", report)
                   Assert.Contains("CPU Usage: 500 / 2750 (18.18%)", report)
                   Assert.Contains("PG Usage:  50000 / 500000 (10.00%)", report)

                   If Ui.Settings.DisplayResultsCopiedToTheClipboardForExport Then Ui.Answer(Of MsgBoxForm)(Sub(f) f.CloseMegBoxFormSimpleButton.PerformClick())
                   main.ExportAsBBCodeBarButtonItem.PerformClick()
                   report = Clipboard.GetText()
                   Assert.Contains("[b]CPU Usage:[/b] 500 / 2750 [color=Green](18.18%)[/color]", report)
               End Sub)
    End Sub
End Class
