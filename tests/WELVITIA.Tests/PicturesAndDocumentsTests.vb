''' <summary>
''' Placards, rail cars and road trailers; the white pages; the Help menu.
''' </summary>
Public Class PicturesAndDocumentsTests

    <Fact>
    Public Sub PlacardPicturesShowCaptionsEnlargeOnHoverAndOpenTheirGuide()
        ' Drives the Placards tab through its toolbar button and panel buttons. Each step relies
        ' on the panel the previous button left showing: the three placard pictures, then the road
        ' chart's captions and the enlarged caption, then a rail panel, and finally a placard that
        ' opens its guide.
        MainWindow.Run(Sub(main)
                           Dim f = main.Form
                           f.tsbtnPlacards.PerformClick()
                           main.Pump()
                           Assert.Same(f.tabPlacards, f.TabControl1.SelectedTab)
                           Assert.True(f.pnlPlacards1.Visible)
                           ' OfType keeps only the ucPic children placed directly on the panel, so
                           ' labels and buttons on it do not count toward the three.
                           Dim pictures = f.pnlPlacards1.Controls.OfType(Of WELVITIA.PictureControl.ucPic).ToList()
                           Assert.Equal(3, pictures.Count)
                           Assert.All(pictures, Sub(p) Assert.NotNull(p.Picture))
                           ' The road trailer chart carries its heading on the first road panel.
                           f.btnRoad1.PerformClick()
                           Assert.True(f.pnlRoad.Visible)
                           ' First throws if no label carries exactly this text, so the lookup
                           ' itself proves the heading is there; the label is kept for the hover
                           ' step below.
                           Dim heading = f.pnlRoad.Controls.OfType(Of Label).First(Function(l) l.Text = "ROAD TRAILER IDENTIFICATION CHART")
                           ' The paragraph label holds a longer text, so only a distinctive part
                           ' of it is matched with Contains.
                           Assert.Contains(f.pnlRoad.Controls.OfType(Of Label), Function(l) l.Text.Contains("road trailers, not illustrated below, that are used for shipping chemical products. Many intermodal tanks that transport liquids"))
                           ' Hovering a caption shows its text enlarged.
                           MainWindow.Raise(heading, "OnMouseHover", EventArgs.Empty)
                           ' lblTextLarge is one shared enlargement label on the form; it must be
                           ' shown and hold the hovered caption's own text.
                           Assert.True(f.lblTextLarge.Visible)
                           Assert.Equal(heading.Text, f.lblTextLarge.Text)
                           f.btnRail2.PerformClick()
                           ' Showing the second rail panel must hide the road panel, so the panels
                           ' replace one another rather than stack.
                           Assert.True(f.pnlRail2.Visible AndAlso Not f.pnlRoad.Visible)
                           Assert.Single(f.pnlRail2.Controls.OfType(Of WELVITIA.PictureControl.ucPic))

                           ' Hovering the toxic placard (guide 123) shows it enlarged beside the panel.
                           f.btnPlacards1.PerformClick()
                           ' The placard is chosen by its GuideNumber, not by its position in the
                           ' list, so the order the pictures were added does not matter; First
                           ' fails if none links guide 123.
                           Dim toxic = pictures.First(Function(p) p.GuideNumber = 123)
                           ' The hover is raised on the inner picOne rather than on the ucPic
                           ' itself.
                           MainWindow.Raise(toxic.picOne, "OnMouseHover", EventArgs.Empty)
                           Assert.True(f.picLarge.Visible)
                           Assert.Same(toxic.Picture, f.picLarge.Image)
                           ' picLarge must show the very same Image object, drawn wider than the
                           ' small picture control.
                           Assert.True(f.picLarge.Width > toxic.Width)
                           ' A double-click opens guide 123's page.
                           MainWindow.Raise(toxic.picOne, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                           Assert.Same(f.tabGuidePage, f.TabControl1.SelectedTab)
                           ' Three views must agree on the guide opened: the selected tab, the
                           ' guide list's text in mixed case, and the page title in capitals.
                           Assert.Equal("Guide 123", f.lstGuidePages.Text)
                           Assert.Equal("GUIDE 123", f.UcGuidePageTitle1.Title)
                       End Sub)
    End Sub

    <Fact>
    Public Sub PicturesWithoutGuideStayPutAndTheEnlargementOpensItsGuide()
        ' Covers both double-click paths: a picture with no guide leaves the Placards tab
        ' selected, while the enlargement opens the guide of the picture hovered just before.
        MainWindow.Run(Sub(main)
                           Dim f = main.Form
                           f.tsbtnPlacards.PerformClick()
                           ' The rail car picture links to no guide (-99): a double-click keeps the tab.
                           f.btnRail1.PerformClick()
                           ' Single fails unless the rail panel holds exactly one picture.
                           Dim railcar = f.pnlRail.Controls.OfType(Of WELVITIA.PictureControl.ucPic).Single()
                           MainWindow.Raise(railcar.picOne, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                           Assert.Same(f.tabPlacards, f.TabControl1.SelectedTab)
                           ' The enlarged cryogenic trailer opens guide 168 on a double-click.
                           f.btnRoad3.PerformClick()
                           Dim trailer = f.pnlRoad3.Controls.OfType(Of WELVITIA.PictureControl.ucPic).Single()
                           MainWindow.Raise(trailer.picOne, "OnMouseHover", EventArgs.Empty)
                           ' picLarge is double-clicked only after the trailer was hovered, so the
                           ' guide it opens, 168, is that of the picture last hovered.
                           MainWindow.Raise(f.picLarge, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                           Assert.Same(f.tabGuidePage, f.TabControl1.SelectedTab)
                           Assert.Equal("GUIDE 168", f.UcGuidePageTitle1.Title)
                       End Sub)
    End Sub

    <Fact>
    Public Sub WhitePagesOpenEachDocumentAndHandOnLinks()
        ' Loads two table-of-contents documents into txtxtDocument and checks their text, then
        ' follows a link from the second one and waits for the opener script to record it.
        MainWindow.Run(Sub(main)
                           Dim f = main.Form
                           f.TabControl1.SelectedTab = f.tabWhitePages
                           ' Pump lets the tab change's events run before the entries are looked
                           ' up.
                           main.Pump()
                           ' Entries are found by the start of their trimmed text, so padding or
                           ' trailing text on a label does not matter.
                           MainWindow.Raise(TOCEntry(f, "Shipping Papers (Documents)"), "OnClick", EventArgs.Empty)
                           Assert.Contains("Shipping papers describe each dangerous good", f.txtxtDocument.Text)
                           MainWindow.Raise(TOCEntry(f, "24-Hour Emergency Response Telephone Numbers"), "OnClick", EventArgs.Empty)
                           Dim link = "https://www.example.org/emergency"
                           Assert.Contains("More contact points are listed at " & link, f.txtxtDocument.Text)

                           ' The link goes to the desktop's opener (xdg-open under Mono): a
                           ' stand-in placed first on PATH writes down what it was handed.
                           Dim bin = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "welvitia-opener")).FullName
                           Dim opener = Path.Combine(bin, "xdg-open")
                           Dim handed = Path.Combine(bin, "handed.txt")
                           File.Delete(handed)
                           ' The script writes all its arguments to handed.txt; vbLf line ends
                           ' keep the first line a clean interpreter path for the shell.
                           File.WriteAllText(opener, "#!/bin/sh" & vbLf & "echo ""$@"" > """ & handed & """" & vbLf)
                           ' WaitForExit makes sure the script is executable before the link is
                           ' clicked.
                           Process.Start("chmod", "+x """ & opener & """").WaitForExit()
                           ' Prepending the folder makes the shell find this script before any
                           ' other xdg-open; the change lasts for this test's process and what it
                           ' starts.
                           Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
                           MainWindow.Raise(f.txtxtDocument, "OnLinkClicked", New LinkClickedEventArgs(link))
                           ' The opener runs in a process of its own, so the test polls up to 10
                           ' seconds until the file holds exactly the link, with echo's newline
                           ' trimmed.
                           MainWindow.WaitFor(Function() File.Exists(handed) AndAlso File.ReadAllText(handed).Trim() = link, 10)
                       End Sub)
    End Sub

    ''' <summary>
    ''' The floating label that covers a hovered entry acts for it; an entry clicked straight away
    ''' acts too, also for the keyword entries that open a tab.
    ''' </summary>
    <Fact>
    Public Sub TableOfContentsFloatingLabelAndKeywordEntriesAct()
        MainWindow.Run(Sub(main)
                           Dim f = main.Form
                           f.TabControl1.SelectedTab = f.tabWhitePages
                           main.Pump()
                           ' Hovering an entry brings up lblFloat over it with the entry's text;
                           ' clicking the floating label must load that entry's document and hide
                           ' the label again.
                           MainWindow.Raise(TOCEntry(f, "Safety Precautions"), "OnMouseHover", EventArgs.Empty)
                           Assert.True(f.lblFloat.Visible)
                           Assert.Equal("Safety Precautions", f.lblFloat.Text)
                           MainWindow.Raise(f.lblFloat, "OnClick", EventArgs.Empty)
                           Assert.False(f.lblFloat.Visible)
                           Assert.StartsWith("Safety Precautions", f.txtxtDocument.Text)
                           ' A keyword entry switches to its tab instead of loading a document.
                           MainWindow.Raise(TOCEntry(f, "Table 3 - Initial Isolation"), "OnClick", EventArgs.Empty)
                           Assert.Same(f.tabTable3, f.TabControl1.SelectedTab)
                       End Sub)
    End Sub

    <Fact>
    Public Sub HelpMenuShowsAboutContactAndHowToUse()
        ' Both boxes are modal; the MainWindow timer records each box's title and control texts,
        ' in order, and closes it, so Dialogs(0) is About and Dialogs(1) is Contact.
        MainWindow.Run(Sub(main)
                           Dim f = main.Form
                           f.AboutToolStripMenuItem.PerformClick()
                           f.ContactUsToolStripMenuItem.PerformClick()
                           main.Pump()
                           Assert.Equal(2, main.Dialogs.Count)
                           Assert.StartsWith("About SELVAZA ERGO 2020", main.Dialogs(0))
                           ' The version is checked against Application.ProductVersion, so the
                           ' test holds for whatever version the build carries.
                           Assert.Contains("Version " & Application.ProductVersion, main.Dialogs(0))
                           Assert.StartsWith("Contact us - SELVAZA ERGO 2020", main.Dialogs(1))
                           Assert.Contains("contact@helpdesk.example", main.Dialogs(1))
                           f.HowToUseERGToolStripMenuItem.PerformClick()
                           main.Pump()
                           ' Single requires exactly one open help form; Using disposes it so it
                           ' does not outlive the test.
                           Using help = Application.OpenForms.OfType(Of WELVITIA.frmUseERG).Single()
                               Assert.Equal("How to use ERGO 2020", help.Text)
                               Assert.Contains("double-click a result to read its guide page", help.rtbUseERG.Text)
                           End Using
                       End Sub)
    End Sub

    Private Shared Function TOCEntry(f As WELVITIA.frmMain, text As String) As Label
        ' Returns the first table-of-contents label whose trimmed text starts with the given text;
        ' First throws if none matches, failing the test at the lookup.
        Return f.pnlTOC.Controls.OfType(Of Label).First(Function(l) l.Text.Trim().StartsWith(text))
    End Function

End Class
