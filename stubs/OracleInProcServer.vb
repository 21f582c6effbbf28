' Stand-in for OO4O, the COM library OracleInProcServer, which can't be had here: the members that
' frmPerformance calls, handing the work on to MySqlConnector and the stand-in MariaDB server.
' An OraDatabase holds no server connection between calls: each call takes one from the pool and
' gives it back, so a database that the form drops holds nothing.
Namespace OracleInProcServer

    Public Class OraSessionClass

        ''' <summary>
        ''' Logs on as connect ("user/password") to the database that service names.
        ''' </summary>
        Public Function OpenDatabase(ByVal service As String, ByVal connect As String, ByVal options As Object) As OraDatabase
            Dim slash As Integer = connect.IndexOf("/"c)
            Dim db As New OraDatabase(StandInServer.Connection(service, connect.Substring(0, slash), connect.Substring(slash + 1)).ConnectionString)
            db.Open().Dispose()
            Return db
        End Function

    End Class

    Public Class OraDatabase

        Private ReadOnly m_connectionString As String

        Public ReadOnly Property Parameters As New OraParameters()

        Friend Sub New(ByVal connectionString As String)
            m_connectionString = connectionString
        End Sub

        Friend Function Open() As MySqlConnection
            Dim conn As New MySqlConnection(m_connectionString)
            conn.Open()
            Return conn
        End Function

        Public Function ExecuteSQL(ByVal sql As String) As Integer
            Using conn As MySqlConnection = Open(), cmd As MySqlCommand = Command(sql, conn)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function CreateDynaset(ByVal sql As String, ByVal options As Object) As OraDynaset
            Using conn As MySqlConnection = Open(), cmd As MySqlCommand = Command(sql, conn), reader As MySqlDataReader = cmd.ExecuteReader()
                Return New OraDynaset(reader)
            End Using
        End Function

        ''' <summary>
        ''' Binds the database's parameters by name, with the values they hold now.
        ''' </summary>
        Private Function Command(ByVal sql As String, ByVal conn As MySqlConnection) As MySqlCommand
            Dim cmd As New MySqlCommand(StandInServer.NamedBinds(sql), conn)
            For Each param As KeyValuePair(Of String, OraParameter) In Parameters.Items
                cmd.Parameters.AddWithValue("@" + param.Key, param.Value.Value)
            Next
            Return cmd
        End Function

    End Class

    Public Class OraParameters

        Friend ReadOnly Items As New Dictionary(Of String, OraParameter)

        Public Sub Add(ByVal name As String, ByVal value As Object, ByVal ioType As Integer)
            Items.Add(name, New OraParameter With {.Value = value})
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As OraParameter
            Get
                Return Items(name)
            End Get
        End Property

        Public Sub Remove(ByVal name As String)
            Items.Remove(name)
        End Sub

    End Class

    Public Class OraParameter
        Public Property Value As Object
    End Class

    Public Class OraField
        Public Property Value As Object
    End Class

    ''' <summary>
    ''' The first row of a query, which is all that the form reads.
    ''' </summary>
    Public Class OraDynaset

        Private ReadOnly m_values As Object()

        Friend Sub New(ByVal reader As MySqlDataReader)
            If reader.Read() Then
                m_values = New Object(reader.FieldCount - 1) {}
                reader.GetValues(m_values)
            End If
        End Sub

        Public ReadOnly Property EOF As Boolean
            Get
                Return m_values Is Nothing
            End Get
        End Property

        Public ReadOnly Property Fields(ByVal index As Integer) As OraField
            Get
                Return New OraField With {.Value = m_values(index)}
            End Get
        End Property

    End Class

End Namespace
