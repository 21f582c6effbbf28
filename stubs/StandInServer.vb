' Part of the stand-ins in stubs/ (see README): the logon that the OO4O, OLE DB and ODP.NET
' stand-ins share, to the stand-in MariaDB server on this machine, where the service names the
' database.
Friend Module StandInServer

    Friend Function Connection(ByVal service As String, ByVal user As String, ByVal password As String) As MySqlConnection
        Dim builder As New MySqlConnectionStringBuilder()
        builder.Server = "localhost"
        builder.Database = service
        builder.UserID = user
        builder.Password = password
        Return New MySqlConnection(builder.ConnectionString)
    End Function

    ''' <summary>
    ''' Takes "Data Source=service;User id=user;Password=password;" and what else the string holds,
    ''' such as a Provider, which every provider here reaches alike.
    ''' </summary>
    Friend Function Connection(ByVal connectionString As String) As MySqlConnection
        Dim parts As New System.Data.Common.DbConnectionStringBuilder()
        parts.ConnectionString = connectionString
        Return Connection(parts("Data Source"), parts("User id"), parts("Password"))
    End Function

    ''' <summary>
    ''' Oracle names a bind variable :NAME, MariaDB's client @NAME.
    ''' </summary>
    Friend Function NamedBinds(ByVal sql As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(sql, ":(\w+)", "@$1")
    End Function

End Module
