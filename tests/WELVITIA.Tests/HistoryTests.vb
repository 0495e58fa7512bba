''' <summary>
''' The History tab lists the materials looked up; the grids' menu refreshes or shows all.
''' </summary>
Public Class HistoryTests

    <Fact>
    Public Sub HistoryListsLookupsOpensAndDeletesThem()
        MainWindow.Run(Sub(main)
                           Dim f = main.Form
                           Dim root As Func(Of TreeNode) = Function() f.trvHistory.Nodes(0)
                           main.DoubleClick(f.dgvBlue, MainWindow.RowOf(f.dgvBlue, "un_number", "5101"))
                           main.Answer = DialogResult.Cancel
                           main.DoubleClick(f.dgvBlue, MainWindow.RowOf(f.dgvBlue, "un_number", "5201"))
                           ' Opening the same material again adds no second entry.
                           main.DoubleClick(f.dgvBlue, MainWindow.RowOf(f.dgvBlue, "un_number", "5101"))

                           f.TabControl1.SelectedTab = f.tabHistory
                           main.Pump()
                           Assert.Equal("History", root().Text)
                           ' Newest first; the water-reactive material shows the gas it gives off.
                           Assert.Equal({"Dralium hydride", "Arzonite gas"}, root().Nodes.Cast(Of TreeNode).Select(Function(n) CType(n.Tag, libERG.clsDangerousGood).Name))
                           Assert.StartsWith("Chlorovane", CType(root().Nodes(0).Nodes(0).Tag, libERG.clsDangerousGood).Name)

                           ' A click on an entry opens its guide page again.
                           ClickNode(main, root().Nodes(1), MouseButtons.Left)
                           Assert.Same(f.tabGuidePage, f.TabControl1.SelectedTab)
                           Assert.Equal("GUIDE 123", f.UcGuidePageTitle1.Title)
                           Assert.StartsWith("Arzonite gas (ID No. 5101)", f.UcGuidePageTitle1.lblChemical.Text)

                           ' Right-click offers to delete the entry, or all of them on the root.
                           f.TabControl1.SelectedTab = f.tabHistory
                           main.Pump()
                           ClickNode(main, root().Nodes(1), MouseButtons.Right)
                           Assert.Equal("Delete Arzonite gas?", f.tsmiDelete.Text)
                           f.tsmiDelete.PerformClick()
                           main.Pump()
                           Assert.Equal({"Dralium hydride"}, root().Nodes.Cast(Of TreeNode).Select(Function(n) CType(n.Tag, libERG.clsDangerousGood).Name))
                           ClickNode(main, root(), MouseButtons.Right)
                           Assert.Equal("Delete All?", f.tsmiDelete.Text)
                           f.tsmiDelete.PerformClick()
                           main.Pump()
                           Assert.Empty(root().Nodes)

                           ' The lists' menu: Refresh runs the search again, Show all drops it.
                           f.TabControl1.SelectedTab = f.tabSearch
                           main.Search("Arzon")
                           f.tsmiRefresh.PerformClick()
                           main.Pump()
                           Assert.Single(MainWindow.VisibleRows(f.dgvBlue))
                           f.tsmiShowAll.PerformClick()
                           main.Pump()
                           Assert.Equal("", f.tstxtSearch.Text)
                           Assert.Equal(15, MainWindow.VisibleRows(f.dgvBlue).Count)
                       End Sub)
    End Sub

    ''' <summary>Clicks a node of the history tree with the given mouse button, as the user would.</summary>
    Private Shared Sub ClickNode(main As MainWindow, node As TreeNode, button As MouseButtons)
        Dim at = node.Bounds.Location + New Size(2, 2)
        main.Handle("trvHistory_MouseDown", main.Form.trvHistory, New MouseEventArgs(button, 1, at.X, at.Y, 0))
        main.Form.cmsHistory.Close()
    End Sub

End Class
