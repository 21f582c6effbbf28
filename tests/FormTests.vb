' Windows Forms under Mono wants one thread for a form's life.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The form's jobs as the program runs them, against the stand-in server that stubs/start-server.sh
''' starts: the form shown, scott / tiger / orcl and a count typed in, a button clicked.
''' </summary>
Public Class FormTests

    Private Shared Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using conn As New MySqlConnection("Server=localhost;Database=orcl;User ID=scott;Password=tiger"), cmd As New MySqlCommand(sql, conn)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            conn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Function ShowForm(ByVal count As String) As frmPerformance
        Dim form As New frmPerformance()
        form.Show()
        Find(form, "txtUserID").Text = "scott"
        Find(form, "txtPasswd").Text = "tiger"
        Find(form, "txtService").Text = "orcl"
        Find(form, "txtCnt").Text = count
        Return form
    End Function

    Private Shared Function Find(ByVal form As Form, ByVal name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' Clicks the button and returns the title of the message box that the click showed, or
    ''' Nothing; a timer closes the modal box.
    ''' </summary>
    Private Shared Function Click(ByVal form As Form, ByVal button As String) As String
        Dim title As String = Nothing
        Using closer As New Timer()
            AddHandler closer.Tick,
                Sub()
                    Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(open) open IsNot form)
                    If box IsNot Nothing Then
                        title = box.Text
                        box.Close()
                    End If
                End Sub
            closer.Interval = 100
            closer.Start()
            CType(Find(form, button), Button).PerformClick()
        End Using
        Return title
    End Function

    ''' <summary>
    ''' Each button writes the loop's TimeSpan into its own label. A row EMPNO 1000 is there first:
    ''' 更新 sets its ENAME to the count, 挿入 deletes it with the rest of EMPNO 1 to count+1000.
    ''' </summary>
    <Theory>
    <InlineData("OpenOO4O"), InlineData("SelOO4O"), InlineData("InsOO4O"), InlineData("UpdOO4O")>
    <InlineData("OpenOra"), InlineData("SelOra"), InlineData("InsOra"), InlineData("UpdOra")>
    <InlineData("OpenMS"), InlineData("SelMS"), InlineData("InsMS"), InlineData("UpdMS")>
    <InlineData("OpenODP"), InlineData("SelODP"), InlineData("InsODP"), InlineData("UpdODP")>
    Public Sub ButtonShowsTimeSpan(ByVal job As String)
        Query("DELETE FROM EMP WHERE EMPNO=@p0", 1000)
        Query("INSERT INTO EMP (EMPNO) VALUES (@p0)", 1000)
        Using form As frmPerformance = ShowForm("5")
            Assert.Null(Click(form, "cmd" & job))
            Assert.Matches("^\d\d:\d\d:\d\d(\.\d{7})?$", Find(form, "lbl" & job).Text)
        End Using
        If job.StartsWith("Upd") Then
            Assert.Equal("5", Query("SELECT ENAME FROM EMP WHERE EMPNO=@p0", 1000))
        ElseIf job.StartsWith("Ins") Then
            Assert.Equal(0L, Query("SELECT COUNT(*) FROM EMP WHERE EMPNO BETWEEN @p0 AND @p1", 1, 1005))
            Assert.Equal(1L, Query("SELECT COUNT(*) FROM EMP WHERE EMPNO=@p0", 7698))
        End If
    End Sub

    ''' <summary>
    ''' A select whose first pass fails, here for want of the EMP table: the Catch shows the message
    ''' box, and the Finally still runs to the end and gives the cursor back.
    ''' </summary>
    <Theory>
    <InlineData("SelOra"), InlineData("SelODP")>
    Public Sub SelectWithoutTableShowsMessage(ByVal job As String)
        Query("RENAME TABLE EMP TO EMP_AWAY")
        Try
            Using form As frmPerformance = ShowForm("5")
                Assert.Equal(form.Text, Click(form, "cmd" & job))
                Assert.Equal(Cursors.Default, form.Cursor)
            End Using
        Finally
            Query("RENAME TABLE EMP_AWAY TO EMP")
        End Try
    End Sub

    ''' <summary>
    ''' A count that is not a number: the Catch shows a message box titled with the form's text, and
    ''' the label keeps its caption.
    ''' </summary>
    <Fact>
    Public Sub CountNotANumberShowsMessage()
        Using form As frmPerformance = ShowForm("abc")
            Assert.Equal(form.Text, Click(form, "cmdOpenOO4O"))
            Assert.Equal("接続", Find(form, "lblOpenOO4O").Text)
        End Using
    End Sub

End Class
