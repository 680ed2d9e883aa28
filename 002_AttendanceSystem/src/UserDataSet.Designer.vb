'''<summary>
'''Represents a strongly typed in-memory cache of the users that UserTableTableAdapter fills and saves.
'''</summary>
Public Class UserDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableUserTable As UserTableDataTable
    
    Public Sub New()
        MyBase.New
        Me.DataSetName = "UserDataSet"
        Me.tableUserTable = New UserTableDataTable()
        MyBase.Tables.Add(Me.tableUserTable)
    End Sub
    
    Public ReadOnly Property UserTable() As UserTableDataTable
        Get
            Return Me.tableUserTable
        End Get
    End Property
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class UserTableDataTable
        Inherits Global.System.Data.DataTable
        
        Public Sub New()
            MyBase.New("UserTable")
            MyBase.Columns.Add("USERID", GetType(Integer))
            For Each name As String In New String() {"USERNAME", "PASSWORD", "USERTYPE", "FIRSTNAME", "LASTNAME", "GENDER", "AGE", "BIRTHDATE", "PHOTO"}
                MyBase.Columns.Add(name, GetType(String))
            Next
        End Sub
    End Class
End Class
