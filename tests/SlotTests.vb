''' <summary>
''' Each slot connects to and disconnects from its own recorder at its own loopback address. The
''' connect button, the disconnect button and the command section swap enabled states, and
''' connecting twice in a row runs the same path again. Connecting is refused when details are
''' missing or when the address is already held by another slot.
''' </summary>
Public Class SlotTests
    Inherits Ui

    <Fact>
    Public Sub EverySlotConnectsAndDisconnectsItsOwnRecorder()
        ConnectDatabase()
        For n As Integer = 1 To 8
            SetUpSlot(n)
        Next
        For round As Integer = 1 To 2
            For n As Integer = 1 To 8
                Dim slot As String = n.ToString("00")
                Click("btnHiokiConnect" & slot)
                ' The status text has no space after "Connected to".
                Assert.Equal("Connected to127.0.0." & n & ":" & RecorderPort, Ctl(Of TextBox)("txtConnStatus" & slot).Text)
                Assert.True(Ctl(Of GroupBox)("gbCommandSection" & slot).Enabled)
                Assert.True(Ctl(Of Button)("btnDC" & slot).Enabled)
                Assert.False(Ctl(Of Button)("btnHiokiConnect" & slot).Enabled)
            Next
            For n As Integer = 1 To 8
                Dim slot As String = n.ToString("00")
                Click("btnDC" & slot)
                Assert.Equal("Connection aborted", Ctl(Of TextBox)("txtConnStatus" & slot).Text)
                Assert.False(Ctl(Of GroupBox)("gbCommandSection" & slot).Enabled)
                Assert.False(Ctl(Of Button)("btnDC" & slot).Enabled)
                Assert.True(Ctl(Of Button)("btnHiokiConnect" & slot).Enabled)
            Next
        Next
        Assert.Equal({"Connected Successfully"}, Messages)
    End Sub

    <Fact>
    Public Sub ConnectRefusesMissingDetailsAndAnAddressInUse()
        ConnectDatabase()
        SetUpSlot(1)
        SetUpSlot(2)
        Messages.Clear()

        SetText("txtHiokiId02", "")
        Click("btnHiokiConnect02")
        Assert.Equal({"Connection details not completed"}, Messages)

        Click("btnHiokiConnect01")
        SetText("txtHiokiId02", "H2")
        SetText("txtIP02", "127.0.0.1")
        Messages.Clear()
        Click("btnHiokiConnect02")
        ' Slot 2 is pointed at the address slot 1 already holds, so it is refused and its status
        ' stays empty.
        Assert.Equal({"IP address has been connected with previous connection"}, Messages)
        Assert.True(Form.btnHiokiConnect02.Enabled)
        Assert.Equal("", Form.txtConnStatus02.Text)
    End Sub
End Class
