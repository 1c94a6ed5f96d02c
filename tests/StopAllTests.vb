''' <summary>
''' Covers the heartbeat and Stop All. The heartbeat timer runs after connecting and writes its row.
''' Stop All stops only the slots that are collecting, and sends shutdown rows only while the
''' shutdown box is ticked. The log folder button is also covered: it fills the path only when the
''' folder dialog is confirmed.
''' </summary>
Public Class StopAllTests
    Inherits Ui

    <Fact>
    Public Sub HeartBeatTickSendsItsRow()
        Form.chkHeatBeatProc.Checked = True
        ConnectDatabase()
        Assert.True(Form.HeartBeatTimer.Enabled)
        Assert.Equal(60000, Form.HeartBeatTimer.Interval)
        ' Cuts the one-minute interval short so that a tick falls within WaitFor.
        Form.HeartBeatTimer.Interval = 100
        Assert.True(WaitFor(Function() Sql("SELECT 1 FROM calls WHERE proc = 'PR_CCMR_HEARTBEAT'").Count > 0))
        ' The program's own heartbeat row has no port and no address.
        Assert.Equal("Hioki Data Collector|||HB", Sql("SELECT interface, port, ip, status FROM calls WHERE proc = 'PR_CCMR_HEARTBEAT'")(0))
    End Sub

    <Fact>
    Public Sub StopAllStopsTheCollectingSlotsAndSendsShutdownOnlyWhenTicked()
        Form.chkHeatBeatProc.Checked = True
        ConnectDatabase()
        For n As Integer = 1 To 3
            SetUpSlot(n, "CH1_1;1")
            Click("btnHiokiConnect0" & n)
            SetText("txtInterval0" & n, "1")
            SetText("txtunit0" & n, "1")
            SetText("txtChanelNum0" & n, "1")
        Next
        Click("btnStart01")
        Click("btnStart02")

        Click("btnStopAll")
        Assert.True(WaitFor(Function() Form.txtStatus01.Text = "Stopped" And Form.txtStatus02.Text = "Stopped"))
        ' Slot 3 was connected but never started, so Stop All leaves its status empty.
        Assert.Equal("", Form.txtStatus03.Text)
        Assert.False(Form.HeartBeatTimer.Enabled)
        ' The shutdown box is unticked here, so no shutdown rows are written.
        Assert.Empty(Sql("SELECT 1 FROM calls WHERE proc = 'PR_CCMR_SHUTDOWN'"))

        Form.chkShutdownProc.Checked = True
        Click("btnStart01")
        Click("btnStart02")
        Click("btnStopAll")
        Assert.True(WaitFor(Function() Sql("SELECT 1 FROM calls WHERE proc = 'PR_CCMR_SHUTDOWN'").Count = 3))
        ' One row for each running slot in stop order, then one for the program itself.
        Assert.Equal({"H1|" & RecorderPort & "|127.0.0.1|STOPPED", "H2|" & RecorderPort & "|127.0.0.2|STOPPED", "Hioki Data Collector|||STOPPED"},
                     Sql("SELECT interface, port, ip, status FROM calls WHERE proc = 'PR_CCMR_SHUTDOWN' ORDER BY id"))
    End Sub

    <Fact>
    Public Sub LogFolderButtonFillsTheLogPathUnlessCancelled()
        Dim folder As String = Path.GetTempPath().TrimEnd(Path.DirectorySeparatorChar)
        Form.FolderBrowserDialog1.SelectedPath = folder
        ' DialogForm is the type name of the folder dialog's form, and Cancel must leave the path
        ' box empty.
        Answers("DialogForm") = Sub(dialog) dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "Cancel").PerformClick()
        Click("btnLogFilePath")
        Assert.Equal("", Form.txtLogPath.Text)

        Answers("DialogForm") = Sub(dialog) dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
        Click("btnLogFilePath")
        Assert.Equal(folder, Form.txtLogPath.Text)
    End Sub
End Class
