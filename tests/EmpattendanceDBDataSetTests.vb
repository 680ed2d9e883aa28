'''<summary>
'''The typed DataSet of attendance records: rows in memory and serialization.
'''</summary>
Public Class EmpattendanceDBDataSetTests
    
    <Fact>
    Public Sub AttendanceRecordTableAddsReadsNullsAndRemovesRows()
        Dim attendance As New EmpattendanceDBDataSet()
        Dim actions As New List(Of DataRowAction)
        ' Both handlers add to one list, so it records the order in which the table raised
        ' RowChanged and RowDeleted.
        AddHandler attendance.AttendanceRecord.AttendanceRecordRowChanged, Sub(sender, e) actions.Add(e.Action)
        AddHandler attendance.AttendanceRecord.AttendanceRecordRowDeleted, Sub(sender, e) actions.Add(e.Action)
        Dim first As EmpattendanceDBDataSet.AttendanceRecordRow = attendance.AttendanceRecord.AddAttendanceRecordRow("jdoe", "08:00", "IN", "2026-12-15")
        Dim second As EmpattendanceDBDataSet.AttendanceRecordRow = attendance.AttendanceRecord.NewAttendanceRecordRow()
        second.USERNAME = "asmith"
        attendance.AttendanceRecord.AddAttendanceRecordRow(second)
        Assert.Equal(2, attendance.AttendanceRecord.Count)
        Assert.Equal("2026-12-15", attendance.AttendanceRecord(0)._DATE)
        Assert.True(second.IsTIMENull())
        first.Set_DATENull()
        ' A null column makes its typed property throw StrongTypingException rather than return
        ' Nothing, so code must test the matching IsNull method before reading.
        Assert.Throws(Of StrongTypingException)(Function() first._DATE)
        attendance.AttendanceRecord.RemoveAttendanceRecordRow(first)
        Assert.Equal("asmith", attendance.AttendanceRecord.Single().USERNAME)
        ' Add twice from the two AddAttendanceRecordRow calls, Change from Set_DATENull on a row
        ' already in the table, and Delete from RemoveAttendanceRecordRow.
        Assert.Equal({DataRowAction.Add, DataRowAction.Add, DataRowAction.Change, DataRowAction.Delete}, actions)
    End Sub
    
    <Fact>
    Public Sub EmpattendanceDBDataSetRoundTrips()
        Dim attendance As New EmpattendanceDBDataSet()
        attendance.AttendanceRecord.AddAttendanceRecordRow("jdoe", "08:00", "IN", "2026-12-15")
        AssertRoundTrips(attendance, Function(copy) copy.AttendanceRecord)
    End Sub
End Class
