''' <summary>
''' The toolbar's quick search, the advanced search panel, and Exit.
''' </summary>
Public Class SearchTests

    Private Shared Function Listed(main As MainWindow, column As String) As String()
        ' Reads one column from each visible, non-new row of the blue grid, in grid order, so the
        ' assertions compare what a user would see after filtering.
        Return MainWindow.VisibleRows(main.Form.dgvBlue).Select(Function(r) r.Cells(column).Value.ToString).ToArray()
    End Function

    <Fact>
    Public Sub QuickSearchListsByNameOrIDInBlueOrYellowOrder()
        ' Each Search sets the box and calls the KeyUp handler directly, so results are checked
        ' right after it; only the no-results message has to be waited for, since it follows a
        ' pause in typing.
        MainWindow.Run(Sub(main)
                           ' The box is as wide as the designer makes it, also where Mono would size it to its empty text.
                           Assert.Equal(100, main.Form.tstxtSearch.TextBox.Width)
                           main.Search("flux")
                           Assert.Equal({"Fluxol, liquid", "Fluxol, solid"}, Listed(main, "dangerous_good_name_txt"))
                           ' The status bar counts the visible results: two matches give "2
                           ' result(s)".
                           Assert.Equal("2 result(s)", main.Form.ToolStripStatusLabel1.Text)
                           ' A numeric entry is matched against the ID, so 5102 lists a single
                           ' material.
                           main.Search("5102")
                           Assert.Equal({"Chlorovane, compressed"}, Listed(main, "dangerous_good_name_txt"))
                           ' An ID search filters the chemical weapons list too, in place of the name searched before.
                           main.Search("5301")
                           Assert.Single(MainWindow.VisibleRows(main.Form.dgvChemical))
                           ' The blue list is in name order with the name first; the yellow list in ID order with the ID first.
                           main.Search("")
                           main.Form.tsbtnBlueOrder.PerformClick()
                           ' VisibleColumns sorts by DisplayIndex, so Take(4) checks the first
                           ' four columns as shown on screen, not their order in the Columns
                           ' collection.
                           Assert.Equal({"dangerous_good_name_txt", "guide_number_cd", "polymerization", "id_number"}, MainWindow.VisibleColumns(main.Form.dgvBlue).Take(4))
                           Assert.Equal({"Acryvine, stabilized", "Arzonite gas"}, Listed(main, "dangerous_good_name_txt").Take(2))
                           main.Form.tsbtnYellowOrder.PerformClick()
                           Assert.Equal({"id_number", "guide_number_cd", "polymerization", "dangerous_good_name_txt"}, MainWindow.VisibleColumns(main.Form.dgvBlue).Take(4))
                           ' In ID order a row with an empty ID comes first, before 5101.
                           Assert.Equal({"", "5101", "5102", "5103"}, Listed(main, "id_number").Take(4))
                           ' No box has appeared so far; Single below relies on this to find the
                           ' one message.
                           Assert.Empty(main.Dialogs)
                           ' A search that finds nothing says so once typing pauses.
                           main.Search("zzzz")
                           ' WaitFor keeps pumping messages until the timer has recorded and
                           ' closed the box, for up to 10 seconds.
                           MainWindow.WaitFor(Function() main.Dialogs.Count > 0, 10)
                           Assert.Contains("zzzz produced no results.", main.Dialogs.Single())
                       End Sub)
    End Sub

    <Fact>
    Public Sub AdvancedSearchCombinesCriteriaAndRejectsThoseMatchingNothing()
        ' The add helper selects the field by index, ticks And only when asked, types the text,
        ' clicks Add and pumps; as the criteria text below shows, field 0 is the name, 1 the guide
        ' number and 2 the ID number.
        MainWindow.Run(Sub(main)
                           Dim f = main.Form
                           Dim add = Sub(field As Integer, text As String, useAnd As Boolean)
                                         f.cmbSearchField.SelectedIndex = field
                                         ' When useAnd is False the connector is left as it is,
                                         ' which is Or once field 1 or 2 has been chosen.
                                         If useAnd Then f.rdaAnd.Checked = True
                                         f.txtCriteria.Text = text
                                         f.btnAdd.PerformClick()
                                         main.Pump()
                                     End Sub
                           f.tsbtnAdvSearch.PerformClick()
                           Assert.True(f.pnlSearch.Visible)
                           ' While the panel is open the quick-search box is disabled.
                           Assert.False(f.tstxtSearch.Enabled)
                           add(0, "Fluxol", False)
                           add(0, "solid", True)
                           Assert.Equal({"Fluxol, solid"}, Listed(main, "dangerous_good_name_txt"))
                           ' Guide and ID numbers join only with "or": choosing either field turns "and" off.
                           f.cmbSearchField.SelectedIndex = 2
                           Assert.True(f.rdaOr.Checked)
                           Assert.False(f.rdaAnd.Enabled)
                           add(2, "5102", False)
                           add(1, "138", False)
                           ' The list is the union of the or-joined parts: the Fluxol-and-solid
                           ' pair, ID 5102 and guide 138, four names in all.
                           Assert.Equal({"Chlorovane, compressed", "Dralium hydride", "Pyrolin metal, powder", "Fluxol, solid"}, Listed(main, "dangerous_good_name_txt"))
                           ' Line breaks are replaced with | so that one string checks the whole
                           ' criteria text: a field label, a value and the connector in brackets.
                           Assert.Equal("Name of Material = |Fluxol|[AND]|Name of Material = |solid|[OR]|ID No. = |5102|[OR]|Guide No. = |138|",
                                        f.txtSearchCriteria.Text.Replace(vbNewLine, "|"))
                           ' Criteria that match nothing are refused with a message and leave the list as it was.
                           add(0, "zzz", False)
                           add(1, "999", False)
                           add(2, "9999", False)
                           add(2, "abc", False)
                           ' The four refusals must come in the order their criteria were added,
                           ' each in a box titled Advance Search Error.
                           Dim refusals = {"No results for zzz in ""Name of Material"" field. Verify your criteria.", "Not a valid Guide Number.",
                                           "Not a valid ID Number.", "Search criteria in ""ID No."" field must be numeric. Verify your criteria."}
                           Assert.Equal(refusals.Length, main.Dialogs.Count)
                           For i = 0 To refusals.Length - 1
                               Assert.StartsWith("Advance Search Error", main.Dialogs(i))
                               Assert.Contains(refusals(i), main.Dialogs(i))
                           Next
                           ' Still four rows: the refused criteria left the earlier result
                           ' untouched.
                           Assert.Equal(4, MainWindow.VisibleRows(f.dgvBlue).Count)
                           f.btnClearSearch.PerformClick()
                           ' Clear brings back all 15 rows and empties the criteria text, while
                           ' the panel stays open.
                           Assert.Equal(15, MainWindow.VisibleRows(f.dgvBlue).Count)
                           Assert.Equal("", f.txtSearchCriteria.Text)
                           f.btnCloseSearch.PerformClick()
                           Assert.False(f.pnlSearch.Visible)
                           Assert.True(f.tstxtSearch.Enabled)
                       End Sub)
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainWindow()
        ' After Exit the form must be disposed and gone from OpenForms; MainWindow.Dispose then
        ' skips Close because the form is already disposed.
        MainWindow.Run(Sub(main)
                           main.Form.ExitToolStripMenuItem.PerformClick()
                           main.Pump()
                           Assert.True(main.Form.IsDisposed)
                           Assert.DoesNotContain(main.Form, Application.OpenForms.Cast(Of Form))
                       End Sub)
    End Sub

End Class
