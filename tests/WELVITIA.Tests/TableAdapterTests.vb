''' <summary>
''' The typed dataset's table adapters, on the sample welvitia.sdf that the build puts in the output
''' folder, reached through the connection string in the program's settings.
''' </summary>
Public Class TableAdapterTests

    <Fact>
    Public Sub EachAdapterFillsItsTypedTable()
        Global.WELVITIA.My.MySettings.Default("welvitiaConnectionString") =
            "Data Source = " & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "welvitia.sdf")
        Dim ds As New welvitiaDataSet
        Assert.True(New welvitiaDataSetTableAdapters.imagesTableAdapter().Fill(ds.images) > 0)
        Assert.True(New welvitiaDataSetTableAdapters.vw01_orange_pageTableAdapter().Fill(ds.vw01_orange_page) > 0)
        Assert.True(New welvitiaDataSetTableAdapters.vw02_tih_pageTableAdapter().Fill(ds.vw02_tih_page) > 0)
        Assert.True(New welvitiaDataSetTableAdapters.vw03_yellow_pageTableAdapter().Fill(ds.vw03_yellow_page) > 0)
        Assert.True(New welvitiaDataSetTableAdapters.vw05_water_reactive_materialsTableAdapter().Fill(ds.vw05_water_reactive_materials) > 0)
        Assert.True(New welvitiaDataSetTableAdapters.vw06_tiiapadTableAdapter().Fill(ds.vw06_tiiapad) > 0)
        Assert.True(New welvitiaDataSetTableAdapters.vw07_footnoteTableAdapter().Fill(ds.vw07_footnote) > 0)

        ' Every typed column got values from the database: a column the adapter maps under another
        ' name would stay empty, with the database's column added beside it.
        For Each table As DataTable In ds.Tables
            Assert.Equal(table.GetType().Name, table.TableName & "DataTable")
            For Each column As DataColumn In table.Columns
                Assert.True(table.Select("[" & column.ColumnName & "] is not null").Length > 0, table.TableName & "." & column.ColumnName)
            Next
        Next
        Assert.NotEmpty(ds.vw07_footnote(0).footnote_txt)
        Assert.Equal(ds.images.Count, New welvitiaDataSetTableAdapters.imagesTableAdapter().GetData().Count)
    End Sub

End Class
