
'''<summary>
'''Represents the connection and commands used to retrieve and save data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.ComponentModel.DataObjectAttribute(true),  _
 Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
    ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
Public Class UserTableTableAdapter
    Inherits Global.System.ComponentModel.Component
    
    Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
    
    Private _connection As Global.System.Data.SqlClient.SqlConnection
    
    Private _transaction As Global.System.Data.SqlClient.SqlTransaction
    
    Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
    
    Private _clearBeforeFill As Boolean
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.ClearBeforeFill = true
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
        Get
            If (Me._adapter Is Nothing) Then
                Me.InitAdapter
            End If
            Return Me._adapter
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
        Get
            If (Me._connection Is Nothing) Then
                Me.InitConnection
            End If
            Return Me._connection
        End Get
        Set
            Me._connection = value
            If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                Me.Adapter.InsertCommand.Connection = value
            End If
            If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                Me.Adapter.DeleteCommand.Connection = value
            End If
            If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                Me.Adapter.UpdateCommand.Connection = value
            End If
            Dim i As Integer = 0
            Do While (i < Me.CommandCollection.Length)
                If (Not (Me.CommandCollection(i)) Is Nothing) Then
                    CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                End If
                i = (i + 1)
            Loop
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
        Get
            Return Me._transaction
        End Get
        Set
            Me._transaction = value
            Dim i As Integer = 0
            Do While (i < Me.CommandCollection.Length)
                Me.CommandCollection(i).Transaction = Me._transaction
                i = (i + 1)
            Loop
            If ((Not (Me.Adapter) Is Nothing)  _
                        AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                Me.Adapter.DeleteCommand.Transaction = Me._transaction
            End If
            If ((Not (Me.Adapter) Is Nothing)  _
                        AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                Me.Adapter.InsertCommand.Transaction = Me._transaction
            End If
            If ((Not (Me.Adapter) Is Nothing)  _
                        AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                Me.Adapter.UpdateCommand.Transaction = Me._transaction
            End If
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
        Get
            If (Me._commandCollection Is Nothing) Then
                Me.InitCommandCollection
            End If
            Return Me._commandCollection
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property ClearBeforeFill() As Boolean
        Get
            Return Me._clearBeforeFill
        End Get
        Set
            Me._clearBeforeFill = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitAdapter()
        Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
        Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
        tableMapping.SourceTable = "Table"
        tableMapping.DataSetTable = "UserTable"
        tableMapping.ColumnMappings.Add("USERID", "USERID")
        tableMapping.ColumnMappings.Add("USERNAME", "USERNAME")
        tableMapping.ColumnMappings.Add("PASSWORD", "PASSWORD")
        tableMapping.ColumnMappings.Add("USERTYPE", "USERTYPE")
        tableMapping.ColumnMappings.Add("FIRSTNAME", "FIRSTNAME")
        tableMapping.ColumnMappings.Add("LASTNAME", "LASTNAME")
        tableMapping.ColumnMappings.Add("GENDER", "GENDER")
        tableMapping.ColumnMappings.Add("AGE", "AGE")
        tableMapping.ColumnMappings.Add("BIRTHDATE", "BIRTHDATE")
        tableMapping.ColumnMappings.Add("PHOTO", "PHOTO")
        Me._adapter.TableMappings.Add(tableMapping)
        Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
        Me._adapter.DeleteCommand.Connection = Me.Connection
        Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[UserTable] WHERE (([USERID] = @Original_USERID) AND ((@IsNull_"& _ 
            "USERNAME = 1 AND [USERNAME] IS NULL) OR ([USERNAME] = @Original_USERNAME)) AND ("& _ 
            "(@IsNull_PASSWORD = 1 AND [PASSWORD] IS NULL) OR ([PASSWORD] = @Original_PASSWORD"& _ 
            ")) AND ((@IsNull_USERTYPE = 1 AND [USERTYPE] IS NULL) OR ([USERTYPE] = @Original_"& _ 
            "USERTYPE)) AND ((@IsNull_FIRSTNAME = 1 AND [FIRSTNAME] IS NULL) OR ([FIRSTNAME] "& _ 
            "= @Original_FIRSTNAME)) AND ((@IsNull_LASTNAME = 1 AND [LASTNAME] IS NULL) OR ([L"& _ 
            "ASTNAME] = @Original_LASTNAME)) AND ((@IsNull_GENDER = 1 AND [GENDER] IS NULL) OR"& _ 
            " ([GENDER] = @Original_GENDER)) AND ((@IsNull_AGE = 1 AND [AGE] IS NULL) OR ([AGE"& _ 
            "] = @Original_AGE)) AND ((@IsNull_BIRTHDATE = 1 AND [BIRTHDATE] IS NULL) OR ([BIR"& _ 
            "THDATE] = @Original_BIRTHDATE)))"
        Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_USERID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "USERID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_USERNAME", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "USERNAME", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_USERNAME", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "USERNAME", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_PASSWORD", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PASSWORD", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PASSWORD", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PASSWORD", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_USERTYPE", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "USERTYPE", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_USERTYPE", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "USERTYPE", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_FIRSTNAME", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FIRSTNAME", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_FIRSTNAME", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FIRSTNAME", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_LASTNAME", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LASTNAME", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LASTNAME", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LASTNAME", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_GENDER", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GENDER", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_GENDER", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GENDER", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_AGE", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AGE", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_AGE", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AGE", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_BIRTHDATE", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "BIRTHDATE", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_BIRTHDATE", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "BIRTHDATE", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
        Me._adapter.InsertCommand.Connection = Me.Connection
        Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[UserTable] ([USERID], [USERNAME], [PASSWORD], [USERTYPE], [FIR"& _ 
            "STNAME], [LASTNAME], [GENDER], [AGE], [BIRTHDATE], [PHOTO]) VALUES (@USERID, @USE"& _ 
            "RNAME, @PASSWORD, @USERTYPE, @FIRSTNAME, @LASTNAME, @GENDER, @AGE, @BIRTHDATE, @"& _ 
            "PHOTO);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT USERID, USERNAME, PASSWORD, USERTYPE, FIRSTNAME, "& _ 
            "LASTNAME, GENDER, AGE, BIRTHDATE, PHOTO FROM UserTable WHERE (USERID = @USERID)"
        Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@USERID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "USERID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@USERNAME", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "USERNAME", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PASSWORD", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PASSWORD", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@USERTYPE", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "USERTYPE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FIRSTNAME", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FIRSTNAME", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LASTNAME", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LASTNAME", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@GENDER", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GENDER", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AGE", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AGE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@BIRTHDATE", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "BIRTHDATE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PHOTO", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PHOTO", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
        Me._adapter.UpdateCommand.Connection = Me.Connection
        Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[UserTable] SET [USERID] = @USERID, [USERNAME] = @USERNAME, [PASSWOR"& _ 
            "D] = @PASSWORD, [USERTYPE] = @USERTYPE, [FIRSTNAME] = @FIRSTNAME, [LASTNAME] = @"& _ 
            "LASTNAME, [GENDER] = @GENDER, [AGE] = @AGE, [BIRTHDATE] = @BIRTHDATE, [PHOTO] = @"& _ 
            "PHOTO WHERE (([USERID] = @Original_USERID) AND ((@IsNull_USERNAME = 1 AND [USERN"& _ 
            "AME] IS NULL) OR ([USERNAME] = @Original_USERNAME)) AND ((@IsNull_PASSWORD = 1 A"& _ 
            "ND [PASSWORD] IS NULL) OR ([PASSWORD] = @Original_PASSWORD)) AND ((@IsNull_USERT"& _ 
            "YPE = 1 AND [USERTYPE] IS NULL) OR ([USERTYPE] = @Original_USERTYPE)) AND ((@IsN"& _ 
            "ull_FIRSTNAME = 1 AND [FIRSTNAME] IS NULL) OR ([FIRSTNAME] = @Original_FIRSTNAME"& _ 
            ")) AND ((@IsNull_LASTNAME = 1 AND [LASTNAME] IS NULL) OR ([LASTNAME] = @Original_"& _ 
            "LASTNAME)) AND ((@IsNull_GENDER = 1 AND [GENDER] IS NULL) OR ([GENDER] = @Origina"& _ 
            "l_GENDER)) AND ((@IsNull_AGE = 1 AND [AGE] IS NULL) OR ([AGE] = @Original_AGE)) A"& _ 
            "ND ((@IsNull_BIRTHDATE = 1 AND [BIRTHDATE] IS NULL) OR ([BIRTHDATE] = @Original_"& _ 
            "BIRTHDATE)));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT USERID, USERNAME, PASSWORD, USERTYPE, FIRSTNAME,"& _ 
            " LASTNAME, GENDER, AGE, BIRTHDATE, PHOTO FROM UserTable WHERE (USERID = @USERID)"& _ 
            ""
        Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@USERID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "USERID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@USERNAME", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "USERNAME", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PASSWORD", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PASSWORD", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@USERTYPE", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "USERTYPE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FIRSTNAME", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FIRSTNAME", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LASTNAME", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LASTNAME", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@GENDER", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GENDER", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AGE", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AGE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@BIRTHDATE", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "BIRTHDATE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PHOTO", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PHOTO", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_USERID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "USERID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_USERNAME", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "USERNAME", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_USERNAME", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "USERNAME", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_PASSWORD", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PASSWORD", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PASSWORD", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PASSWORD", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_USERTYPE", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "USERTYPE", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_USERTYPE", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "USERTYPE", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_FIRSTNAME", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FIRSTNAME", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_FIRSTNAME", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FIRSTNAME", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_LASTNAME", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LASTNAME", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LASTNAME", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LASTNAME", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_GENDER", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GENDER", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_GENDER", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GENDER", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_AGE", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AGE", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_AGE", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AGE", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_BIRTHDATE", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "BIRTHDATE", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_BIRTHDATE", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "BIRTHDATE", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitConnection()
        Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        Me._connection.ConnectionString = Global.AttendanceSystem.My.MySettings.Default.attendanceDBConnectionString
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitCommandCollection()
        Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
        Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
        Me._commandCollection(0).Connection = Me.Connection
        Me._commandCollection(0).CommandText = "SELECT USERID, USERNAME, PASSWORD, USERTYPE, FIRSTNAME, LASTNAME, GENDER, AGE, BI"& _ 
            "RTHDATE, PHOTO FROM dbo.UserTable"
        Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
    Public Overloads Overridable Function Fill(ByVal dataTable As UserDataSet.UserTableDataTable) As Integer
        Me.Adapter.SelectCommand = Me.CommandCollection(0)
        If (Me.ClearBeforeFill = true) Then
            dataTable.Clear
        End If
        Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
        Return returnValue
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
    Public Overloads Overridable Function GetData() As UserDataSet.UserTableDataTable
        Me.Adapter.SelectCommand = Me.CommandCollection(0)
        Dim dataTable As UserDataSet.UserTableDataTable = New UserDataSet.UserTableDataTable()
        Me.Adapter.Fill(dataTable)
        Return dataTable
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Overloads Overridable Function Update(ByVal dataTable As UserDataSet.UserTableDataTable) As Integer
        Return Me.Adapter.Update(dataTable)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Overloads Overridable Function Update(ByVal dataSet As UserDataSet) As Integer
        Return Me.Adapter.Update(dataSet, "UserTable")
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
        Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
        Return Me.Adapter.Update(dataRows)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
    Public Overloads Overridable Function Delete(ByVal Original_USERID As Integer, ByVal Original_USERNAME As String, ByVal Original_PASSWORD As String, ByVal Original_USERTYPE As String, ByVal Original_FIRSTNAME As String, ByVal Original_LASTNAME As String, ByVal Original_GENDER As String, ByVal Original_AGE As String, ByVal Original_BIRTHDATE As String) As Integer
        Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_USERID,Integer)
        If (Original_USERNAME Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_USERNAME,String)
        End If
        If (Original_PASSWORD Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_PASSWORD,String)
        End If
        If (Original_USERTYPE Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_USERTYPE,String)
        End If
        If (Original_FIRSTNAME Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_FIRSTNAME,String)
        End If
        If (Original_LASTNAME Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_LASTNAME,String)
        End If
        If (Original_GENDER Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_GENDER,String)
        End If
        If (Original_AGE Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_AGE,String)
        End If
        If (Original_BIRTHDATE Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(15).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(16).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(15).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_BIRTHDATE,String)
        End If
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
        If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.DeleteCommand.Connection.Open
        End If
        Try 
            Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.DeleteCommand.Connection.Close
            End If
        End Try
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
    Public Overloads Overridable Function Insert(ByVal USERID As Integer, ByVal USERNAME As String, ByVal PASSWORD As String, ByVal USERTYPE As String, ByVal FIRSTNAME As String, ByVal LASTNAME As String, ByVal GENDER As String, ByVal AGE As String, ByVal BIRTHDATE As String, ByVal PHOTO As String) As Integer
        Me.Adapter.InsertCommand.Parameters(0).Value = CType(USERID,Integer)
        If (USERNAME Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(USERNAME,String)
        End If
        If (PASSWORD Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(PASSWORD,String)
        End If
        If (USERTYPE Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(USERTYPE,String)
        End If
        If (FIRSTNAME Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(FIRSTNAME,String)
        End If
        If (LASTNAME Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(LASTNAME,String)
        End If
        If (GENDER Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(GENDER,String)
        End If
        If (AGE Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(AGE,String)
        End If
        If (BIRTHDATE Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(BIRTHDATE,String)
        End If
        If (PHOTO Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(PHOTO,String)
        End If
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
        If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.InsertCommand.Connection.Open
        End If
        Try 
            Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.InsertCommand.Connection.Close
            End If
        End Try
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
    Public Overloads Overridable Function Update(ByVal USERID As Integer, ByVal USERNAME As String, ByVal PASSWORD As String, ByVal USERTYPE As String, ByVal FIRSTNAME As String, ByVal LASTNAME As String, ByVal GENDER As String, ByVal AGE As String, ByVal BIRTHDATE As String, ByVal PHOTO As String, ByVal Original_USERID As Integer, ByVal Original_USERNAME As String, ByVal Original_PASSWORD As String, ByVal Original_USERTYPE As String, ByVal Original_FIRSTNAME As String, ByVal Original_LASTNAME As String, ByVal Original_GENDER As String, ByVal Original_AGE As String, ByVal Original_BIRTHDATE As String) As Integer
        Me.Adapter.UpdateCommand.Parameters(0).Value = CType(USERID,Integer)
        If (USERNAME Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(USERNAME,String)
        End If
        If (PASSWORD Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(PASSWORD,String)
        End If
        If (USERTYPE Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(USERTYPE,String)
        End If
        If (FIRSTNAME Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(FIRSTNAME,String)
        End If
        If (LASTNAME Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(LASTNAME,String)
        End If
        If (GENDER Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(GENDER,String)
        End If
        If (AGE Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(AGE,String)
        End If
        If (BIRTHDATE Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(BIRTHDATE,String)
        End If
        If (PHOTO Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(PHOTO,String)
        End If
        Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Original_USERID,Integer)
        If (Original_USERNAME Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Original_USERNAME,String)
        End If
        If (Original_PASSWORD Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_PASSWORD,String)
        End If
        If (Original_USERTYPE Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_USERTYPE,String)
        End If
        If (Original_FIRSTNAME Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Original_FIRSTNAME,String)
        End If
        If (Original_LASTNAME Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_LASTNAME,String)
        End If
        If (Original_GENDER Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(21).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(21).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_GENDER,String)
        End If
        If (Original_AGE Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(23).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(23).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_AGE,String)
        End If
        If (Original_BIRTHDATE Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Original_BIRTHDATE,String)
        End If
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
        If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.UpdateCommand.Connection.Open
        End If
        Try 
            Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.UpdateCommand.Connection.Close
            End If
        End Try
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
    Public Overloads Overridable Function Update(ByVal USERNAME As String, ByVal PASSWORD As String, ByVal USERTYPE As String, ByVal FIRSTNAME As String, ByVal LASTNAME As String, ByVal GENDER As String, ByVal AGE As String, ByVal BIRTHDATE As String, ByVal PHOTO As String, ByVal Original_USERID As Integer, ByVal Original_USERNAME As String, ByVal Original_PASSWORD As String, ByVal Original_USERTYPE As String, ByVal Original_FIRSTNAME As String, ByVal Original_LASTNAME As String, ByVal Original_GENDER As String, ByVal Original_AGE As String, ByVal Original_BIRTHDATE As String) As Integer
        Return Me.Update(Original_USERID, USERNAME, PASSWORD, USERTYPE, FIRSTNAME, LASTNAME, GENDER, AGE, BIRTHDATE, PHOTO, Original_USERID, Original_USERNAME, Original_PASSWORD, Original_USERTYPE, Original_FIRSTNAME, Original_LASTNAME, Original_GENDER, Original_AGE, Original_BIRTHDATE)
    End Function
End Class
