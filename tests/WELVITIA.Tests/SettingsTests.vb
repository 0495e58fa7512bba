Imports System.Drawing.Printing
Imports System.Xml

''' <summary>
''' Units and language, each kept in ERGDefaults.xml for the next start;
''' printing the guide page and a white page, with preview.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub UnitsSwitchAndAreKeptAsDefault()
        ' Checks the unit switch on Table 1's columns and on a TIH guide page, keeps it as
        ' default, then opens a second window that reuses the saved defaults.
        MainWindow.Run(Sub(main)
                           Dim f = main.Form
                           ' A first run shows metric: spdmetric visible and spdimperial hidden.
                           Assert.True(f.dgvTable1.Columns("spdmetric").Visible)
                           Assert.False(f.dgvTable1.Columns("spdimperial").Visible)
                           ' A TIH guide page shows its distances in the units chosen.
                           main.DoubleClick(f.dgvBlue, MainWindow.RowOf(f.dgvBlue, "un_number", "5101"))
                           ' The guide page of material 5101 gives its small isolation distance in
                           ' metres first.
                           Assert.Equal("60 m", f.UcTIH1.SmallIsolate)

                           ' The toolbar button toggles units and then names the other choice, so
                           ' after switching to imperial it reads Metric.
                           f.tsbtnUnits.PerformClick()
                           Assert.Equal("Metric", f.tsbtnUnits.Text)
                           Assert.True(f.ImperialToolStripMenuItem.Checked)
                           Assert.True(f.dgvTable1.Columns("spdimperial").Visible)
                           Assert.False(f.dgvTable1.Columns("spdmetric").Visible)
                           ' The same page now gives its distances in feet: 200 for small and 1000
                           ' for large.
                           Assert.Equal("200 feet", f.UcTIH1.SmallIsolate)
                           Assert.Equal("1000 feet", f.UcTIH1.LargeIsolate)
                           ' Set Units writes the choice to ERGDefaults.xml; Setting reads the
                           ' unit element back from the file.
                           f.SetUnitsToolStripMenuItem.PerformClick()
                           Assert.Equal("IMPERIAL", Setting("unit"))

                           ' The next start comes up in the kept units; the menu turns them back.
                           Using again As New MainWindow(firstRun:=False)
                               ' firstRun:=False leaves ERGDefaults.xml in place, so this second
                               ' window has to start in imperial.
                               Assert.True(again.Form.dgvTable1.Columns("spdimperial").Visible)
                               Assert.True(again.Form.ImperialToolStripMenuItem.Checked)
                               ' Metric chosen from the menu restores the metric column and turns
                               ' the button's label back to Imperial.
                               again.Form.MetricToolStripMenuItem.PerformClick()
                               Assert.True(again.Form.dgvTable1.Columns("spdmetric").Visible)
                               Assert.Equal("Imperial", again.Form.tsbtnUnits.Text)
                           End Using
                       End Sub)
    End Sub

    <Fact>
    Public Sub LanguageSwitchReloadsTextsAndDataAndIsKept()
        MainWindow.Run(Sub(main)
                           Dim f = main.Form
                           ' A lookup first puts one entry in the history; after the switch to
                           ' French the test waits on pagesLoaded again, and the tab text, grid
                           ' names and history node must all come back in French.
                           main.DoubleClick(f.dgvBlue, MainWindow.RowOf(f.dgvBlue, "un_number", "5101"))
                           f.FrenchToolStripMenuItem.PerformClick()
                           MainWindow.WaitFor(Function() CBool(main.Field("pagesLoaded")))
                           Assert.Equal("Résultats de la recherche", f.tabSearch.Text)
                           Assert.Equal("Gaz arzonite", f.dgvBlue("dangerous_good_name_txt", MainWindow.RowOf(f.dgvBlue, "un_number", "5101")).Value)
                           Assert.Equal({"Historique", "Gaz arzonite ( NIP 5101, Guide 123)"}, {f.trvHistory.Nodes(0).Text, f.trvHistory.Nodes(0).Nodes(0).Text})
                           ' French has metric units only.
                           Assert.False(f.ImperialToolStripMenuItem.Enabled)
                           ' Set Language writes FRA to ERGDefaults.xml.
                           f.SetLanguageToolStripMenuItem.PerformClick()
                           Assert.Equal("FRA", Setting("language"))

                           Using again As New MainWindow(firstRun:=False)
                               ' The second window starts in French with no menu click, so the
                               ' kept language is applied at start.
                               Assert.Equal("Résultats de la recherche", again.Form.tabSearch.Text)
                               Assert.True(again.Form.FrenchToolStripMenuItem.Checked)
                               Assert.Equal("Gaz arzonite", again.Form.dgvBlue("dangerous_good_name_txt", MainWindow.RowOf(again.Form.dgvBlue, "un_number", "5101")).Value)
                           End Using
                       End Sub)
    End Sub

    <Fact>
    Public Sub PrintsGuidePageAndWhitePageWithPreview()
        MainWindow.Run(Sub(main)
                           Dim f = main.Form
                           ' PreviewsShown clicks Print and collects each preview it closes:
                           ' exactly one, for pdocGuide, must appear on the guide page, and later
                           ' one for pdocWhite on the white pages.
                           main.DoubleClick(f.dgvBlue, MainWindow.RowOf(f.dgvBlue, "un_number", "5101"))
                           Assert.Equal({f.pdocGuide}, PreviewsShown(main, Sub() f.PrintToolStripMenuItem.PerformClick()))
                           ' The print copy holds the guide page's text, and each page of it prints.
                           Assert.Contains(f.rtbGuidePage.Text.Trim(), f.rtbPrint.Text)
                           Assert.NotEmpty(PrintedPages(f.pdocGuide))
                           ' Once every page has been rendered, the form's checkPrint field, read
                           ' by reflection, must equal rtbPrint's TextLength.
                           Assert.Equal(f.rtbPrint.TextLength, CInt(main.Field("checkPrint")))

                           f.TabControl1.SelectedTab = f.tabWhitePages
                           main.Pump()
                           ' An entry whose Tag names an .rtf file is picked, so a document is
                           ' loaded rather than a tab opened.
                           Dim entry = f.pnlTOC.Controls.Cast(Of Control).First(Function(c) CStr(c.Tag).EndsWith(".rtf"))
                           ' TOCEntry_Click is called by name with the entry as sender, as its
                           ' Click event would call it.
                           main.Handle("TOCEntry_Click", entry, EventArgs.Empty)
                           Assert.NotEmpty(f.txtxtDocument.Text.Trim())
                           Assert.Equal({f.pdocWhite}, PreviewsShown(main, Sub() f.PrintToolStripMenuItem.PerformClick()))
                           Assert.NotEmpty(PrintedPages(f.pdocWhite))
                           ' No box was recorded: the MainWindow timer skips print previews, and
                           ' PreviewsShown closed them.
                           Assert.Empty(main.Dialogs)
                       End Sub)
    End Sub

    ''' <summary>
    ''' Mono's page settings throw with no printer installed: the program must still start, and
    ''' Print says there is no printer.
    ''' </summary>
    <Fact>
    Public Sub PrintWithoutPrinterSaysSo()
        ' The printer list comes from a CUPS server that is not there (this process's children inherit it).
        Dim server = Environment.GetEnvironmentVariable("CUPS_SERVER")
        ' A socket path that does not exist leaves no server to answer, so no printer is listed.
        Environment.SetEnvironmentVariable("CUPS_SERVER", "/nonexistent/cups.sock")
        Try
            MainWindow.Run(Sub(main)
                               ' Inside the child process no printer is installed, yet the window
                               ' has already loaded.
                               Assert.Equal(0, PrinterSettings.InstalledPrinters.Count)
                               main.Form.TabControl1.SelectedTab = main.Form.tabGuidePage
                               main.Form.PrintToolStripMenuItem.PerformClick()
                               main.Pump()
                               ' Print must raise exactly one box, titled Print Error.
                               Assert.StartsWith("Print Error", Assert.Single(main.Dialogs))
                           End Sub)
        Finally
            ' Finally restores the old value even when Run fails, so later tests in this process
            ' start as before.
            Environment.SetEnvironmentVariable("CUPS_SERVER", server)
        End Try
    End Sub

    ''' <summary>A value kept in the user's ERGDefaults.xml.</summary>
    Private Shared Function Setting(name As String) As String
        ' The file is read anew on each call, so it shows what the program last saved.
        Dim xml As New XmlDocument
        xml.Load(Path.Combine(MainWindow.UserFolder, "ERGDefaults.xml"))
        ' SelectSingleNode returns Nothing for a missing element, and InnerText then throws, which
        ' fails the test.
        Return xml.SelectSingleNode("/application/" & name).InnerText
    End Function

    ''' <summary>Runs the action, closing each print preview it opens; returns their documents.</summary>
    Private Shared Function PreviewsShown(main As MainWindow, action As Action) As List(Of PrintDocument)
        Dim shown As New List(Of PrintDocument)
        ' The timer ticks every 200 ms during the action and the pump; each tick closes every open
        ' print preview and records its document.
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each preview In Application.OpenForms.OfType(Of PrintPreviewDialog).ToArray()
                                            shown.Add(preview.Document)
                                            preview.Close()
                                        Next
                                    End Sub
            closer.Start()
            ' A preview shown with ShowDialog keeps pumping messages, so the timer still ticks,
            ' closes it and lets the action return.
            action()
            main.Pump()
        End Using
        ' The documents are listed in the order their previews were closed.
        Return shown
    End Function

    ''' <summary>Renders a print document as a preview does; returns the pages that hold ink.</summary>
    Private Shared Function PrintedPages(document As PrintDocument) As List(Of Image)
        ' A PreviewPrintController renders each page to an image instead of sending it to a
        ' printer.
        Dim preview As New PreviewPrintController
        document.PrintController = preview
        document.Print()
        ' A page counts as printed if any sampled pixel has brightness under 0.5; every third
        ' pixel along each axis is sampled, and a blank white page, at brightness 1 throughout, is
        ' dropped.
        Return preview.GetPreviewPageInfo().Select(Function(p) p.Image).Where(Function(page)
                                                                                 ' GetPixel needs a Bitmap, so each page image is
                                                                                 ' copied into one.
                                                                                 Dim bitmap = New Bitmap(page)
                                                                                 For x = 0 To bitmap.Width - 1 Step 3
                                                                                     For y = 0 To bitmap.Height - 1 Step 3
                                                                                         If bitmap.GetPixel(x, y).GetBrightness() < 0.5 Then Return True
                                                                                     Next
                                                                                 Next
                                                                                 Return False
                                                                             End Function).ToList()
    End Function

End Class
