' Stand-in for System.Data.OleDb with the providers OraOLEDB.Oracle and MSDAORA, which can't be had
' here (Mono's OleDb is not implemented; the providers are Windows COM): the members that
' frmPerformance calls, handing the work on to MySqlConnector and the stand-in MariaDB server.
' Both providers reach that server alike. No member shows a System.Data type.
Namespace System.Data.OleDb

    Public Enum OleDbType
        Numeric
        VarChar
    End Enum

    Public Class OleDbConnection

        Friend Inner As MySqlConnection

        Public Property ConnectionString As String

        Public Sub Open()
            Inner = StandInServer.Connection(ConnectionString)
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose()
            If Inner IsNot Nothing Then
                Inner.Dispose()
            End If
        End Sub

        ''' <summary>
        ''' Drops the pooled connections, so the next Open logs on afresh.
        ''' </summary>
        Public Shared Sub ReleaseObjectPool()
            MySqlConnection.ClearAllPools()
        End Sub

    End Class

    Public Class OleDbCommand

        Private ReadOnly m_cmd As MySqlCommand

        Public ReadOnly Property Parameters As OleDbParameterCollection

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            m_cmd = New MySqlCommand(commandText, connection.Inner)
            Parameters = New OleDbParameterCollection(m_cmd)
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return m_cmd.ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(m_cmd.ExecuteReader())
        End Function

        Public Sub Dispose()
            m_cmd.Dispose()
        End Sub

    End Class

    ''' <summary>
    ''' The SQL binds by position with "?", in the order the parameters are added; the name is
    ''' not used.
    ''' </summary>
    Public Class OleDbParameterCollection

        Private ReadOnly m_cmd As MySqlCommand

        Friend Sub New(ByVal cmd As MySqlCommand)
            m_cmd = cmd
        End Sub

        Public Function Add(ByVal name As String, ByVal type As OleDbType) As OleDbParameter
            Dim param As New MySqlParameter()
            m_cmd.Parameters.Add(param)
            Return New OleDbParameter(param)
        End Function

    End Class

    Public Class OleDbParameter
        Inherits StandInParameter

        Friend Sub New(ByVal param As MySqlParameter)
            MyBase.New(param)
        End Sub

    End Class

    Public Class OleDbDataReader
        Inherits StandInDataReader

        Friend Sub New(ByVal reader As MySqlDataReader)
            MyBase.New(reader)
        End Sub

    End Class

End Namespace
