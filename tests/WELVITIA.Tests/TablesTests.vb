''' <summary>
''' The TIH Table 1, water-reactive Table 2, Table 3 and chemical weapons tabs.
''' </summary>
Public Class TablesTests

    <Fact>
    Public Sub TihTableListsDistancesInBothUnitsAndShowsZonePictures()
        ' MainWindow.Run gives the lambda the running window; every check below acts on that
        ' window's form, so the steps inside run in order against one shared state.
        MainWindow.Run(Sub(main)
                           Dim f = main.Form
                           ' Selecting the tab is checked by reference against the TabPage, so a
                           ' page with the same caption would not pass.
                           f.tsbtnTIH.PerformClick()
                           Assert.Same(f.tabTIH, f.TabControl1.SelectedTab)
                           ' One row for each material and circumstance.
                           Assert.Equal(8, MainWindow.VisibleRows(f.dgvTable1).Count)
                           ' The row is found by its id_number value rather than by position, and
                           ' the same row object is read again after the unit switch, so both sets
                           ' of checks see one material.
                           Dim row = f.dgvTable1.Rows(MainWindow.RowOf(f.dgvTable1, "id_number", "5102"))
                           ' FormattedValue rather than Value is read, because the grid shows the
                           ' distance with its unit, for example "100 m", and the "+" on "11.0+
                           ' km".
                           Assert.Equal("100 m", row.Cells("simetric").FormattedValue)
                           Assert.Equal("11.0+ km", row.Cells("lpnmetric").FormattedValue)
                           ' The column list is in display order and holds only visible columns;
                           ' the imperial columns exist but stay hidden while metric units are on.
                           Assert.Equal({"id_number", "guide_number_cd", "NameCircumstance", "simetric", "spdmetric", "spnmetric", "limetric", "lpdmetric", "lpnmetric"}, MainWindow.VisibleColumns(f.dgvTable1))
                           ' With no large-spill distances, the three empty cells merge and stay empty.
                           Dim data = CType(row.DataBoundItem, DataRowView).Row
                           ' The large-spill values are cleared in the DataRow under the grid, not
                           ' in the grid's cells, so the grid's own formatting has to cope with a
                           ' row that has no large-spill distances.
                           For Each name In {"limetric", "lpdmetric", "lpnmetric"}
                               data(name) = DBNull.Value
                           Next
                           ' The middle cell of the three is checked as text, so a bare unit or a
                           ' leftover value would fail where only an empty string passes.
                           Assert.Equal("", row.Cells("lpdmetric").FormattedValue.ToString())

                           ' The unit switch is followed by a Pump before any cell is read, which
                           ' the tab switch above does without.
                           f.tsbtnUnits.PerformClick()
                           main.Pump()
                           ' The imperial distances come from their own columns, siimperialu and
                           ' lpnimperial, not from the metric cells converted in place.
                           Assert.Equal("300 ft", row.Cells("siimperialu").FormattedValue)
                           Assert.Equal("7.0+ miles", row.Cells("lpnimperial").FormattedValue)
                           Assert.Equal({"id_number", "guide_number_cd", "NameCircumstance", "siimperialu", "spdimperial", "spnimperial", "liimperialu", "lpdimperial", "lpnimperial"}, MainWindow.VisibleColumns(f.dgvTable1))

                           ' The headings open the zone pictures, one at a time; a click in the table closes them.
                           MainWindow.Raise(f.UcTIH2.Label5, "OnClick", EventArgs.Empty)
                           Assert.True(f.picZone.Visible)
                           ' Opening the second heading's picture must also hide the first one.
                           MainWindow.Raise(f.UcTIH2.Label8, "OnClick", EventArgs.Empty)
                           Assert.True(f.picIzone.Visible)
                           Assert.False(f.picZone.Visible)
                           ' The grid's mouse-click handler is called by name with a left single
                           ' click on cell 0,0, which is how a click in the table closes the open
                           ' picture.
                           main.Handle("dgvTIH_CellMouseClick", f.dgvTable1, New DataGridViewCellMouseEventArgs(0, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                           Assert.False(f.picIzone.Visible)
                       End Sub)
    End Sub

    <Fact>
    Public Sub WaterTableListsGasesAndGoesToAGasAndBack()
        MainWindow.Run(Sub(main)
                           Dim f = main.Form
                           f.tsbtnWater.PerformClick()
                           Assert.Same(f.tabWater, f.TabControl1.SelectedTab)
                           ' The water-reactive table has two visible rows in the sample data, one
                           ' for each material.
                           Assert.Equal(2, MainWindow.VisibleRows(f.dgvWater).Count)
                           Assert.Equal({"un_number", "guide_number_cd", "dangerous_good_name_txt", "gas_1", "gas_2", "gas_3"}, MainWindow.VisibleColumns(f.dgvWater))
                           Dim row = f.dgvWater.Rows(MainWindow.RowOf(f.dgvWater, "un_number", "5201"))
                           ' The gas columns hold plain names, so Value is read here rather than
                           ' FormattedValue.
                           Assert.Equal("Chlorovane, compressed", row.Cells("gas_1").Value)
                           Assert.Equal("Sulfaxine", row.Cells("gas_2").Value)

                           ' Open the material, spilled in water: its page lists the gases it gives off.
                           main.DoubleClick(f.dgvWater, row.Index)
                           Assert.Same(f.tabGuidePage, f.TabControl1.SelectedTab)
                           ' main.Dialogs holds the text of each dialog shown during the run, so
                           ' the spill question must have come up during the double-click.
                           Assert.Contains(main.Dialogs, Function(d) d.Contains("Was the material spilled in water?"))
                           Assert.Equal("GUIDE 138", f.UcGuidePageTitle1.Title)
                           Dim gases = f.UcTIH1.lstProducts
                           ' The list holds the row's gases in column order, gas_1 then gas_2;
                           ' with two entries, the row's third gas column adds nothing.
                           Assert.Equal({"Chlorovane, compressed", "Sulfaxine"}, gases.Items.Cast(Of Object).Select(Function(g) g.ToString()))

                           ' Go to the second gas, then back to the material.
                           Dim second = gases.GetItemRectangle(1)
                           ' The double-click is raised two pixels inside the second item's
                           ' rectangle, so the list's own hit test picks Sulfaxine and not the
                           ' item at index 0.
                           MainWindow.Raise(gases, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, second.X + 2, second.Y + 2, 0))
                           main.Pump()
                           Assert.Equal("GUIDE 125", f.UcGuidePageTitle1.Title)
                           Assert.Equal("Sulfaxine", f.UcTIH1.rtbMaterial.Text)
                           ' The return button is visible here, after moving from the material to
                           ' one of its gases.
                           Assert.True(f.UcTIH1.btnReturn.Visible)
                           f.UcTIH1.btnReturn.PerformClick()
                           main.Pump()
                           Assert.Equal("GUIDE 138", f.UcGuidePageTitle1.Title)
                           ' Coming back lists the material's two gases again, with no entries
                           ' added twice by the reload.
                           Assert.Equal(2, gases.Items.Count)
                       End Sub)
    End Sub

    <Fact>
    Public Sub Table3ShowsLargeSpillDistancesForTheChosenMaterialAndTheBleveTable()
        MainWindow.Run(Sub(main)
                           Dim f = main.Form
                           f.tsbtnTable3.PerformClick()
                           Assert.Same(f.tabTable3, f.TabControl1.SelectedTab)
                           ' The combo lists the UN numbers of the Table 3 materials in order, so
                           ' index 1 chosen below is "5102".
                           Assert.Equal({"5101", "5102"}, f.cmbUNTable3.Items.Cast(Of Object).Select(Function(i) i.ToString()))
                           f.cmbUNTable3.SelectedIndex = 1
                           ' Pump runs before the grid is read, so the change of selection can
                           ' fill the grid and the material box.
                           main.Pump()
                           Assert.Equal("Chlorovane, compressed", f.UcTIH3.rtbMaterial.Text)
                           Dim rows = MainWindow.VisibleRows(f.dgvTable3)
                           ' One row for each transport container, in the order shown.
                           Assert.Equal({"Rail tank car", "Highway tank truck or trailer", "Multiple small cylinders or single ton cylinder"}, rows.Select(Function(r) r.Cells("transport_container").Value.ToString()))
                           Assert.Equal("1000 m", rows(0).Cells("fidmetric").FormattedValue)
                           Assert.Equal("7.4 km", rows(0).Cells("pdmmetric").FormattedValue)
                           Assert.Equal({"transport_container", "fidmetric", "pdlmetric", "pdmmetric", "pdhmetric", "pnlmetric", "pnmmetric", "pnhmetric", "NameCircumstance"}, MainWindow.VisibleColumns(f.dgvTable3))
                           f.tsbtnUnits.PerformClick()
                           main.Pump()
                           Assert.Equal("3000 ft", rows(0).Cells("fidimperial").FormattedValue)
                           ' Switching units swaps which columns are visible instead of
                           ' reformatting the metric ones: pdmimperial shows and pdmmetric hides.
                           Assert.True(f.dgvTable3.Columns("pdmimperial").Visible)
                           Assert.False(f.dgvTable3.Columns("pdmmetric").Visible)

                           ' The BLEVE table opens over the window and closes on a click.
                           f.lblFloat.Tag = "BLEVE"
                           ' With the Tag set to "BLEVE" just above, the label's click opens the
                           ' BLEVE picture.
                           MainWindow.Raise(f.lblFloat, "OnClick", EventArgs.Empty)
                           Assert.True(f.picBLEVE.Visible)
                           MainWindow.Raise(f.picBLEVE, "OnClick", EventArgs.Empty)
                           Assert.False(f.picBLEVE.Visible)

                           ' Back to the material's guide page, and from there to Table 3 again.
                           f.btnBacktoGuides.PerformClick()
                           Assert.Same(f.tabGuidePage, f.TabControl1.SelectedTab)
                           ' Table 3's material, 5102, has guide 124, so the button leads back to
                           ' that page.
                           Assert.Equal("GUIDE 124", f.UcGuidePageTitle1.Title)
                           Assert.True(f.btnToTable3.Visible)
                           ' The combo is first set to the other material, so the last check shows
                           ' that btnToTable3 itself selects 5102 instead of leaving the earlier
                           ' choice in place.
                           f.cmbUNTable3.SelectedIndex = 0
                           f.btnToTable3.PerformClick()
                           Assert.Same(f.tabTable3, f.TabControl1.SelectedTab)
                           Assert.Equal("5102", f.cmbUNTable3.SelectedItem.ToString())
                       End Sub)
    End Sub

    <Fact>
    Public Sub ChemicalWeaponsTabOpensTheWeaponDistances()
        MainWindow.Run(Sub(main)
                           Dim f = main.Form
                           f.tsbtnChemical.PerformClick()
                           Assert.Same(f.tabChemical, f.TabControl1.SelectedTab)
                           Dim rows = MainWindow.VisibleRows(f.dgvChemical)
                           ' The weapons tab lists one material in the sample data.
                           Assert.Equal({"Nervex"}, rows.Select(Function(r) r.Cells("dangerous_good_name_txt").Value.ToString()))
                           Assert.Equal("153", rows(0).Cells("guide_number_cd").Value)

                           main.DoubleClick(f.dgvChemical, rows(0).Index)
                           Assert.Same(f.tabGuidePage, f.TabControl1.SelectedTab)
                           Assert.Equal("GUIDE 153", f.UcGuidePageTitle1.Title)
                           ' The weapon picture on the title control is shown only when the page
                           ' is opened from the weapons table.
                           Assert.True(f.UcGuidePageTitle1.pbWeapon.Visible)
                           ' The material box adds the circumstance to the name, and the distances
                           ' below are those of that circumstance.
                           Assert.Equal("Nervex (When used as a weapon)", f.UcTIH1.rtbMaterial.Text)
                           Assert.Equal("150 m", f.UcTIH1.SmallIsolate)
                           Assert.Equal("9.4 km", f.UcTIH1.LargeProtectNight)
                       End Sub)
    End Sub

    <Fact>
    Public Sub TihTableRowOpensTheDistancesOfItsCircumstance()
        MainWindow.Run(Sub(main)
                           Dim f = main.Form
                           f.tsbtnTIH.PerformClick()
                           ' UN 5201 has two rows in Table 1, one for each circumstance; the list
                           ' is kept so the same row objects serve both double-clicks.
                           Dim rows = MainWindow.VisibleRows(f.dgvTable1).Where(Function(r) r.Cells("id_number").Value.ToString() = "5201").ToList()
                           ' Spilled on land: the TIH distances of that circumstance, no gases.
                           main.DoubleClick(f.dgvTable1, rows.Single(Function(r) r.Cells("circumstance_type_cd").Value.ToString() = "2").Index, "dgvTIH_CellMouseDoubleClick")
                           Assert.Equal("Dralium hydride (When spilled on land)", f.UcTIH1.rtbMaterial.Text)
                           Assert.Equal("30 m", f.UcTIH1.SmallIsolate)
                           Assert.False(f.UcTIH1.lstProducts.Visible)
                           ' Spilled in water: those distances and the gases it gives off.
                           f.tsbtnTIH.PerformClick()
                           ' The toolbar click above is needed because the first double-click left
                           ' the guide page showing. Circumstance code 1 gives the in-water row
                           ' here, as code 2 gave the on-land row above.
                           main.DoubleClick(f.dgvTable1, rows.Single(Function(r) r.Cells("circumstance_type_cd").Value.ToString() = "1").Index, "dgvTIH_CellMouseDoubleClick")
                           Assert.Equal("Dralium hydride (When spilled in water)", f.UcTIH1.rtbMaterial.Text)
                           Assert.Equal("60 m", f.UcTIH1.SmallIsolate)
                           ' Only the in-water circumstance fills and shows the gas list, here
                           ' with the two gases.
                           Assert.Equal(2, f.UcTIH1.lstProducts.Items.Count)
                       End Sub)
    End Sub

End Class
