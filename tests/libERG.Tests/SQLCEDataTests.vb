''' <summary>
''' clsSQLCEData on a database file that each test makes: an empty file is an empty database
''' to the engine, and the connection string names it Windows-style, with backslashes.
''' </summary>
Public Class SQLCEDataTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance of the class for each test, so each test gets its own file name
    ''' and its own database.
    ''' </summary>
    Private ReadOnly dbPath As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sdf")
    Private ReadOnly data As clsTDGSQLCE.clsSQLCEData

    Public Sub New()
        File.WriteAllBytes(dbPath, New Byte() {})
        data = New clsTDGSQLCE.clsSQLCEData("Data Source = " & dbPath.Replace("/"c, "\"c))
        ' Every test starts from the same two rows; row 2 has a null guide_number_cd, which the
        ' null and join tests depend on.
        data.execSQLstr("create table history (history_id int primary key, dangerous_good_name_txt nvarchar(100), guide_number_cd nvarchar(3))")
        data.execSQLstr("insert into history values (1, 'Ammonia', '125')")
        data.execSQLstr("insert into history values (2, 'Chlorine', null)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The connection is closed before the file is deleted, because an open connection can keep
        ' the file in use.
        data.Close()
        File.Delete(dbPath)
    End Sub

    Private Shared Sub AssertCode(code As String, action As Func(Of Object))
        ' Failures of clsSQLCEData come as DataException, and the message starts with a numeric
        ' code; only that start is compared.
        Dim ex = Assert.Throws(Of DataException)(action)
        Assert.StartsWith(code, ex.Message)
    End Sub

    <Fact>
    Public Sub ExecSQLstrChangesRowsAndCounts()
        Assert.Equal(1, data.execSQLstr("update history set guide_number_cd = '124' where history_id = 2"))
        ' Passing True returns the query's single value instead of the count of changed rows, so
        ' the same 1 checks the update above.
        Assert.Equal(1, data.execSQLstr("select count(*) from history where guide_number_cd = '124'", True))
    End Sub

    <Fact>
    Public Sub GetDataTableAndGetDataSetReturnTheRows()
        Dim table = data.GetDataTable("select * from history order by history_id")
        Assert.Equal(2, table.Rows.Count)
        Assert.Equal("Chlorine", table.Rows(1)("dangerous_good_name_txt"))

        Dim ds = data.GetDataSet("select * from history where history_id = 1", "history")
        Assert.Equal("Ammonia", ds.Tables("history").Rows(0)("dangerous_good_name_txt"))
    End Sub

    <Fact>
    Public Sub GetOneFieldGivesValueErrorForNullAndCodeForNoRow()
        Assert.Equal("Chlorine", data.GetOneField("select dangerous_good_name_txt from history where history_id = 2"))
        ' A null field comes back as the text "error", while no row at all throws.
        Assert.Equal("error", data.GetOneField("select guide_number_cd from history where history_id = 2"))
        AssertCode("-30090", Function() data.GetOneField("select guide_number_cd from history where history_id = 99"))
    End Sub

    <Fact>
    Public Sub FailingStatementIsRolledBack()
        ' The engine runs the insert before the second statement fails: only the rollback undoes it.
        AssertCode("-30060", Function() data.execSQLstr("insert into history values (3, 'Propane', '115'); insert into nosuchtable values (1)"))
        ' Still two rows: the first insert of the failed batch left nothing behind.
        Assert.Equal(2, data.execSQLstr("select count(*) from history", True))
    End Sub

    <Fact>
    Public Sub ConnectionErrors()
        AssertCode("-30011", Function() New clsTDGSQLCE.clsSQLCEData(""))
        Dim missing = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sdf")
        AssertCode("-30010", Function() New clsTDGSQLCE.clsSQLCEData("Data Source = " & missing.Replace("/"c, "\"c)))
        ' A failed open must not leave a new, empty database file at the missing path.
        Assert.False(File.Exists(missing))
    End Sub

    <Fact>
    Public Sub PlusJoinsTextAndAddsNumbers()
        Dim row = data.GetDataTable("select guide_number_cd + ' m' as guide, history_id + 1 as next_id," &
                                    " dangerous_good_name_txt + ' ' + lower(guide_number_cd) as label from history where history_id = 1").Rows(0)
        Assert.Equal("125 m", row("guide"))
        ' The sum is compared as a Long, so the test holds whatever integer type the engine gives
        ' it.
        Assert.Equal(2L, CLng(row("next_id")))
        ' A value that is text in one place is joined, not added: "Ammonia" + " " + "125".
        Assert.Equal("Ammonia 125", row("label"))
    End Sub
End Class
