'''<summary>
'''The table adapter's jobs against the SQL Server stand-in, started on a new database at the
'''address of the connection-string setting.
'''</summary>
Public Class UserTableTableAdapterTests
    Implements IDisposable
    
    Private ReadOnly databaseFile As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".db")
    
    Private ReadOnly server As SqlServerStandIn.TdsServer
    
    Private ReadOnly adapter As New AttendanceSystem.UserDataSetTableAdapters.UserTableTableAdapter()
    
    Public Sub New()
        ' Only the port is taken from the setting's DataSource, which is split at the comma. For
        ' example, "localhost,14330" gives port 14330, and a DataSource without a comma gives
        ' 1433. A non-numeric port makes Integer.Parse throw before any server starts.
        Dim address() As String = New SqlClient.SqlConnectionStringBuilder(Global.AttendanceSystem.My.MySettings.Default.attendanceDBConnectionString).DataSource.Split(","c)
        Me.server = New SqlServerStandIn.TdsServer(If(address.Length > 1, Integer.Parse(address(1)), 1433), Me.databaseFile, Path.Combine(AppContext.BaseDirectory, "attendanceDB.sql"))
        Me.server.Start()
    End Sub
    
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Pooled connections stay open after the adapter closes them, so they are cleared before
        ' the server stops and its database file is deleted.
        SqlClient.SqlConnection.ClearAllPools()
        Me.server.Stop()
        File.Delete(Me.databaseFile)
    End Sub
    
    <Fact>
    Public Sub FillAndGetDataLoadUsers()
        ' The 5000-character last value checks that a long value comes back whole (asserted
        ' below).
        Me.adapter.Insert(1, "jdoe", "pw", "admin", "John", "Doe", "M", "30", "1996-01-01", New String("p"c, 5000))
        Me.adapter.Insert(2, "asmith", Nothing, "employee", "Ann", "Smith", Nothing, Nothing, Nothing, Nothing)
        Dim users As New UserDataSet()
        ' Fill returns the number of rows it loaded.
        Assert.Equal(2, Me.adapter.Fill(users.UserTable))
        ' ClearBeforeFill is True here, so the table is emptied before the refill and the count
        ' stays 2.
        Me.adapter.Fill(users.UserTable)
        Assert.Equal(2, users.UserTable.Rows.Count)
        Me.adapter.ClearBeforeFill = False
        ' With ClearBeforeFill off, the count still stays 2, so the refill merges onto the
        ' existing rows instead of appending copies.
        Me.adapter.Fill(users.UserTable)
        Assert.Equal(2, users.UserTable.Rows.Count)
        Dim table As UserDataSet.UserTableDataTable = Me.adapter.GetData()
        Assert.Equal({1, 2}, table.Rows.Cast(Of DataRow)().Select(Function(row) CInt(row("USERID"))))
        Assert.Equal(5000, CStr(table.Rows(0)("PHOTO")).Length)
        Assert.Equal("Smith", CStr(table.Rows(1)("LASTNAME")))
        ' Nothing passed to Insert is stored as NULL.
        Assert.True(table.Rows(1).IsNull("PASSWORD"))
    End Sub
    
    <Fact>
    Public Sub UpdateSendsInsertsChangesAndDeletions()
        Me.adapter.Insert(1, "jdoe", "pw", "admin", "John", "Doe", Nothing, Nothing, Nothing, Nothing)
        Me.adapter.Insert(2, "asmith", "pw", "employee", "Ann", "Smith", Nothing, Nothing, Nothing, Nothing)
        Dim users As New UserDataSet()
        Me.adapter.Fill(users.UserTable)
        Dim added As DataRow = users.UserTable.Rows.Add(3, "blee", "pw", "employee", "Bo", "Lee")
        ' Only the added row is pending, so one command is sent. Afterwards the row is accepted
        ' and becomes Unchanged.
        Assert.Equal(1, Me.adapter.Update(users))
        Assert.Equal(DataRowState.Unchanged, added.RowState)
        users.UserTable.Rows(0)("FIRSTNAME") = "Johnny"
        Assert.Equal(1, Me.adapter.Update(users.UserTable))
        users.UserTable.Rows(1).Delete()
        ' After this deletion is accepted, the row leaves the collection. The rows go from users
        ' 1, 2, 3 to 1, 3, so Rows(1) below is user 3.
        Assert.Equal(1, Me.adapter.Update(users.UserTable.Rows(1)))
        users.UserTable.Rows(1)("USERTYPE") = "admin"
        Assert.Equal(1, Me.adapter.Update(New DataRow() {users.UserTable.Rows(1)}))
        users.UserTable.Rows(0)("LASTNAME") = "Roe"
        ' GetChanges copies only the modified row, so the copy's update sends exactly one command.
        Assert.Equal(1, Me.adapter.Update(CType(users.GetChanges(), UserDataSet).UserTable))
        Dim table As UserDataSet.UserTableDataTable = Me.adapter.GetData()
        Assert.Equal({"1 Johnny Roe admin", "3 Bo Lee admin"}, table.Rows.Cast(Of DataRow)().Select(Function(row) String.Join(" ", row("USERID"), row("FIRSTNAME"), row("LASTNAME"), row("USERTYPE"))))
    End Sub
    
    <Fact>
    Public Sub UpdateOfARowChangedMeanwhileRaisesConcurrencyError()
        Me.adapter.Insert(1, "jdoe", "pw", "admin", "John", "Doe", Nothing, Nothing, Nothing, Nothing)
        Dim users As New UserDataSet()
        Me.adapter.Fill(users.UserTable)
        ' This changes the password in the database behind the filled table, whose row still holds
        ' "pw" as its original value.
        Me.adapter.Update("jdoe", "new", "admin", "John", "Doe", Nothing, Nothing, Nothing, Nothing, 1, "jdoe", "pw", "admin", "John", "Doe", Nothing, Nothing, Nothing)
        users.UserTable.Rows(0)("LASTNAME") = "Roe"
        ' The optimistic WHERE clause uses the stale original "pw", matches no row, and the
        ' adapter reports this as a concurrency error.
        Assert.Throws(Of DBConcurrencyException)(Function() Me.adapter.Update(users.UserTable))
        Assert.Equal("new", CStr(Me.adapter.GetData().Rows(0)("PASSWORD")))
    End Sub
    
    <Fact>
    Public Sub InsertAddsAUserAndRefusesItsUserIdAgain()
        Assert.Equal(1, Me.adapter.Insert(7, "jdoe", "pw", "admin", "John", "Doe", "M", "30", "1996-01-01", Nothing))
        ' A second insert with user id 7 is rejected by the server, and the first row stays
        ' unchanged.
        Assert.Throws(Of SqlClient.SqlException)(Function() Me.adapter.Insert(7, "other", "pw", "admin", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        Assert.Equal("jdoe", CStr(Me.adapter.GetData().Rows.Cast(Of DataRow)().Single()("USERNAME")))
    End Sub
    
    <Fact>
    Public Sub UpdateByValuesChangesOnlyWhereTheOriginalsMatch()
        Me.adapter.Insert(1, "jdoe", "pw", "admin", "John", "Doe", Nothing, Nothing, Nothing, Nothing)
        ' The original password "stale" does not match the stored "pw", so no row changes.
        Assert.Equal(0, Me.adapter.Update(1, "jdoe", "pw", "admin", "John", "Roe", Nothing, Nothing, Nothing, Nothing, 1, "jdoe", "stale", "admin", "John", "Doe", Nothing, Nothing, Nothing))
        Assert.Equal(1, Me.adapter.Update(1, "jdoe", "pw", "admin", "John", "Roe", Nothing, Nothing, Nothing, Nothing, 1, "jdoe", "pw", "admin", "John", "Doe", Nothing, Nothing, Nothing))
        ' The original "M" does not match the stored NULL, so 0 rows change. The next call passes
        ' Nothing for that original, which matches NULL.
        Assert.Equal(0, Me.adapter.Update("jdoe", "pw", "admin", "Jon", "Roe", "M", Nothing, Nothing, Nothing, 1, "jdoe", "pw", "admin", "John", "Roe", "M", Nothing, Nothing))
        Assert.Equal(1, Me.adapter.Update("jdoe", "pw", "admin", "Jon", "Roe", "M", Nothing, Nothing, Nothing, 1, "jdoe", "pw", "admin", "John", "Roe", Nothing, Nothing, Nothing))
        ' Skip(4).Take(3) reads the fifth to seventh columns of the only row.
        Assert.Equal("Jon Roe M", String.Join(" ", Me.adapter.GetData().Rows(0).ItemArray.Skip(4).Take(3)))
    End Sub
    
    <Fact>
    Public Sub DeleteByValuesRemovesOnlyWhereTheOriginalsMatch()
        Me.adapter.Insert(1, "jdoe", "pw", "admin", "John", "Doe", Nothing, Nothing, Nothing, Nothing)
        ' The original user type "employee" does not match the stored "admin", so nothing is
        ' deleted.
        Assert.Equal(0, Me.adapter.Delete(1, "jdoe", "pw", "employee", "John", "Doe", Nothing, Nothing, Nothing))
        Assert.Equal(1, Me.adapter.Delete(1, "jdoe", "pw", "admin", "John", "Doe", Nothing, Nothing, Nothing))
        Assert.Equal(0, Me.adapter.GetData().Rows.Count)
    End Sub
End Class
