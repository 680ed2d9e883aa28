Namespace My
    
    '''<summary>
    '''The application's settings: the connection string of the attendance database.
    '''</summary>
    Public NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=localhost;Initial Catalog=attendanceDB;User ID=attendance;Password=attendance")>  _
        Public ReadOnly Property attendanceDBConnectionString() As String
            Get
                Return CType(Me("attendanceDBConnectionString"),String)
            End Get
        End Property
    End Class
End Namespace
