'''<summary>
'''The typed DataSets whose table is UserTable: rows in memory and serialization.
'''</summary>
Public Class UserTableDataSetTests
    
    <Fact>
    Public Sub AttendanceDBDataSet2TableAddsReadsNullsAndRemovesRows()
        Dim users As New attendanceDBDataSet2()
        Dim actions As New List(Of DataRowAction)
        AddHandler users.UserTable.UserTableRowChanged, Sub(sender, e) actions.Add(e.Action)
        AddHandler users.UserTable.UserTableRowDeleted, Sub(sender, e) actions.Add(e.Action)
        ' Nothing as the ninth argument leaves PHOTO null, as IsPHOTONull confirms; the assertions
        ' below show LASTNAME is filled from the fifth value and USTATUS from the tenth.
        Dim first As attendanceDBDataSet2.UserTableRow = users.UserTable.AddUserTableRow("jdoe", "pw", "admin", "John", "Doe", "M", "30", "1996", Nothing, "active")
        Dim second As attendanceDBDataSet2.UserTableRow = users.UserTable.NewUserTableRow()
        second.USERNAME = "asmith"
        ' NewUserTableRow gives a row detached from the table; it is counted and raises Add only
        ' once AddUserTableRow(second) attaches it.
        users.UserTable.AddUserTableRow(second)
        Assert.Equal(2, users.UserTable.Count)
        Assert.Equal("Doe", users.UserTable(0).LASTNAME)
        Assert.Equal("active", first.USTATUS)
        Assert.True(first.IsPHOTONull())
        first.SetUSTATUSNull()
        ' SetUSTATUSNull turns the value read as active above into DBNull, and the typed USTATUS
        ' property then throws instead of returning Nothing.
        Assert.Throws(Of StrongTypingException)(Function() first.USTATUS)
        users.UserTable.RemoveUserTableRow(first)
        Assert.Equal("asmith", users.UserTable.Single().USERNAME)
        ' Changed sees the two additions and the Change made by SetUSTATUSNull on an attached row;
        ' Deleted sees the removal, so a missing or extra event breaks this order.
        Assert.Equal({DataRowAction.Add, DataRowAction.Add, DataRowAction.Change, DataRowAction.Delete}, actions)
    End Sub
    
    <Fact>
    Public Sub AttendanceDBDataSet2RoundTrips()
        Dim users As New attendanceDBDataSet2()
        users.UserTable.AddUserTableRow("jdoe", "pw", "admin", "John", "Doe", "M", "30", "1996", Nothing, "active")
        ' The added row carries a null PHOTO, so the XML and binary copies must bring back DBNull
        ' in that column for their item arrays to match.
        AssertRoundTrips(users, Function(copy) copy.UserTable)
    End Sub
    
    <Fact>
    Public Sub AddUserDataSetTableAddsReadsNullsAndRemovesRows()
        Dim users As New AddUserDataSet()
        Dim actions As New List(Of DataRowAction)
        AddHandler users.UserTable.UserTableRowChanged, Sub(sender, e) actions.Add(e.Action)
        AddHandler users.UserTable.UserTableRowDeleted, Sub(sender, e) actions.Add(e.Action)
        ' This table's add method takes just three values; PASSWORD is the second, as the
        ' assertion below reads it.
        Dim first As AddUserDataSet.UserTableRow = users.UserTable.AddUserTableRow("jdoe", "pw", "admin")
        Dim second As AddUserDataSet.UserTableRow = users.UserTable.NewUserTableRow()
        second.USERNAME = "asmith"
        users.UserTable.AddUserTableRow(second)
        Assert.Equal(2, users.UserTable.Count)
        Assert.Equal("pw", users.UserTable(0).PASSWORD)
        ' Only USERNAME was set on the second row, so its USERTYPE stays null.
        Assert.True(second.IsUSERTYPENull())
        first.SetUSERTYPENull()
        ' Here null is put on the first row's USERTYPE, which was set to admin, so the Change
        ' event and the throwing getter both come from a column that had a value.
        Assert.Throws(Of StrongTypingException)(Function() first.USERTYPE)
        users.UserTable.RemoveUserTableRow(first)
        Assert.Equal("asmith", users.UserTable.Single().USERNAME)
        Assert.Equal({DataRowAction.Add, DataRowAction.Add, DataRowAction.Change, DataRowAction.Delete}, actions)
    End Sub
    
    <Fact>
    Public Sub AddUserDataSetRoundTrips()
        Dim users As New AddUserDataSet()
        users.UserTable.AddUserTableRow("jdoe", "pw", "admin")
        AssertRoundTrips(users, Function(copy) copy.UserTable)
    End Sub
    
    <Fact>
    Public Sub UserDBDataSetTableAddsReadsNullsAndRemovesRows()
        Dim users As New UserDBDataSet()
        Dim actions As New List(Of DataRowAction)
        AddHandler users.UserTable.UserTableRowChanged, Sub(sender, e) actions.Add(e.Action)
        AddHandler users.UserTable.UserTableRowDeleted, Sub(sender, e) actions.Add(e.Action)
        ' Same ten values as attendanceDBDataSet2; BIRTHDATE comes from the eighth, as the
        ' assertion below shows, and PHOTO is again null.
        Dim first As UserDBDataSet.UserTableRow = users.UserTable.AddUserTableRow("jdoe", "pw", "admin", "John", "Doe", "M", "30", "1996", Nothing, "active")
        Dim second As UserDBDataSet.UserTableRow = users.UserTable.NewUserTableRow()
        second.USERNAME = "asmith"
        users.UserTable.AddUserTableRow(second)
        Assert.Equal(2, users.UserTable.Count)
        Assert.Equal("1996", users.UserTable(0).BIRTHDATE)
        Assert.True(first.IsPHOTONull())
        first.SetGENDERNull()
        Assert.Throws(Of StrongTypingException)(Function() first.GENDER)
        users.UserTable.RemoveUserTableRow(first)
        Assert.Equal("asmith", users.UserTable.Single().USERNAME)
        Assert.Equal({DataRowAction.Add, DataRowAction.Add, DataRowAction.Change, DataRowAction.Delete}, actions)
    End Sub
    
    <Fact>
    Public Sub UserDBDataSetRoundTrips()
        Dim users As New UserDBDataSet()
        users.UserTable.AddUserTableRow("jdoe", "pw", "admin", "John", "Doe", "M", "30", "1996", Nothing, "active")
        AssertRoundTrips(users, Function(copy) copy.UserTable)
    End Sub
    
    <Fact>
    Public Sub ChartDataSetTableAddsReadsNullsAndRemovesRows()
        Dim chart As New ChartDataSet()
        Dim actions As New List(Of DataRowAction)
        AddHandler chart.UserTable.UserTableRowChanged, Sub(sender, e) actions.Add(e.Action)
        AddHandler chart.UserTable.UserTableRowDeleted, Sub(sender, e) actions.Add(e.Action)
        ' ChartDataSet's add method takes one value, which fills USERNAME.
        Dim first As ChartDataSet.UserTableRow = chart.UserTable.AddUserTableRow("jdoe")
        Dim second As ChartDataSet.UserTableRow = chart.UserTable.NewUserTableRow()
        second.USERNAME = "asmith"
        chart.UserTable.AddUserTableRow(second)
        Assert.Equal(2, chart.UserTable.Count)
        Assert.Equal("jdoe", chart.UserTable(0).USERNAME)
        ' Unlike the other tests, the null goes on USERNAME, the column just read, so
        ' IsUSERNAMENull and the throwing getter are tested on the same column.
        first.SetUSERNAMENull()
        Assert.True(first.IsUSERNAMENull())
        Assert.Throws(Of StrongTypingException)(Function() first.USERNAME)
        chart.UserTable.RemoveUserTableRow(first)
        Assert.Equal("asmith", chart.UserTable.Single().USERNAME)
        Assert.Equal({DataRowAction.Add, DataRowAction.Add, DataRowAction.Change, DataRowAction.Delete}, actions)
    End Sub
    
    <Fact>
    Public Sub ChartDataSetRoundTrips()
        Dim chart As New ChartDataSet()
        chart.UserTable.AddUserTableRow("jdoe")
        AssertRoundTrips(chart, Function(copy) copy.UserTable)
    End Sub
    
    <Fact>
    Public Sub EmployeeDBDataSetTableAddsReadsNullsAndRemovesRows()
        Dim employees As New EmployeeDBDataSet()
        Dim actions As New List(Of DataRowAction)
        AddHandler employees.UserTable.UserTableRowChanged, Sub(sender, e) actions.Add(e.Action)
        AddHandler employees.UserTable.UserTableRowDeleted, Sub(sender, e) actions.Add(e.Action)
        ' PHOTO gets a 300-character string and the Length check shows the table keeps it whole;
        ' Nothing as the last argument leaves USTATUS null.
        Dim first As EmployeeDBDataSet.UserTableRow = employees.UserTable.AddUserTableRow("jdoe", "pw", "employee", "John", "Doe", "M", "30", "1996", New String("x"c, 300), Nothing)
        Dim second As EmployeeDBDataSet.UserTableRow = employees.UserTable.NewUserTableRow()
        second.USERNAME = "asmith"
        employees.UserTable.AddUserTableRow(second)
        Assert.Equal(2, employees.UserTable.Count)
        Assert.Equal(300, employees.UserTable(0).PHOTO.Length)
        Assert.True(first.IsUSTATUSNull())
        first.SetAGENull()
        ' SetAGENull leaves AGE with no typed value to return, so its getter throws.
        Assert.Throws(Of StrongTypingException)(Function() first.AGE)
        employees.UserTable.RemoveUserTableRow(first)
        Assert.Equal("asmith", employees.UserTable.Single().USERNAME)
        Assert.Equal({DataRowAction.Add, DataRowAction.Add, DataRowAction.Change, DataRowAction.Delete}, actions)
    End Sub
    
    <Fact>
    Public Sub EmployeeDBDataSetRoundTrips()
        Dim employees As New EmployeeDBDataSet()
        ' Unlike the other round trips, the null sits in the last column, USTATUS, while PHOTO
        ' holds a short string.
        employees.UserTable.AddUserTableRow("jdoe", "pw", "employee", "John", "Doe", "M", "30", "1996", "photo", Nothing)
        AssertRoundTrips(employees, Function(copy) copy.UserTable)
    End Sub
End Class
