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
    
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As UserDataSet = CType(MyBase.Clone,UserDataSet)
        cln.tableUserTable = CType(cln.Tables("UserTable"),UserTableDataTable)
        Return cln
    End Function
    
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
            MyBase.PrimaryKey = New Global.System.Data.DataColumn() {MyBase.Columns("USERID")}
        End Sub
    End Class
End Class
