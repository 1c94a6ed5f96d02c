''' <summary>
''' Each test runs a slot from end to end: it writes the slot's channels file, connects to the
''' recorder, sets a one-second interval and the unit and channel counts, and starts collecting. It
''' then waits for rows in the calls table, which are keyed by stored procedure name, and stops the
''' slot. Finally it checks the values sent, the result box, the CSV log, and the alarm and shutdown
''' rows against the channels file. The calls table is emptied in the Ui constructor, so every test
''' reads only its own rows.
''' </summary>
Public Class CollectTests
    Inherits Ui

    ''' <summary>
    ''' Formats n as two digits to match the control names, so 3 gives "03". The slot is connected
    ''' before its boxes are filled and Start is clicked.
    ''' </summary>
    Private Sub StartSlot(n As Integer, units As Integer, channels As Integer)
        Dim slot As String = n.ToString("00")
        Click("btnHiokiConnect" & slot)
        SetText("txtInterval" & slot, "1")
        SetText("txtunit" & slot, units.ToString())
        SetText("txtChanelNum" & slot, channels.ToString())
        Click("btnStart" & slot)
    End Sub

    Private Function ValueRows() As List(Of String)
        ' Each row comes back as "name|unit|channel|ip|value", ordered by id, which keeps the
        ' order of arrival.
        Return Sql("SELECT name, unit, channel, ip, value FROM calls WHERE proc = 'PR_SEND_VALUE' ORDER BY id")
    End Function

    <Fact>
    Public Sub ATickSendsShowsAndLogsEveryChannel()
        Dim logDir As String = Path.Combine(Path.GetTempPath(), "collector-logs")
        If Directory.Exists(logDir) Then Directory.Delete(logDir, True)
        Form.txtLogPath.Text = logDir
        ConnectDatabase()
        ' Two units of two channels: CHu_c is unit u, channel c. CH1_2 and CH2_2 give no comment.
        SetUpSlot(1, "CH1_1;25.3;Oven A", "CH1_2;-1.5", "CH2_1;1000;Oven C", "CH2_2;0.125")
        Form.chkLog01.Checked = True
        Form.chkShutdownProc.Checked = True
        StartSlot(1, 2, 2)
        Assert.Equal("Running", Form.txtStatus01.Text)
        Assert.False(Form.txtunit01.Enabled)

        ' Four rows is one full tick over the four channels, so the first four rows are one
        ' sample.
        Assert.True(WaitFor(Function() ValueRows().Count >= 4))
        Click("btnStop01")
        ' The name is id-comment-unit-channel, and the slot id stands in when a channel has no
        ' comment: CH1_2 with no comment gives "H1-H1-1-2".
        Assert.Equal({"H1-Oven A-1-1|1|1|127.0.0.1|25.3", "H1-H1-1-2|1|2|127.0.0.1|-1.5",
                      "H1-Oven C-2-1|2|1|127.0.0.1|1000", "H1-H1-2-2|2|2|127.0.0.1|0.125"}, ValueRows().Take(4))
        Assert.EndsWith("CH1_1 = 25.3" & vbCrLf & "CH1_2 = -1.5" & vbCrLf & "CH2_1 = 1000" & vbCrLf & "CH2_2 = 0.125", Form.txtResult01.Text)
        ' The log goes to the log path, under a folder named after the slot id, in a file named
        ' after today's date. Its first line is a timestamp followed by the values in channel
        ' order.
        Dim logLine As String = File.ReadAllLines(Path.Combine(logDir, "H1", DateTime.Now.ToString("yyyyMMdd") & ".csv"))(0)
        Assert.Matches("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d,25.3,-1.5,1000,0.125$", logLine)

        Assert.Equal("Stopped", Form.txtStatus01.Text)
        Assert.True(Form.txtunit01.Enabled)
        ' Stopping sends exactly one shutdown row for the slot, because the shutdown box is
        ' ticked.
        Assert.Equal({"H1|" & RecorderPort & "|127.0.0.1|STOPPED"}, Sql("SELECT interface, port, ip, status FROM calls WHERE proc = 'PR_CCMR_SHUTDOWN'"))
    End Sub

    <Fact>
    Public Sub AlarmsRaiseOnTheirSideOfTheLimitsWhileAlarmProcedureIsTicked()
        Form.chkAlarmProc.Checked = True
        ConnectDatabase()
        ' Each kind has a pair of channels, one that should raise and one on the limit or beyond.
        ' HIGH,0,30 raises at 31 but not at 30, and LOW,10,0 raises at 9 but not at 10. IN,10,20
        ' raises at 15 but not at 21. CH2_3 has alarm 1 OFF, so its OUT raises as "alarm 2" at 5,
        ' while CH2_4 at 10 stays quiet.
        SetUpSlot(1, "CH1_1;31;;HIGH,0,30", "CH1_2;30;;HIGH,0,30", "CH1_3;9;;LOW,10,0", "CH1_4;10;;LOW,10,0",
                  "CH2_1;15;;IN,10,20", "CH2_2;21;;IN,10,20", "CH2_3;5;;OFF,0,0;OUT,10,20", "CH2_4;10;;OUT,10,20")
        StartSlot(1, 2, 4)
        Assert.True(WaitFor(Function() ValueRows().Count >= 8))
        Click("btnStop01")
        Assert.Equal({"H1-H1-1-1|HIGH alarm 1, value 31", "H1-H1-1-3|LOW alarm 1, value 9",
                      "H1-H1-2-1|IN alarm 1, value 15", "H1-H1-2-3|OUT alarm 2, value 5"},
                     Sql("SELECT name, message FROM calls WHERE proc = 'PR_SEND_ALARM' ORDER BY id").Take(4))

        ' The same values with the alarm box unticked must send no alarm rows at all.
        Form.chkAlarmProc.Checked = False
        Sql("TRUNCATE calls")
        Click("btnStart01")
        Assert.True(WaitFor(Function() ValueRows().Count >= 8))
        Click("btnStop01")
        Assert.Empty(Sql("SELECT 1 FROM calls WHERE proc = 'PR_SEND_ALARM'"))
    End Sub

    <Fact>
    Public Sub EverySlotStartsAndStopsItsOwnCollection()
        Form.chkShutdownProc.Checked = True
        ConnectDatabase()
        For n As Integer = 1 To 8
            ' Each slot reads the value n from its own recorder, which is how a row is traced back
            ' to its slot.
            SetUpSlot(n, "CH1_1;" & n)
            StartSlot(n, 1, 1)
            Assert.Equal("Running", Ctl(Of TextBox)("txtStatus0" & n).Text)
        Next
        Assert.True(WaitFor(Function() Sql("SELECT DISTINCT name FROM calls WHERE proc = 'PR_SEND_VALUE'").Count = 8))
        For n As Integer = 1 To 8
            Click("btnStop0" & n)
            Assert.Equal("Stopped", Ctl(Of TextBox)("txtStatus0" & n).Text)
            Assert.Contains("CH1_1 = " & n, Ctl(Of TextBox)("txtResult0" & n).Text)
        Next
        ' DISTINCT folds the repeated ticks down to one row for each slot.
        Assert.Equal(Enumerable.Range(1, 8).Select(Function(n) "H" & n & "-H" & n & "-1-1|127.0.0." & n & "|" & n),
                     Sql("SELECT DISTINCT name, ip, value FROM calls WHERE proc = 'PR_SEND_VALUE' ORDER BY name"))
        Assert.Equal(Enumerable.Range(1, 8).Select(Function(n) "H" & n & "|127.0.0." & n),
                     Sql("SELECT interface, ip FROM calls WHERE proc = 'PR_CCMR_SHUTDOWN' ORDER BY id"))
    End Sub

    <Fact>
    Public Sub AFailingSampleCallIsShownAndReleasesItsConnection()
        ' Counts the server connections open to the collector database.
        Dim backends As Func(Of Integer) = Function() CInt(Sql("SELECT count(*) FROM pg_stat_activity WHERE datname = 'collector'")(0))
        SetText("txtSamplingProc", "PR_MISSING")
        ConnectDatabase()
        SetUpSlot(1, "CH1_1;1")
        Dim before As Integer = backends()
        Messages.Clear()
        StartSlot(1, 1, 1)
        ' Four messages means the failing call was reported on several ticks, not just once.
        Assert.True(WaitFor(Function() Messages.Count >= 4))
        Click("btnStop01")
        Assert.Contains("pr_missing", Messages(0))
        ' After repeated failures the open connections have not grown past the count taken before
        ' the start.
        Assert.InRange(backends(), 1, before)
    End Sub
End Class
