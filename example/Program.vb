' Lists the users of the attendance database through the table adapter; given a user on the command
' line (USERID USERNAME PASSWORD USERTYPE FIRSTNAME LASTNAME), it adds that user first.
Module Program
    
    Sub Main(ByVal args() As String)
        Dim adapter As New AttendanceSystem.UserDataSetTableAdapters.UserTableTableAdapter()
        Dim users As New AttendanceSystem.UserDataSet()
        adapter.Fill(users.UserTable)
        If args.Length = 6 Then
            users.UserTable.Rows.Add(Integer.Parse(args(0)), args(1), args(2), args(3), args(4), args(5))
            adapter.Update(users)
        ElseIf args.Length > 0 Then
            Console.Error.WriteLine("Arguments: USERID USERNAME PASSWORD USERTYPE FIRSTNAME LASTNAME")
            Environment.Exit(1)
        End If
        For Each user As Global.System.Data.DataRow In users.UserTable.Rows
            Console.WriteLine(String.Join(" ", user("USERID"), user("USERNAME"), user("USERTYPE"), user("FIRSTNAME"), user("LASTNAME")))
        Next
    End Sub
End Module
