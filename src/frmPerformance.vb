' Times the same database work through three Oracle client stacks: OO4O COM session objects, OLE
' DB with the provider taken from the clicked button's Tag, and ODP.NET. Every handler reads
' service, user, password and a repeat count from the form, runs one operation count times between
' two Date.Now readings, and writes the elapsed TimeSpan text to a matching label. The handlers
' share only the SQL text fields and the OO4O session field, so they can be clicked in any order.
' Any exception, including a non-numeric count, goes to a message box, and the cursor is then
' restored.
Imports System.Data.OleDb
Imports Oracle.DataAccess.Client
Imports OracleInProcServer
Public Class frmPerformance

    ''' <summary>
    ''' Holds the OO4O session opened by the most recent OO4O test. Every OO4O handler replaces it
    ''' with a new OraSessionClass, so no session carries over between clicks.
    ''' </summary>
    Private m_oraSess As OraSessionClass
    ''' <summary>
    ''' Shared by all three select tests, so each stack reads the same single row; the readers then
    ''' take the column at ordinal 1 of that row.
    ''' </summary>
    Private m_strSqlSEL As String = "SELECT * FROM EMP WHERE EMPNO=7698"
    ''' <summary>
    ''' Named bind variable form used by the OO4O and ODP.NET update tests. Only the row with EMPNO
    ''' 1000 is touched, so repeated runs overwrite that one name.
    ''' </summary>
    Private m_strSqlUP1 As String = "UPDATE EMP SET ENAME=:ENAME WHERE EMPNO=1000"
    ''' <summary>
    ''' Positional '?' marker form of the same update, used only by the OLE DB handler, whose
    ''' parameters bind by position rather than by name.
    ''' </summary>
    Private m_strSqlUP2 As String = "UPDATE EMP SET ENAME=? WHERE EMPNO=1000"
    ''' <summary>
    ''' Named-bind insert used by the OO4O and ODP.NET insert tests. Only EMPNO is supplied, so any
    ''' other NOT NULL column in EMP would make each insert fail and end the run in the catch block.
    ''' </summary>
    Private m_strSqlIN1 As String = "INSERT INTO EMP (EMPNO) VALUES (:EMPNO)"
    ''' <summary>
    ''' Positional-marker twin of the insert above, used by the OLE DB insert handler.
    ''' </summary>
    Private m_strSqlIN2 As String = "INSERT INTO EMP (EMPNO) VALUES (?)"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Measures the full cost of opening a database: each pass builds a new session and opens it,
    ''' so session creation is inside the timed span. OO4O takes credentials as a single
    ''' "user/password" string rather than separate keywords.
    ''' </summary>
    Private Sub cmdOpenOO4O_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenOO4O.Click
        Dim strService As String = Me.txtService.Text.Trim()
        Dim strAuth As String = Me.txtUserID.Text.Trim + "/" + Me.txtPasswd.Text.Trim()
        Dim dtStart, dtEnd As Date
        Dim j As Int64

        Dim db As OraDatabase
        Dim cnt As Int64
        Try
            Me.Cursor = Cursors.WaitCursor

            ' CLng throws on empty or non-numeric text; the catch block reports it. A count of 0
            ' skips the loop and shows a near-zero elapsed time.
            cnt = CLng(Me.txtCnt.Text)
            dtStart = Date.Now
            For j = 1 To cnt
                ' Assigning a fresh session on every pass drops the previous one, so no open is
                ' served by an existing session object.
                m_oraSess = New OraSessionClass
                db = m_oraSess.OpenDatabase(strService, strAuth, 0)
                db = Nothing
            Next

            dtEnd = Date.Now
            ' TimeSpan.ToString gives hours:minutes:seconds with a fractional part, e.g.
            ' 00:00:02.5000000 for two and a half seconds.
            Me.lblOpenOO4O.Text = dtEnd.Subtract(dtStart).ToString()
        Catch exp As Exception
            Dim strMessage As String = ErrorToString()
            MsgBox(strMessage, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, Me.Text)
        Finally
            ' Only releases the reference; OO4O objects here are never explicitly closed, so
            ' teardown is left to COM release.
            If db IsNot Nothing Then
                db = Nothing
            End If
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' One handler serves both OLE DB buttons. The provider name is read late-bound from
    ''' sender.Tag, so the same loop times whichever provider that button carries.
    ''' </summary>
    Private Sub cmdOpenOleDb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenOra.Click, cmdOpenMS.Click
        Dim strConn As String = "Data Source=" + Me.txtService.Text.Trim _
            + ";User id=" + Me.txtUserID.Text.Trim _
            + ";Password=" + Me.txtPasswd.Text.Trim _
            + ";Provider=" & sender.tag & ";"
        Dim dtStart, dtEnd As Date
        Dim j As Int64

        Dim oleDbConn As OleDbConnection
        Dim cnt As Int64

        Try
            Me.Cursor = Cursors.WaitCursor

            cnt = CLng(Me.txtCnt.Text)
            dtStart = Date.Now
            For j = 1 To cnt
                oleDbConn = New OleDbConnection()
                oleDbConn.ConnectionString = strConn
                oleDbConn.Open()
                oleDbConn.Close()
                ' Called after each Close so the next pass is not just handed an idle pooled
                ' connection; each iteration therefore pays for a real open.
                OleDbConnection.ReleaseObjectPool()
                oleDbConn.Dispose()
                oleDbConn = Nothing
            Next

            dtEnd = Date.Now
            ' sender.Name picks which label receives the time, so the button names must match
            ' these literals or the result lands in the other label.
            If sender.Name = "cmdOpenOra" Then
                Me.lblOpenOra.Text = dtEnd.Subtract(dtStart).ToString()
            Else
                Me.lblOpenMS.Text = dtEnd.Subtract(dtStart).ToString()
            End If

        Catch exp As Exception
            Dim strMessage As String = ErrorToString()
            MsgBox(strMessage, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, Me.Text)
        Finally
            ' Disposes any connection left from a pass that threw after New; on the normal path it
            ' was already disposed and set to Nothing.
            If oleDbConn IsNot Nothing Then
                oleDbConn.Dispose()
            End If
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' ODP.NET open test. Unlike the OLE DB version, nothing here clears the connection pool
    ''' between passes, so the connection string's default pooling decides how much each pass costs.
    ''' </summary>
    Private Sub cmdOpenODP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenODP.Click
        Dim strConn As String = "Data Source=" + Me.txtService.Text.Trim _
            + ";User id=" + Me.txtUserID.Text.Trim _
            + ";Password=" + Me.txtPasswd.Text.Trim + ";"
        Dim dtStart, dtEnd As Date
        Dim j As Int64

        Dim oraConn As OracleConnection
        Dim cnt As Int64

        Try
            Me.Cursor = Cursors.WaitCursor

            cnt = CLng(Me.txtCnt.Text)
            dtStart = Date.Now
            For j = 1 To cnt
                oraConn = New OracleConnection()
                oraConn.ConnectionString = strConn
                oraConn.Open()
                ' Dispose closes the connection as well, so no separate Close call is needed.
                oraConn.Dispose()
                oraConn = Nothing
            Next

            dtEnd = Date.Now
            Me.lblOpenODP.Text = dtEnd.Subtract(dtStart).ToString()
        Catch exp As Exception
            Dim strMessage As String = ErrorToString()
            MsgBox(strMessage, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, Me.Text)
        Finally
            If oraConn IsNot Nothing Then
                oraConn.Dispose()
            End If
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Times repeated single-row queries only: the session and database are opened before dtStart,
    ''' so connection cost stays outside the measurement.
    ''' </summary>
    Private Sub cmdSelOO4O_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelOO4O.Click
        Dim strService As String = Me.txtService.Text.Trim()
        Dim strAuth As String = Me.txtUserID.Text.Trim + "/" + Me.txtPasswd.Text.Trim()
        Dim dtStart, dtEnd As Date
        Dim j As Int64
        Dim tmp As String

        Dim db As OraDatabase
        Dim oraDS As OraDynaset
        Dim cnt As Int64
        Try
            Me.Cursor = Cursors.WaitCursor

            cnt = CLng(Me.txtCnt.Text)
            m_oraSess = New OraSessionClass
            db = m_oraSess.OpenDatabase(strService, strAuth, 0)
            dtStart = Date.Now
            For j = 1 To cnt
                oraDS = db.CreateDynaset(m_strSqlSEL, 4)
                ' EOF is true when no row matches EMPNO 7698, in which case nothing is read but
                ' the query still counts toward the time.
                If Not oraDS.EOF Then
                    tmp = oraDS.Fields(1).Value
                End If
                ' Dropping the dynaset reference each pass keeps one dynaset live at a time.
                oraDS = Nothing
            Next

            dtEnd = Date.Now
            Me.lblSelOO4O.Text = dtEnd.Subtract(dtStart).ToString()
        Catch exp As Exception
            Dim strMessage As String = ErrorToString()
            MsgBox(strMessage, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, Me.Text)
        Finally
            If oraDS IsNot Nothing Then
                oraDS = Nothing
            End If

            If db IsNot Nothing Then
                db = Nothing
            End If
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' OLE DB select test sharing one open connection across passes; only command creation,
    ''' execution and the first-row read fall inside the timed span.
    ''' </summary>
    Private Sub cmdSelOleDb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelOra.Click, cmdSelMS.Click
        Dim strConn As String = "Data Source=" + Me.txtService.Text.Trim _
            + ";User id=" + Me.txtUserID.Text.Trim _
            + ";Password=" + Me.txtPasswd.Text.Trim _
            + ";Provider=" & sender.tag & ";"
        Dim dtStart, dtEnd As Date
        Dim j As Int64
        Dim tmp As String

        Dim oleDbCmd As OleDbCommand
        Dim oleDbConn As OleDbConnection
        Dim oleDbDR As OleDbDataReader

        Dim cnt As Int64
        Try
            Me.Cursor = Cursors.WaitCursor

            cnt = CLng(Me.txtCnt.Text)
            oleDbConn = New OleDbConnection()
            oleDbConn.ConnectionString = strConn
            oleDbConn.Open()

            dtStart = Date.Now
            For j = 1 To cnt
                oleDbCmd = New OleDbCommand(m_strSqlSEL, oleDbConn)
                oleDbDR = oleDbCmd.ExecuteReader()
                ' Read returns False when no row matches, so an empty result is timed without
                ' touching any column.
                If oleDbDR.Read() Then
                    ' Item(1) is the second column by zero-based ordinal; assigning it to a String
                    ' converts the value late-bound, and a DBNull there would throw.
                    tmp = oleDbDR.Item(1)
                End If
                ' The reader must be closed before the next command runs on the same connection,
                ' otherwise the next ExecuteReader fails.
                oleDbDR.Close()
                oleDbCmd.Dispose()
            Next

            dtEnd = Date.Now
            If sender.Name = "cmdSelOra" Then
                Me.lblSelOra.Text = dtEnd.Subtract(dtStart).ToString()
            Else
                Me.lblSelMS.Text = dtEnd.Subtract(dtStart).ToString()
            End If
        Catch exp As Exception
            Dim strMessage As String = ErrorToString()
            MsgBox(strMessage, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, Me.Text)
        Finally
            If oleDbCmd IsNot Nothing Then
                ' Closes a reader left open if an exception hit between ExecuteReader and Close;
                ' IsClosed avoids closing it twice.
                If oleDbDR IsNot Nothing AndAlso Not oleDbDR.IsClosed Then
                    oleDbDR.Close()
                End If
                oleDbCmd = Nothing
            End If

            If oleDbConn IsNot Nothing Then
                oleDbConn.Dispose()
                oleDbConn = Nothing
            End If
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' ODP.NET select test, structured like the OLE DB one: one connection opened outside the
    ''' timing, then count create-execute-read-close cycles.
    ''' </summary>
    Private Sub cmdSelODP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelODP.Click
        Dim strConn As String = "Data Source=" + Me.txtService.Text.Trim _
            + ";User id=" + Me.txtUserID.Text.Trim _
            + ";Password=" + Me.txtPasswd.Text.Trim + ";"
        Dim dtStart, dtEnd As Date
        Dim j As Int64
        Dim tmp As String

        Dim oraCmd As OracleCommand
        Dim oraConn As OracleConnection
        Dim oraDR As OracleDataReader

        Dim cnt As Int64
        Try
            Me.Cursor = Cursors.WaitCursor

            cnt = CLng(Me.txtCnt.Text)
            oraConn = New OracleConnection()
            oraConn.ConnectionString = strConn
            oraConn.Open()
            dtStart = Date.Now
            For j = 1 To cnt
                ' The constructor already sets the SQL and connection, so the next two assignments
                ' leave the command unchanged.
                oraCmd = New OracleCommand(m_strSqlSEL, oraConn)
                oraCmd.Connection = oraConn
                oraCmd.CommandText = m_strSqlSEL
                oraDR = oraCmd.ExecuteReader()
                If oraDR.Read() Then
                    tmp = oraDR.Item(1)
                End If
                oraDR.Close()
                oraCmd.Dispose()
            Next

            dtEnd = Date.Now
            Me.lblSelODP.Text = dtEnd.Subtract(dtStart).ToString()
        Catch exp As Exception
            Dim strMessage As String = ErrorToString()
            MsgBox(strMessage, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, Me.Text)
        Finally
            If oraCmd IsNot Nothing Then
                If oraDR IsNot Nothing AndAlso Not oraDR.IsClosed Then
                    oraDR.Close()
                End If
                oraCmd = Nothing
            End If

            If oraConn IsNot Nothing Then
                oraConn.Dispose()
                oraConn = Nothing
            End If
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Times count single-row inserts, with cleanup before and after kept outside dtStart and
    ''' dtEnd.
    ''' </summary>
    Private Sub cmdInsOO4O_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsOO4O.Click
        Dim strService As String = Me.txtService.Text.Trim()
        Dim strAuth As String = Me.txtUserID.Text.Trim + "/" + Me.txtPasswd.Text.Trim()
        Dim dtStart, dtEnd As Date
        Dim j As Int64

        Dim db As OraDatabase
        Dim cnt As Int64
        Try
            Me.Cursor = Cursors.WaitCursor

            cnt = CLng(Me.txtCnt.Text)
            m_oraSess = New OraSessionClass
            db = m_oraSess.OpenDatabase(strService, strAuth, 0)
            ' Clears EMPNO 1 through cnt+1000 so leftover rows from an earlier run cannot cause
            ' duplicates. With cnt 5 that deletes 1 to 1005, covering the 1001 to 1005 this loop
            ' inserts.
            db.ExecuteSQL("DELETE FROM EMP WHERE EMPNO BETWEEN 1 AND " + (cnt + 1000).ToString())
            ' One database-level parameter is registered once and reused by name in every
            ' ExecuteSQL, so no parameter object is built per pass.
            db.Parameters.Add("EMPNO", 0, 1)
            dtStart = Date.Now
            For j = 1 To cnt
                ' Keys start at 1001: j = 1 gives 1001 and j = cnt gives cnt+1000, the top of the
                ' delete range.
                db.Parameters("EMPNO").Value = j + 1000
                db.ExecuteSQL(m_strSqlIN1)
            Next

            dtEnd = Date.Now
            Me.lblInsOO4O.Text = dtEnd.Subtract(dtStart).ToString()
            ' Runs after dtEnd so removing the test rows is not timed. If an insert throws, this
            ' line is skipped and rows stay until the next run's opening delete.
            db.ExecuteSQL("DELETE FROM EMP WHERE EMPNO BETWEEN 1 AND " + (cnt + 1000).ToString())
        Catch exp As Exception
            Dim strMessage As String = ErrorToString()
            MsgBox(strMessage, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, Me.Text)
        Finally
            If db IsNot Nothing Then
                ' Removes the parameter added before the loop. The database object is then
                ' dropped, and each click opens a new one anyway.
                db.Parameters.Remove("EMPNO")
                db = Nothing
            End If
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' OLE DB insert test. The provider comes from sender.Tag, and the label is chosen by
    ''' sender.Name as in the other shared handlers.
    ''' </summary>
    Private Sub cmdInsOleDb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsOra.Click, cmdInsMS.Click
        Dim strConn As String = "Data Source=" + Me.txtService.Text.Trim _
            + ";User id=" + Me.txtUserID.Text.Trim _
            + ";Password=" + Me.txtPasswd.Text.Trim _
            + ";Provider=" & sender.tag & ";"
        Dim dtStart, dtEnd As Date
        Dim j As Int64

        Dim oleDbConn As OleDbConnection
        Dim oleDbCmd As OleDbCommand
        Dim oleDbParam As OleDbParameter

        Dim strSqlDEL As String
        Dim cnt As Int64
        Try
            Me.Cursor = Cursors.WaitCursor

            cnt = CLng(Me.txtCnt.Text)
            oleDbConn = New OleDbConnection()
            oleDbConn.ConnectionString = strConn
            oleDbConn.Open()

            ' Kept in a variable because the same statement runs again after timing. With cnt 5 it
            ' covers EMPNO 1 to 1005.
            strSqlDEL = "DELETE FROM EMP WHERE EMPNO BETWEEN 1 AND " + (cnt + 1000).ToString()
            oleDbCmd = New OleDbCommand(strSqlDEL, oleDbConn)
            oleDbCmd.ExecuteNonQuery()
            oleDbCmd.Dispose()

            dtStart = Date.Now
            For j = 1 To cnt
                ' A new command and parameter are built on every pass, so their setup cost is part
                ' of what this test measures.
                oleDbCmd = New OleDbCommand(m_strSqlIN2, oleDbConn)
                oleDbParam = oleDbCmd.Parameters.Add("EMPNO", OleDbType.Numeric)
                ' Unlike the OO4O test, keys run from 1 to cnt. They still fall inside the 1 to
                ' cnt+1000 delete range, so both the pre-clear and the cleanup remove them.
                oleDbParam.Value = j
                oleDbCmd.ExecuteNonQuery()
                oleDbCmd.Dispose()
            Next

            dtEnd = Date.Now
            If sender.Name = "cmdInsOra" Then
                Me.lblInsOra.Text = dtEnd.Subtract(dtStart).ToString()
            Else
                Me.lblInsMS.Text = dtEnd.Subtract(dtStart).ToString()
            End If
            ' Cleanup runs after dtEnd, using the delete text built before the loop.
            oleDbCmd = New OleDbCommand(strSqlDEL, oleDbConn)
            oleDbCmd.ExecuteNonQuery()
            oleDbCmd.Dispose()
        Catch exp As Exception
            Dim strMessage As String = ErrorToString()
            MsgBox(strMessage, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, Me.Text)
        Finally
            ' Only drops the reference; commands from completed passes were already disposed
            ' inside the loop.
            If oleDbCmd IsNot Nothing Then
                oleDbCmd = Nothing
            End If

            If oleDbConn IsNot Nothing Then
                oleDbConn.Dispose()
                oleDbConn = Nothing
            End If
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' ODP.NET insert test, mirroring the OLE DB one but binding by the name :EMPNO with an
    ''' OracleDbType.Decimal parameter.
    ''' </summary>
    Private Sub cmdInsODP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsODP.Click
        Dim strConn As String = "Data Source=" + Me.txtService.Text.Trim _
            + ";User id=" + Me.txtUserID.Text.Trim _
            + ";Password=" + Me.txtPasswd.Text.Trim + ";"
        Dim dtStart, dtEnd As Date
        Dim j As Int64

        Dim oraConn As OracleConnection
        Dim oraCmd As OracleCommand
        Dim oraParam As OracleParameter

        Dim strSqlDEL As String
        Dim cnt As Int64
        Try
            Me.Cursor = Cursors.WaitCursor

            cnt = CLng(Me.txtCnt.Text)
            oraConn = New OracleConnection()
            oraConn.ConnectionString = strConn
            oraConn.Open()

            ' With cnt 3 this deletes EMPNO 1 to 1003, which covers keys 1 to 3 inserted below.
            strSqlDEL = "DELETE FROM EMP WHERE EMPNO BETWEEN 1 AND " + (cnt + 1000).ToString()
            oraCmd = New OracleCommand(strSqlDEL, oraConn)
            oraCmd.ExecuteNonQuery()
            oraCmd.Dispose()

            dtStart = Date.Now
            For j = 1 To cnt
                oraCmd = New OracleCommand(m_strSqlIN1, oraConn)
                ' The parameter name matches the :EMPNO placeholder in m_strSqlIN1.
                oraParam = oraCmd.Parameters.Add("EMPNO", OracleDbType.Decimal)
                oraParam.Value = j
                oraCmd.ExecuteNonQuery()
                oraCmd.Dispose()
            Next

            dtEnd = Date.Now
            Me.lblInsODP.Text = dtEnd.Subtract(dtStart).ToString()
            oraCmd = New OracleCommand(strSqlDEL, oraConn)
            oraCmd.ExecuteNonQuery()
            oraCmd.Dispose()
        Catch exp As Exception
            Dim strMessage As String = ErrorToString()
            MsgBox(strMessage, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, Me.Text)
        Finally
            If oraCmd IsNot Nothing Then
                oraCmd = Nothing
            End If

            If oraConn IsNot Nothing Then
                oraConn.Dispose()
                oraConn = Nothing
            End If
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Times count updates of the same row, EMPNO 1000. No setup or cleanup runs, so the table
    ''' keeps the last written name.
    ''' </summary>
    Private Sub cmdUpdOO4O_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdOO4O.Click
        Dim strService As String = Me.txtService.Text.Trim()
        Dim strAuth As String = Me.txtUserID.Text.Trim + "/" + Me.txtPasswd.Text.Trim()
        Dim dtStart, dtEnd As Date
        Dim j As Int64

        Dim db As OraDatabase
        Dim cnt As Int64
        Try
            Me.Cursor = Cursors.WaitCursor

            cnt = CLng(Me.txtCnt.Text)
            m_oraSess = New OraSessionClass
            db = m_oraSess.OpenDatabase(strService, strAuth, 0)
            ' The initial value "#" is overwritten before the first execute, so it never reaches
            ' the table.
            db.Parameters.Add("ENAME", "#", 1)

            dtStart = Date.Now
            For j = 1 To cnt
                ' j is numeric but ENAME is a text column, so pass 7 stores the name 7; the last
                ' pass leaves ENAME equal to the count.
                db.Parameters("ENAME").Value = j
                db.ExecuteSQL(m_strSqlUP1)
            Next

            dtEnd = Date.Now
            Me.lblUpdOO4O.Text = dtEnd.Subtract(dtStart).ToString()
        Catch exp As Exception
            Dim strMessage As String = ErrorToString()
            MsgBox(strMessage, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, Me.Text)
        Finally
            If db IsNot Nothing Then
                db.Parameters.Remove("ENAME")
                db = Nothing
            End If
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' OLE DB update test sharing one connection. The ENAME value is bound positionally to the '?'
    ''' in m_strSqlUP2.
    ''' </summary>
    Private Sub cmdUpdOleDb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdOra.Click, cmdUpdMS.Click
        Dim strConn As String = "Data Source=" + Me.txtService.Text.Trim _
            + ";User id=" + Me.txtUserID.Text.Trim _
            + ";Password=" + Me.txtPasswd.Text.Trim _
            + ";Provider=" & sender.tag & ";"
        Dim dtStart, dtEnd As Date
        Dim j As Int64

        Dim oleDbConn As OleDbConnection
        Dim oleDbCmd As OleDbCommand
        Dim oleDbParam As OleDbParameter

        Dim cnt As Int64
        Try
            Me.Cursor = Cursors.WaitCursor

            cnt = CLng(Me.txtCnt.Text)
            oleDbConn = New OleDbConnection()
            oleDbConn.ConnectionString = strConn
            oleDbConn.Open()

            dtStart = Date.Now
            For j = 1 To cnt
                oleDbCmd = New OleDbCommand(m_strSqlUP2, oleDbConn)
                oleDbParam = oleDbCmd.Parameters.Add("ENAME", OleDbType.VarChar)
                ' The Int64 counter is assigned to a VarChar parameter, so the provider sends it
                ' as text.
                oleDbParam.Value = j
                oleDbCmd.ExecuteNonQuery()
                oleDbCmd.Dispose()
            Next

            dtEnd = Date.Now
            ' Label selection depends on the button name, as in the other shared OLE DB handlers.
            If sender.Name = "cmdUpdOra" Then
                Me.lblUpdOra.Text = dtEnd.Subtract(dtStart).ToString()
            Else
                Me.lblUpdMS.Text = dtEnd.Subtract(dtStart).ToString()
            End If
        Catch exp As Exception
            Dim strMessage As String = ErrorToString()
            MsgBox(strMessage, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, Me.Text)
        Finally
            If oleDbCmd IsNot Nothing Then
                oleDbCmd = Nothing
            End If

            If oleDbConn IsNot Nothing Then
                oleDbConn.Dispose()
                oleDbConn = Nothing
            End If
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' ODP.NET update test, binding ENAME by name as Varchar2 and running the same one-row update
    ''' count times over a single connection.
    ''' </summary>
    Private Sub cmdUpdODP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdODP.Click
        Dim strConn As String = "Data Source=" + Me.txtService.Text.Trim _
            + ";User id=" + Me.txtUserID.Text.Trim _
            + ";Password=" + Me.txtPasswd.Text.Trim + ";"
        Dim dtStart, dtEnd As Date
        Dim j As Int64

        Dim oraConn As OracleConnection
        Dim oraCmd As OracleCommand
        Dim oraParam As OracleParameter

        Dim cnt As Int64
        Try
            Me.Cursor = Cursors.WaitCursor

            cnt = CLng(Me.txtCnt.Text)
            oraConn = New OracleConnection()
            oraConn.ConnectionString = strConn
            oraConn.Open()
            dtStart = Date.Now
            For j = 1 To cnt
                oraCmd = New OracleCommand(m_strSqlUP1, oraConn)
                ' Name and type must match the :ENAME placeholder; a fresh command per pass means
                ' the parameter is added anew each time.
                oraParam = oraCmd.Parameters.Add("ENAME", OracleDbType.Varchar2)
                oraParam.Value = j
                oraCmd.ExecuteNonQuery()
                oraCmd.Dispose()
            Next

            dtEnd = Date.Now
            Me.lblUpdODP.Text = dtEnd.Subtract(dtStart).ToString()
        Catch exp As Exception
            Dim strMessage As String = ErrorToString()
            MsgBox(strMessage, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, Me.Text)
        Finally
            ' Only drops the reference. Commands from completed passes were disposed in the loop,
            ' and disposing the connection below ends the session.
            If oraCmd IsNot Nothing Then
                oraCmd = Nothing
            End If

            If oraConn IsNot Nothing Then
                oraConn.Dispose()
                oraConn = Nothing
            End If
            Me.Cursor = Cursors.Default
        End Try

    End Sub

End Class
