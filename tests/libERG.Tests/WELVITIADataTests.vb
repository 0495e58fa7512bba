''' <summary>
''' clsWELVITIAData built as frmMain's Initialize builds it, with "Data Source = " strings, on the
''' welvitia.sdf and history.sdf that the build puts in the output folder (the sample data of
''' WELVITIA/Data). Each test works on its own copy of history.sdf.
''' </summary>
Public Class WELVITIADataTests
    Implements IDisposable

    Private ReadOnly historyPath As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sdf")

    Public Sub New()
        ' Each test gets a copy of history.sdf, so writes and deletes in one test never reach the
        ' file in the output folder or another test.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "history.sdf"), historyPath)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(historyPath)
    End Sub

    Private Function Build(Optional language As String = "ENG") As libERG.clsWELVITIAData
        Dim dbPath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "welvitia.sdf")
        ' Each call opens a new clsWELVITIAData on the shared welvitia.sdf and this test's history
        ' copy; the language defaults to ENG.
        Return New libERG.clsWELVITIAData("Data Source = " & dbPath.Replace("/"c, "\"c),
                                          "Data Source = " & historyPath.Replace("/"c, "\"c), language)
    End Function

    Private Shared Function Good(id As String, un As String, guide As String, name As String) As libERG.clsDangerousGood
        ' The four fields set here are the ones the lookups below read; tests set the TIH, Water,
        ' Spilled, Weapon and Polymerization flags themselves.
        Dim dg As New libERG.clsDangerousGood
        dg.DangerID = id
        dg.UN = un
        dg.GuideNumber = guide
        dg.Name = name
        Return dg
    End Function

    <Fact>
    Public Sub LooksUpIDsNamesAndGuides()
        Dim data = Build()
        Assert.True(data.CheckID("5501"))
        ' "-1" passes as an ID too; it is the UN given below to the unmarked cargo.
        Assert.True(data.CheckID("-1"))
        Assert.False(data.CheckID("9999"))
        Assert.True(data.CheckName("Miner's lamp"))
        Assert.True(data.CheckName("fluxol"))
        Assert.False(data.CheckName("Nothing like it"))
        Assert.True(data.checkGuide("111"))
        ' Guide numbers match as exact text, so a leading zero fails.
        Assert.False(data.checkGuide("0111"))
        ' The name comes from the database, since the good is passed with an empty Name.
        Assert.Equal("Fluxol, solid", data.GetName(Good("10", "5501", "133", "")))
    End Sub

    <Theory>
    <InlineData("ENG", "Toxic gases")>
    <InlineData("FRA", "Gaz toxiques")>
    <InlineData("SPA", "Gases tóxicos")>
    Public Sub EveryGuidePageLoadsInEachLanguage(language As String, title123 As String)
        Dim data = Build(language)
        ' All guides from 111 to 174 have to load in each of the three languages.
        For guide = 111 To 174
            Assert.NotEmpty(data.GetGuidePage(guide.ToString).GuideSentences)
        Next
        Dim page = data.GetGuidePage("123")
        Assert.Equal(title123, page.subTitle)
        ' The sentence text keeps its HTML markup, here a subscript.
        Assert.Contains("CO<sub>2</sub>", CType(page.GuideSentences(8), libERG.clsGuideSentence).Sentence)
    End Sub

    <Fact>
    Public Sub GuidePageKeepsSentenceOrderAndFlags()
        Dim page = Build().GetGuidePage("116")
        Assert.Equal("Explosive articles - with toxic vapours", page.subTitle)
        Dim first = CType(page.GuideSentences(0), libERG.clsGuideSentence)
        Assert.Equal("POTENTIAL HAZARDS", first.Category)
        Assert.Equal("FIRE OR EXPLOSION", first.SubCategory)
        ' GroupText and SubCategory can hold the text "-1", while Footnote is "" when a sentence
        ' has none.
        Assert.Equal("-1", first.GroupText)
        Assert.True(first.Bullet)
        Assert.False(first.Bold)
        Dim callFirst = CType(page.GuideSentences(4), libERG.clsGuideSentence)
        Assert.Equal("-1", callFirst.SubCategory)
        Assert.False(callFirst.Bullet)
        Assert.True(callFirst.Bold)
        Dim largeFire = CType(page.GuideSentences(9), libERG.clsGuideSentence)
        Assert.Equal("Large fire", largeFire.GroupText)
        ' And evaluates both sides here, so both flags must be True.
        Assert.True(largeFire.Bullet And largeFire.Bold)
        Assert.Equal("1", largeFire.Footnote)
        Assert.Equal("", first.Footnote)

        ' Guide 175 is past the last page, and the failure is a plain Exception whose message
        ' starts with a code.
        Dim ex = Assert.Throws(Of Exception)(Function() Build().GetGuidePage("175"))
        Assert.StartsWith("-13010", ex.Message)
    End Sub

    <Fact>
    Public Sub TIHInfoFollowsSpilledWaterWeaponOrder()
        Dim data = Build()
        Dim plain = Good("1", "5101", "123", "Arzonite gas")
        plain.TIH = True
        Dim info = data.GetTIHInfo(plain)
        Assert.Equal("at all times", info.Circumstance)
        Assert.Equal("60 m", info.SmallIsolateM)
        ' One info object carries both the metric distances and the imperial ones.
        Assert.Equal("0.3 miles", info.SmallDayProtectI)

        Dim water = Good("4", "5201", "138", "Dralium hydride")
        water.TIH = True
        water.Water = True
        ' Water alone gives the on-land circumstance; only with Spilled set as well does it give
        ' the in-water one.
        Assert.Equal("When spilled on land", data.GetTIHInfo(water).Circumstance)
        water.Spilled = True
        Assert.Equal("When spilled in water", data.GetTIHInfo(water).Circumstance)

        Dim weapon = Good("6", "5301", "153", "Nervex")
        weapon.TIH = True
        weapon.Weapon = True
        info = data.GetTIHInfo(weapon)
        Assert.Equal("When used as a weapon", info.Circumstance)
        Assert.Equal("1000 m", info.LargeIsolateM)

        weapon.DangerID = "7"
        ' Only DangerID changes, from 6 to 7, and the lookup then fails with the code below.
        Assert.StartsWith("-11030", Assert.Throws(Of Exception)(Function() data.GetTIHInfo(weapon)).Message)
    End Sub

    <Fact>
    Public Sub WaterReactiveMaterialsCarryTheirGases()
        Dim data = Build("FRA")
        ' GasArray is keyed by UN, guide and name joined together, with the name in the language
        ' chosen at Build, here French.
        Dim dralium = CType(data.GasArray("5201138Hydrure de dralium"), libERG.clsDangerousGood)
        Assert.Equal(2, dralium.Gas.Count)
        ' Gas has a Count of 2 with items at 1 and 2, so it is indexed from 1.
        Dim gas = CType(dralium.Gas(1), libERG.clsDangerousGood)
        Assert.Equal("Chlorovane comprimé", gas.Name)
        Assert.Equal("ClV", gas.Symbol)
        Assert.Equal("124", gas.GuideNumber)
        Assert.Equal("5102", gas.UN)
        Assert.Equal("Sulfaxine", CType(dralium.Gas(2), libERG.clsDangerousGood).Name)

        Dim water = data.GetDataSet.Tables("water")
        Assert.Equal(2, water.Rows.Count)
        Assert.Equal("Gaz arzonite", water.Rows(1)("gas_1"))
        ' A gas column with no gas holds DBNull, not an empty string.
        Assert.Equal(DBNull.Value, water.Rows(1)("gas_2"))
    End Sub

    <Fact>
    Public Sub TablesHoldWeaponsTable3AndImages()
        Dim data = Build("SPA")
        Dim chemical = data.GetDataSet.Tables("chemical")
        Assert.Equal(1, chemical.Rows.Count)
        Assert.Equal("Nérvex", chemical.Rows(0)("dangerous_good_name_txt"))

        Dim table3 = data.GetDataSet.Tables("table3")
        Assert.Equal(6, table3.Rows.Count)
        ' Select filters on the UN and sorts by sort_order_num, so index 0 is the first container
        ' row for 5102.
        Assert.Equal("1000 m", table3.Select("un_number=5102", "sort_order_num")(0)("fidmetric"))

        Dim material = data.GetDataSet.Tables("material")
        Dim noID = material.Select("dangerous_good_id=8")(0)
        ' A material with no number has id_number "" rather than DBNull.
        Assert.Equal("", noID("id_number"))
        Assert.Equal("P", material.Select("dangerous_good_id=7")(0)("polymerization"))

        Dim images = data.GetDataSet.Tables("images")
        Assert.Equal(7, images.DefaultView.ToTable(True, "image_display_panel").Rows.Count)
        ' Seven distinct panels whose max minus min plus one is also 7, so the panel numbers run
        ' with no gap.
        Assert.Equal(7L, CLng(images.Compute("max(image_display_panel)", "")) - CLng(images.Compute("min(image_display_panel)", "")) + 1)
    End Sub

    <Fact>
    Public Sub FootnoteOnlyForItsGuide()
        Dim data = Build()
        Assert.StartsWith("* If the fire reaches the cargo", data.GetFootnote("116"))
        Assert.Equal("", data.GetFootnote("117"))
    End Sub

    <Fact>
    Public Sub HistoryWritesRefreshesAndDeletes()
        Dim data = Build()
        Dim oil = Good("11", "5502", "129", "Miner's lamp oil")
        Dim cargo = Good("8", "-1", "111", "Unmarked sample cargo")
        cargo.Polymerization = True

        Assert.False(data.CheckHistory(oil))
        data.writeHistory(oil)
        data.writeHistory(cargo)
        ' CheckHistory reads the history loaded last, so a write shows only after a refresh.
        Assert.False(data.CheckHistory(oil))
        data.refreshHistory()
        Assert.True(data.CheckHistory(oil))
        Dim history = data.GetDataSet.Tables("history")
        Assert.Equal(2, history.Rows.Count)
        Assert.Equal("Unmarked sample cargo", history.Rows(0)("dangerous_good_name_txt"))
        ' The row written last comes first; Polymerization True is stored as "Y".
        Assert.Equal("Y", history.Rows(0)("poly"))
        ' material_id reads back as -1, the value given as this good's UN, not its DangerID of 8.
        Assert.Equal("-1", history.Rows(0)("material_id").ToString)
        Assert.Equal("Miner's lamp oil", history.Rows(1)("dangerous_good_name_txt"))

        data.deleteHistory(oil)
        data.refreshHistory()
        Assert.False(data.CheckHistory(oil))
        Assert.True(data.CheckHistory(cargo))

        ' A good named "ERGAllHistory" with empty fields deletes every history row, not a single
        ' one.
        data.deleteHistory(Good("", "", "", "ERGAllHistory"))
        data.refreshHistory()
        Assert.Equal(0, data.GetDataSet.Tables("history").Rows.Count)
    End Sub

    <Fact>
    Public Sub InvalidLanguageIsRefused()
        Dim dbPath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "welvitia.sdf")
        Dim source As New clsTDGSQLCE.clsSQLCEData("Data Source = " & dbPath)
        ' clsOrange on its own refuses the language with its own code.
        Dim ex = Assert.Throws(Of Exception)(Function() New libERG.clsOrange(source, "DEU"))
        Assert.StartsWith("-16011", ex.Message)
        source.Close()
        ' clsWELVITIAData passes the loaders' error on, in English for another language.
        Assert.StartsWith("-11010", Assert.Throws(Of Exception)(Function() Build("DEU")).Message)
    End Sub
End Class
