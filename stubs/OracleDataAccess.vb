' Stand-in for ODP.NET (Oracle.DataAccess.Client), which needs Oracle's native client and an Oracle
' server, neither of which can be had here: the members that frmPerformance calls, handing the work
' on to MySqlConnector and the stand-in MariaDB server. Connections are pooled, as ODP.NET's are
' by default. No member shows a System.Data type.
Namespace Oracle.DataAccess.Client

    Public Enum OracleDbType
        [Decimal]
        Varchar2
    End Enum

    Public Class OracleConnection

        Friend Inner As MySqlConnection

        Public Property ConnectionString As String

        Public Sub Open()
            Inner = StandInServer.Connection(ConnectionString)
            Inner.Open()
        End Sub

        ''' <summary>
        ''' Closes the connection too, giving it back to the pool.
        ''' </summary>
        Public Sub Dispose()
            If Inner IsNot Nothing Then
                Inner.Dispose()
            End If
        End Sub

    End Class

    Public Class OracleCommand

        Private ReadOnly m_cmd As New MySqlCommand()
        Private m_connection As OracleConnection

        Public ReadOnly Property Parameters As OracleParameterCollection

        Public Sub New(ByVal commandText As String, ByVal connection As OracleConnection)
            Parameters = New OracleParameterCollection(m_cmd)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Property Connection As OracleConnection
            Get
                Return m_connection
            End Get
            Set(ByVal value As OracleConnection)
                m_connection = value
                m_cmd.Connection = value.Inner
            End Set
        End Property

        ''' <summary>
        ''' The SQL names its parameters :NAME, bound by name.
        ''' </summary>
        Public Property CommandText As String
            Get
                Return m_cmd.CommandText
            End Get
            Set(ByVal value As String)
                m_cmd.CommandText = StandInServer.NamedBinds(value)
            End Set
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return m_cmd.ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As OracleDataReader
            Return New OracleDataReader(m_cmd.ExecuteReader())
        End Function

        Public Sub Dispose()
            m_cmd.Dispose()
        End Sub

    End Class

    Public Class OracleParameterCollection

        Private ReadOnly m_cmd As MySqlCommand

        Friend Sub New(ByVal cmd As MySqlCommand)
            m_cmd = cmd
        End Sub

        Public Function Add(ByVal name As String, ByVal type As OracleDbType) As OracleParameter
            Dim param As New MySqlParameter()
            param.ParameterName = "@" + name
            m_cmd.Parameters.Add(param)
            Return New OracleParameter(param)
        End Function

    End Class

    Public Class OracleParameter
        Inherits StandInParameter

        Friend Sub New(ByVal param As MySqlParameter)
            MyBase.New(param)
        End Sub

    End Class

    Public Class OracleDataReader
        Inherits StandInDataReader

        Friend Sub New(ByVal reader As MySqlDataReader)
            MyBase.New(reader)
        End Sub

    End Class

End Namespace
