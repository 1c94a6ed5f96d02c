''' <summary>
''' Two sets of tests live here. The first set connects the database through the form and checks
''' what follows: the slot boxes unlock, an INIT row is written, and a missing procedure name or a
''' wrong password is refused. The second set opens a form with no running test database setup. It
''' checks the license status and how the settings file fills the boxes, with the license and
''' settings files removed after each test.
''' </summary>
Public Class DatabaseTests
    Inherits Ui

    <Fact>
    Public Sub ConnectUnlocksTheSlotsAndSendsInit()
        ' With the init box ticked, connecting must write a single INIT row.
        Ctl(Of CheckBox)("chkInitProc").Checked = True
        ConnectDatabase()

        Assert.Contains("Connected Successfully", Messages)
        For n As Integer = 1 To 8
            Assert.True(Ctl(Of GroupBox)("gbHiokiConnection0" & n).Enabled)
        Next
        Assert.False(Ctl(Of GroupBox)("gbDBConnection").Enabled)
        Assert.Equal({"PR_CCMR_INIT|Hioki Data Collector|INIT"}, Sql("SELECT proc, interface, status FROM calls"))
    End Sub

    <Fact>
    Public Sub ConnectRefusesWithoutSamplingProcedureOrWithWrongPassword()
        SetText("txtSamplingProc", "")
        ConnectDatabase()
        Assert.Equal({"Sampling stored procedure must be provided!"}, Messages)

        SetText("txtSamplingProc", "PR_SEND_VALUE")
        Messages.Clear()
        ' The wrong password reaches the server, and the one message carries the server's error
        ' text.
        ConnectDatabase("wrong")
        Assert.Single(Messages)
        Assert.Contains("password authentication failed", Messages(0))
        Assert.True(Ctl(Of GroupBox)("gbDBConnection").Enabled)
        Assert.False(Ctl(Of GroupBox)("gbHiokiConnection01").Enabled)
    End Sub
End Class

Public Class StartUpTests
    Implements IDisposable

    ''' <summary>
    ''' Runs after each test, so the next form opens without a license or settings file.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete("settings")
        File.Delete("license")
    End Sub

    Private Class Opened
        Inherits Ui
    End Class

    <Fact>
    Public Sub LicenceStatusShowsMissingOrForeignLicence()
        Using ui As New Opened()
            Assert.Equal("No license file", ui.Form.txtLicenseStatus.Text)
            Assert.Equal(Net.Dns.GetHostName(), ui.Form.txtComputerName.Text)

            ' A license file of 256 bytes, base64 encoded, that a newly shown form must report as
            ' not licensed.
            File.WriteAllText("license", Convert.ToBase64String(New Byte(255) {}))
            Dim other As New Form1()
            other.Show()
            Assert.Equal("Not licensed", other.txtLicenseStatus.Text)
            other.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub SettingsFileFillsTheBoxesAndShortFileIsReported()
        ' The database fields come first, then the heartbeat interval, then five procedure names.
        Dim fields As New List(Of String) From {"dbhost", "5433", "svc", "usr", "pw", "3", "P1", "P2", "P3", "P4", "P5"}
        For n As Integer = 1 To 8
            ' Eight fields for each slot: id, address, port, log flag and four more. Only slot 2
            ' logs. In all there are 11 + 64 + 5 = 80 fields.
            fields.AddRange({"H" & n, "127.0.0." & n, "50" & n, If(n = 2, "1", "0"), "7", "2", "3", "10"})
        Next
        fields.AddRange({"/tmp/logs", "1", "0", "1", "0"})
        ' Fields are joined by "%*&* " and written as UTF-32.
        File.WriteAllText("settings", String.Join("%*&* ", fields), Text.Encoding.UTF32)
        Using ui As New Opened()
            Assert.Empty(ui.LoadMessages)
            Assert.Equal("dbhost", ui.Ctl(Of TextBox)("txtHostName").Text)
            Assert.Equal(3D, ui.Form.numHearBeatIntv.Value)
            Assert.Equal("P5", ui.Form.txtShutdownProc.Text)
            Assert.Equal("127.0.0.8", ui.Form.txtIP08.Text)
            Assert.Equal("508", ui.Form.txtPort08.Text)
            Assert.True(ui.Form.chkLog02.Checked)
            Assert.False(ui.Form.chkLog01.Checked)
            Assert.Equal("/tmp/logs", ui.Form.txtLogPath.Text)
            Assert.Equal({True, False, True, False}, {ui.Form.chkAlarmProc.Checked, ui.Form.chkHeatBeatProc.Checked,
                                                      ui.Form.chkInitProc.Checked, ui.Form.chkShutdownProc.Checked})
        End Using

        ' Only 20 of the 80 fields: the short file must be reported and the defaults loaded.
        File.WriteAllText("settings", String.Join("%*&* ", fields.Take(20)), Text.Encoding.UTF32)
        Using ui As New Opened()
            Assert.Equal({"Failed to read settings, default loaded"}, ui.LoadMessages)
        End Using
    End Sub
End Class
