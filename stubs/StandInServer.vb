' Part of the stand-ins in stubs/ (see README): what the OO4O, OLE DB and ODP.NET stand-ins share,
' the logon to the stand-in MariaDB server on this machine, where the service names the database,
' and the reader and parameter of the OLE DB and ODP.NET stand-ins.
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

''' <summary>
''' The reader that the OLE DB and ODP.NET stand-ins share: OleDbDataReader and OracleDataReader.
''' </summary>
Public Class StandInDataReader

    Private ReadOnly m_reader As MySqlDataReader

    Friend Sub New(ByVal reader As MySqlDataReader)
        m_reader = reader
    End Sub

    Public Function Read() As Boolean
        Return m_reader.Read()
    End Function

    Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
        Get
            Return m_reader.GetValue(ordinal)
        End Get
    End Property

    Public Sub Close()
        m_reader.Close()
    End Sub

    Public ReadOnly Property IsClosed As Boolean
        Get
            Return m_reader.IsClosed
        End Get
    End Property

End Class

''' <summary>
''' The parameter that the OLE DB and ODP.NET stand-ins share: OleDbParameter and OracleParameter.
''' </summary>
Public Class StandInParameter

    Private ReadOnly m_param As MySqlParameter

    Friend Sub New(ByVal param As MySqlParameter)
        m_param = param
    End Sub

    Public Property Value As Object
        Get
            Return m_param.Value
        End Get
        Set(ByVal value As Object)
            m_param.Value = value
        End Set
    End Property

End Class
