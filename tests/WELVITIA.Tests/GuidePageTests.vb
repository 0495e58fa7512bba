''' <summary>
''' A material opened from the blue list, and a guide page picked by number.
''' </summary>
Public Class GuidePageTests

    ''' <summary>Double-clicks the named material in the blue list.</summary>
    Private Shared Sub Open(main As MainWindow, name As String)
        main.DoubleClick(main.Form.dgvBlue, MainWindow.RowOf(main.Form.dgvBlue, "dangerous_good_name_txt", name))
    End Sub

    Private Shared Function Distances(main As MainWindow) As String
        With main.Form.UcTIH1
            Return String.Join(" ", .SmallIsolate, .SmallProtectDay, .SmallProtectNight, .LargeIsolate, .LargeProtectDay, .LargeProtectNight)
        End With
    End Function

    ''' <summary>Clicks a message box's accept or cancel button and gives the result it closed with.</summary>
    Private Shared Function Click(box As WELVITIA.frmMessageBox, accept As Boolean) As DialogResult
        box.Show()
        If accept Then box.btnAccept.PerformClick() Else box.btnCancel.PerformClick()
        Return box.DialogResult
    End Function

    <Fact>
    Public Sub MessageBoxButtonsCloseWithTheResultsTheBoxWasBuiltWith()
        MainWindow.Run(Sub(main)
                           ' The shared box that asks whether a material was spilled in water: OK is yes.
                           Assert.Equal(DialogResult.OK, Click(New WELVITIA.frmMessageBox(), True))
                           Assert.Equal(DialogResult.Cancel, Click(New WELVITIA.frmMessageBox(), False))
                           Assert.Equal(DialogResult.Yes, Click(New WELVITIA.frmMessageBox("Spilled?", "", "Yes", DialogResult.Yes, "No", DialogResult.No), True))
                           Assert.Equal(DialogResult.No, Click(New WELVITIA.frmMessageBox("Spilled?", "", "Yes", DialogResult.Yes, "No", DialogResult.No), False))
                       End Sub)
    End Sub

    <Fact>
    Public Sub OpeningAMaterialShowsItsGuidePageDistancesAndHistory()
        MainWindow.Run(Sub(main)
                           ' A TIH material: its guide page, its distances at all times, and history.
                           Open(main, "Arzonite gas")
                           Assert.Equal("tabGuidePage", main.Form.TabControl1.SelectedTab.Name)
                           Assert.Equal("GUIDE 123", main.Form.UcGuidePageTitle1.Title)
                           Assert.Contains("Arzonite gas (ID No. 5101)", main.Form.UcGuidePageTitle1.lblChemical.Text)
                           Assert.Contains("For highlighted materials", main.Form.rtbGuidePage.Text)
                           Assert.Contains("CALL the emergency number", main.Form.rtbGuidePage.Text)
                           Assert.True(main.Form.UcTIH1.Visible)
                           Assert.Equal("60 m 0.4 km 1.5 km 300 m 2.1 km 5.6 km", Distances(main))
                           Assert.Equal("Arzonite gas", main.Form.UcTIH1.NameofMaterial)
                           Assert.Contains(main.Form.trvHistory.Nodes(0).Nodes.Cast(Of TreeNode), Function(n) n.Text.Contains("Arzonite gas"))

                           ' Water-reactive and TIH, answered "not spilled in water": the distances on land.
                           main.Answer = DialogResult.Cancel
                           Open(main, "Dralium hydride")
                           Assert.Contains("Was the material spilled in water?", main.Dialogs.Last())
                           Assert.Equal("30 m 0.1 km 0.2 km 100 m 0.5 km 1.1 km", Distances(main))
                           Assert.Equal("Dralium hydride (When spilled on land)", main.Form.UcTIH1.NameofMaterial)

                           ' Answered "spilled in water": the gases it gives off, and the distances in water.
                           main.Answer = DialogResult.OK
                           Open(main, "Dralium hydride")
                           Assert.Contains("Chlorovane", main.Dialogs.Last())
                           Assert.Contains("Sulfaxine", main.Dialogs.Last())
                           Assert.Equal("60 m 0.3 km 1.2 km 400 m 1.8 km 4.9 km", Distances(main))
                           Assert.Equal(2, main.Form.UcTIH1.lstProducts.Items.Count)

                           ' A polymerizing material: the warning, the note in the title, no distances.
                           Open(main, "Acryvine, stabilized")
                           Assert.Contains("prone to explosive polymerization", main.Dialogs.Last())
                           Assert.Contains("Explosive Polymerization Hazard", main.Form.UcGuidePageTitle1.lblChemical.Text)
                           Assert.False(main.Form.UcTIH1.Visible)
                           Assert.False(main.Form.lblFootnote.Visible)

                           ' A guide with a footnote.
                           Open(main, "Blasting caps, sample type")
                           Assert.True(main.Form.lblFootnote.Visible)
                           Assert.Contains("stop fighting it", main.Form.lblFootnote.Text)
                       End Sub)
    End Sub

    <Fact>
    Public Sub PickingAGuideNumberShowsItsPage()
        MainWindow.Run(Sub(main)
                           Open(main, "Arzonite gas")
                           Dim list = main.Form.lstGuidePages
                           Assert.Equal(64, list.Items.Count)
                           Assert.Equal("Guide 123", list.SelectedItem.ToString())
                           ' Guide 116, picked by hand: its page and footnote, no material, no distances.
                           list.SelectedIndex = 5
                           main.Pump()
                           Assert.Equal("GUIDE 116", main.Form.UcGuidePageTitle1.Title)
                           Assert.Contains("CALL the emergency number", main.Form.rtbGuidePage.Text)
                           Assert.Contains("stop fighting it", main.Form.lblFootnote.Text)
                           Assert.True(main.Form.lblFootnote.Visible)
                           Assert.False(main.Form.UcTIH1.Visible)
                       End Sub)
    End Sub

    ''' <summary>A French guide page keeps its accents, and its distances take decimal commas.</summary>
    <Fact>
    Public Sub FrenchGuidePageKeepsAccentsAndDecimalCommas()
        MainWindow.Run(Sub(main)
                           main.Form.FrenchToolStripMenuItem.PerformClick()
                           MainWindow.WaitFor(Function() CBool(main.Field("pagesLoaded")))
                           Open(main, "Gaz arzonite")
                           Assert.Contains("SANTÉ", main.Form.rtbGuidePage.Text)
                           Assert.Contains("Pour les matières surlignées: voir le Tableau 1", main.Form.rtbGuidePage.Text)
                           Assert.Equal("60 m 0,4 km 1,5 km 300 m 2,1 km 5,6 km", Distances(main))
                       End Sub)
    End Sub

End Class
