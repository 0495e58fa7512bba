''' <summary>
''' WELVITIA.exe's main window opens on the sample data.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowOpensWithDataAndGuidePagesLoaded()
        MainWindow.Run(Sub(main)
                           ' The databases and the defaults file were copied to the user's folder.
                           For Each name In {"welvitia.sdf", "history2016v2.sdf", "ERGDefaults.xml"}
                               Assert.True(File.Exists(Path.Combine(MainWindow.UserFolder, name)), name)
                           Next
                           Assert.Equal("SELVAZA ERGO 2020", main.Form.Text)
                           Assert.Equal(15, MainWindow.VisibleRows(main.Form.dgvBlue).Count)
                           ' Every guide page from 111 to 174 was read into memory.
                           Dim pages = CType(main.Field("guidePages"), libERG.clsGuidePage())
                           Assert.All(pages, Sub(p) Assert.NotEmpty(p.GuideSentences))
                           Assert.Empty(main.Dialogs)
                       End Sub)
    End Sub

End Class
