Imports System
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Net
Imports System.Text
Imports Oracle.ManagedDataAccess.Client
Imports System.Drawing.Color
Imports System.Threading.Thread


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both lists start with one empty slot 0, which the disconnect handler removes when it finds
    ''' it empty. Entries are appended in step, so index i of connectedHioki and connectedIP belongs
    ''' to the same recorder.
    ''' </summary>
    Private connectedHioki(0) As String
    ''' <summary>
    ''' Compared with = against the IP text exactly as typed, so one address written two different
    ''' ways is not caught as a duplicate by the connect handlers.
    ''' </summary>
    Private connectedIP(0) As String
    ''' <summary>
    ''' Upper bounds 4 and 15 give 5 x 16 entries per recorder, with one set each for recorders 01
    ''' to 08; the ALM arrays add 5 entries per position.
    ''' </summary>
    Private UOM01(4, 15) As String
    ''' <summary>
    ''' CollectReading passes UOM(u, c) as executeAddData's Integer parameter. The String element is
    ''' converted at the call, before that method's Try is entered, so text that cannot become an
    ''' Integer throws inside CollectReading. An element still Nothing converts to 0.
    ''' </summary>
    Private UOM02(4, 15) As String
    Private UOM03(4, 15) As String
    Private UOM04(4, 15) As String
    Private UOM05(4, 15) As String
    Private UOM06(4, 15) As String
    Private UOM07(4, 15) As String
    Private UOM08(4, 15) As String

    ''' <summary>
    ''' Same unit-by-channel shape as the UOM and comment arrays, one array per recorder position.
    ''' </summary>
    Private color01(4, 15) As String
    Private color02(4, 15) As String
    Private color03(4, 15) As String
    Private color04(4, 15) As String
    Private color05(4, 15) As String
    Private color06(4, 15) As String
    Private color07(4, 15) As String
    Private color08(4, 15) As String

    ''' <summary>
    ''' StartCollecting fills comment(u, c) for u and c from 1, so row 0 and column 0 stay Nothing.
    ''' A unit count above 4 or a channel count above 15 indexes past the bounds and throws into
    ''' StartCollecting's Catch.
    ''' </summary>
    Private comment01(4, 15) As String
    Private comment02(4, 15) As String
    Private comment03(4, 15) As String
    Private comment04(4, 15) As String
    Private comment05(4, 15) As String
    Private comment06(4, 15) As String
    Private comment07(4, 15) As String
    Private comment08(4, 15) As String

    ''' <summary>
    ''' StartCollecting fills the third index with alarm numbers 1 to 4, so index 0 keeps a default
    ''' HIOKIALARM whose KIND is Nothing. AlarmRaised treats that as Case Else and raises nothing.
    ''' </summary>
    Private ALM01(4, 15, 4) As HIOKIALARM
    Private ALM02(4, 15, 4) As HIOKIALARM
    Private ALM03(4, 15, 4) As HIOKIALARM
    Private ALM04(4, 15, 4) As HIOKIALARM
    Private ALM05(4, 15, 4) As HIOKIALARM
    Private ALM06(4, 15, 4) As HIOKIALARM
    Private ALM07(4, 15, 4) As HIOKIALARM
    Private ALM08(4, 15, 4) As HIOKIALARM

    ''' <summary>
    ''' InitializeComponent creates the designer controls, so it must run before any handler or
    ''' readSetting touches a text box or group.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Order matters here: the licence status is shown, every recorder group is locked so only the
    ''' database group can be used, the collection flags are cleared, and only then are saved
    ''' settings loaded into the controls.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Turns off the cross-thread check, so controls written from non-UI threads do not throw
        ' InvalidOperationException.
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        ' Only writes txtLicenseStatus. Form1_Load carries on the same way whether the result is
        ' Licensed, Not licensed or No license file.
        readLicense()

        ' Only the database group starts enabled. btnDBConnect_Click unlocks the connection groups
        ' once TestConnection succeeds, and each command section opens only after its own recorder
        ' connects.
        gbDBConnection.Enabled = True
        gbHiokiConnection01.Enabled = False
        gbHiokiConnection02.Enabled = False
        gbHiokiConnection03.Enabled = False
        gbHiokiConnection04.Enabled = False
        gbHiokiConnection05.Enabled = False
        gbHiokiConnection06.Enabled = False
        gbHiokiConnection07.Enabled = False
        gbHiokiConnection08.Enabled = False

        gbCommandSection01.Enabled = False
        gbCommandSection02.Enabled = False
        gbCommandSection03.Enabled = False
        gbCommandSection04.Enabled = False
        gbCommandSection05.Enabled = False
        gbCommandSection06.Enabled = False
        gbCommandSection07.Enabled = False
        gbCommandSection08.Enabled = False

        ' StopAllTimer_Tick reads these flags to decide which Stop buttons to press, so every slot
        ' must start as not collecting.
        DataCollecting01 = False
        DataCollecting02 = False
        DataCollecting03 = False
        DataCollecting04 = False
        DataCollecting05 = False
        DataCollecting06 = False
        DataCollecting07 = False
        DataCollecting08 = False

        ' Shows the same Dns.GetHostName value that readLicense checks the signature against, so
        ' this is the name a licence file has to match.
        txtComputerName.Text = System.Net.Dns.GetHostName()

        ' A missing file, a short file (index out of range) or a bad flag all end here; the
        ' controls assigned before the failure keep the values read from the file.
        Try
            readSetting()
        Catch ex As Exception
            MessageBox.Show("Failed to read settings, default loaded")
        End Try
    End Sub
    '****************************************************** ETHERNET SOCKET HANDLING ***************************************

    Private Sub btnDBConnect_Click(sender As Object, e As EventArgs) Handles btnDBConnect.Click
        ' The whole handler is guarded. The first exception skips every remaining step and only
        ' its message is shown, so steps already taken stay in effect.
        Try
            ' Only the sampling procedure is mandatory. Init and heartbeat run only when their
            ' checkbox is ticked and a procedure name is given.
            If txtSamplingProc.Text = "" Then
                MessageBox.Show("Sampling stored procedure must be provided!")
                Exit Sub
            End If


            ' Returns True or throws. A refused login or an unreachable host shows its message in
            ' the Catch below, before any group is unlocked.
            Dim result As Boolean = TestConnection()
            ' Shown before any group is switched, so the user sees success even when a later step
            ' such as the heartbeat interval throws.
            MessageBox.Show("Connected Successfully", "Test Connection", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' The Then branch locks the database, misc settings and log path controls, so those
            ' values stay fixed while recorders run. It also opens every connection group, keeping
            ' each command section locked until its recorder connects.
            If result Then
                gbDBConnection.Enabled = False
                gbMiscSettings.Enabled = False
                ' From here on the log folder is fixed. StartCollecting combines txtLogPath with
                ' the recorder Id to form each slot's folder.
                txtLogPath.Enabled = False
                btnLogFilePath.Enabled = False

                gbHiokiConnection01.Enabled = True
                gbCommandSection01.Enabled = False

                gbHiokiConnection02.Enabled = True
                gbCommandSection02.Enabled = False

                gbHiokiConnection03.Enabled = True
                gbCommandSection03.Enabled = False

                gbHiokiConnection04.Enabled = True
                gbCommandSection04.Enabled = False

                gbHiokiConnection05.Enabled = True
                gbCommandSection05.Enabled = False

                gbHiokiConnection06.Enabled = True
                gbCommandSection06.Enabled = False
                gbHiokiConnection07.Enabled = True

                gbCommandSection07.Enabled = False
                gbHiokiConnection08.Enabled = True
                gbCommandSection08.Enabled = False


                ' Sends the fixed interface name with empty port and IP, the same shape
                ' StopAllTimer_Tick uses for the program-wide STOPPED notice. sendCCMRINIT catches
                ' its own errors, so a failure there does not stop the lines below.
                If chkInitProc.Checked And (Not txtInitProc.Text = "") Then
                    sendCCMRINIT("Hioki Data Collector", "", "")
                End If

                ' Minutes to milliseconds, e.g. 5 gives 300000. A value of 0 is rejected by
                ' Timer.Interval and throws into the Catch after the groups above have already
                ' been switched.
                HeartBeatTimer.Interval = numHearBeatIntv.Value * 60 * 1000
                ' The interval is assigned even when the heartbeat box is unticked. The timer
                ' starts only when the box is ticked and a procedure is named, and each tick then
                ' calls SendHeartBeat.
                If chkHeatBeatProc.Checked And (Not txtHeartBeatProc.Text = "") Then
                    HeartBeatTimer.Start()
                End If

                ' Enabled only after a successful database connect. It stops every collecting slot
                ' and the heartbeat together.
                btnStopAll.Enabled = True
            Else
                gbDBConnection.Enabled = True
                gbMiscSettings.Enabled = False

                gbHiokiConnection01.Enabled = False
                gbCommandSection01.Enabled = False

                gbHiokiConnection02.Enabled = False
                gbCommandSection02.Enabled = False

                gbHiokiConnection03.Enabled = False
                gbCommandSection03.Enabled = False

                gbHiokiConnection04.Enabled = False
                gbCommandSection04.Enabled = False

                gbHiokiConnection05.Enabled = False
                gbCommandSection05.Enabled = False

                gbHiokiConnection06.Enabled = False
                gbCommandSection06.Enabled = False
                gbHiokiConnection07.Enabled = False

                gbCommandSection07.Enabled = False
                gbHiokiConnection08.Enabled = False
                gbCommandSection08.Enabled = False
            End If

        Catch ex As Exception
            ' Only the message text is shown. Groups already switched before the failure stay
            ' switched, and the heartbeat timer is not started.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Opens and closes a new connection with the current field values. A wrong login or an
    ''' unreachable host surfaces as an exception from Open, so the caller's Catch sees it; the
    ''' function itself only ever returns True.
    ''' </summary>
    Private Function TestConnection() As Boolean
        Dim ConnString As String = ConstructConnString()
        Dim conn As OracleConnection = New OracleConnection()
        conn.ConnectionString = ConnString
        conn.Open()
        conn.Close()
        Return True
    End Function

    ''' <summary>
    ''' Rebuilt from the text boxes on every database call rather than stored once, so each call
    ''' uses whatever the fields hold at that moment.
    ''' </summary>
    Private Function ConstructConnString() As String
        ' Uses the EZ Connect form host:port/service, and every field is trimmed first.
        Return "DATA SOURCE=" & txtHostName.Text.Trim() & ":" & txtPortNumber.Text.Trim() & "/" & txtServiceName.Text.Trim() &
           ";USER ID=" & txtUsername.Text.Trim & ";PASSWORD=" & txtPassword.Text.Trim
    End Function


    ''' <summary>
    ''' Slot 01 keeps its own copy of the steps HiokiConnect runs for the other slots. It rejects
    ''' empty fields, rejects an Id or IP already listed, opens the socket into netStream01, then
    ''' records both values and unlocks the command section.
    ''' </summary>
    Private Sub btnHiokiConnect01_Click(sender As Object, e As EventArgs) Handles btnHiokiConnect01.Click
        Dim connStatus As String
        Dim idExists As Boolean = False
        Dim ipExists As Boolean = False

        ' Or evaluates all three tests, and any one empty field stops the handler before the lists
        ' or the network are touched.
        If txtIP01.Text = "" Or txtPort01.Text = "" Or txtHiokiId01.Text = "" Then
            MessageBox.Show("Connection details not completed")
            Exit Sub
        End If

        If connectedHioki.Length > 0 Then
            ' Id and IP are checked separately, so the connection is refused if either one matches
            ' any listed entry, including entries left by earlier connects.
            For Each item As String In connectedHioki
                If txtHiokiId01.Text = item Then
                    idExists = True
                    Exit For
                End If
            Next
            For Each item As String In connectedIP
                If txtIP01.Text = item Then
                    ipExists = True
                    Exit For
                End If
            Next
        End If


        ' When both match, the Id check wins and only its message is shown.
        If idExists = True Then
            MessageBox.Show("Hioki has been connected with previous connection")
            Exit Sub
        ElseIf ipExists = True Then
            MessageBox.Show("IP address has been connected with previous connection")
            Exit Sub
        End If


        ' netStream01 is passed ByRef, so connectLan stores the new stream straight into the
        ' field. On failure the field keeps whatever it held before.
        connStatus = connectLan(txtIP01.Text, txtPort01.Text, netStream01)

        ' Must match the failure text returned by connectLan.
        If (Not connStatus = "Connection Failed") Then
            ' An upper bound of Length grows the array by one, and the new last slot takes this
            ' recorder.
            ReDim Preserve connectedHioki(connectedHioki.Length)
            ' Starting from the initial {""}, connecting Id "A" gives {"", "A"}. connectedIP grows
            ' the same way below, so both lists keep the same length and matching indexes.
            connectedHioki(connectedHioki.Length - 1) = txtHiokiId01.Text

            ReDim Preserve connectedIP(connectedIP.Length)
            connectedIP(connectedIP.Length - 1) = txtIP01.Text

            ' The database group stays locked while recorders are connected. The disconnect
            ' handlers here do not re-enable it.
            gbDBConnection.Enabled = False
            gbHiokiConnection01.Enabled = True
            gbCommandSection01.Enabled = True
            txtConnStatus01.Text = connStatus
            btnDC01.Enabled = True
            btnHiokiConnect01.Enabled = False


        End If

    End Sub

    ''' <summary>
    ''' Stops the slot, then rebuilds both lists. When slot 0 is empty it moves entries down one
    ''' place. It copies every entry that is neither empty nor this slot's Id, or IP, into a scratch
    ''' array of the same length, and copies that array back when the list has more than one slot.
    ''' </summary>
    Private Sub btnDC01_Click(sender As Object, e As EventArgs) Handles btnDC01.Click

        Dim ctr As Integer
        Dim index As Integer
        Dim arrhioki() As String
        Dim arrIP() As String

        ' Stops polling and sends the shutdown notice, when ticked, while the stream is still open.
        btnStop01.PerformClick()

        ' The connection group stays enabled so the slot can reconnect, and the command section is
        ' locked again.
        gbHiokiConnection01.Enabled = True
        gbCommandSection01.Enabled = False

        ' Slot 0 is the placeholder from the declaration. When it is empty, every later entry
        ' moves one place toward the front, and the last entry is left as it was.
        If (connectedHioki(0) = "") Then
            For ctr = 0 To connectedHioki.Length - 2
                connectedHioki(ctr) = connectedHioki(ctr + 1)
                connectedIP(ctr) = connectedIP(ctr + 1)
            Next

            ' An upper bound of Length - 1 keeps the length unchanged; only the entries have moved
            ' down one place.
            ReDim Preserve connectedHioki(connectedHioki.Length - 1)
            ReDim Preserve connectedIP(connectedIP.Length - 1)
        End If

        ' Scratch arrays of the same length as the lists. Slots left unfilled by the copy loops
        ' below stay Nothing.
        ReDim arrhioki(connectedHioki.Length - 1)
        ReDim arrIP(connectedIP.Length - 1)
        ' netStream01 keeps referring to the closed stream until the next successful connect
        ' assigns a new one.
        netStream01.Close()

        index = 0
        For Each item As String In connectedHioki
            ' Entries equal to this slot's Id are dropped along with empty ones. Every other entry
            ' keeps its relative order in arrhioki.
            If (Not item = "") And (Not item = txtHiokiId01.Text) Then
                arrhioki(index) = item
                index = index + 1
            End If
        Next

        index = 0
        For Each item As String In connectedIP
            ' Also drops this recorder's own address so the same IP can be connected again.
            If (Not item = "") And (Not item = txtIP01.Text) Then
                arrIP(index) = item
                index = index + 1
            End If
        Next

        ReDim Preserve connectedHioki(connectedHioki.Length - 1)
        ReDim Preserve connectedIP(connectedIP.Length - 1)

        ' With a single slot, the lists are left as they stood after the shift and ReDim above.
        If (connectedHioki.Length > 1) Then
            For index = 0 To connectedHioki.Length - 1
                connectedHioki(index) = arrhioki(index)
                connectedIP(index) = arrIP(index)
            Next
        End If

        btnDC01.Enabled = False
        btnHiokiConnect01.Enabled = True
        ' The status text is fixed here and does not reflect whether the stop path or Close
        ' reported an error.
        txtConnStatus01.Text = "Connection aborted"

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub get_data()
    End Sub

    ''' <summary>
    ''' btnStart01_Click calls this after StartCollecting has set SAMPLE. For example, "5" in
    ''' txtInterval01 gives 5000 ms. An interval text of 0 or non-numeric text gives 0, which
    ''' Timer.Interval rejects with an exception after the slot's controls are already locked.
    ''' </summary>
    Private Sub start_timer()
        Timer01.Interval = SAMPLE
        Timer01.Enabled = True
    End Sub

    Private Sub ExecuteCommand(strCmd As String)
    End Sub

    ''' <summary>
    ''' Slot 01 clears DataCollecting01 itself, so StopAllTimer_Tick will not press this button
    ''' again. The other slots' Stop handlers clear their flag before calling HiokiStop.
    ''' </summary>
    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop01.Click
        Timer01.Stop()
        DataCollecting01 = False

        ' Re-enables exactly the fields StartCollecting disabled, so they can be edited before the
        ' next Start.
        txtInterval01.Enabled = True
        txtunit01.Enabled = True
        txtChanelNum01.Enabled = True
        txtDataNum01.Enabled = True

        btnStart01.Enabled = True
        btnStop01.Enabled = False
        txtStatus01.Text = "Stopped"
        chkLog01.Enabled = True


        ' Runs on every stop, including the one triggered by disconnect, when the shutdown procedure
        ' is ticked and named.
        If chkShutdownProc.Checked And (Not txtShutdownProc.Text = "") Then
            ' Reports this recorder by its Id, port and IP, unlike the program-wide notice in
            ' StopAllTimer_Tick, which sends the fixed name with empty port and IP.
            sendCCMRShutdown(txtHiokiId01.Text, txtPort01.Text, txtIP01.Text)
        End If
    End Sub

    '****************************************************** SLOTS 02 TO 08 ***************************************

    ''' <summary>
    ''' Connect, Disconnect and Stop of slots 02 to 08 work as slot 01's handlers do, on the members
    ''' of the slot whose handler calls them.
    ''' </summary>
    Private Sub HiokiConnect(txtIP As TextBox, txtPort As TextBox, txtHiokiId As TextBox, txtConnStatus As TextBox,
                             ByRef netStream As NetworkStream, gbHiokiConnection As GroupBox, gbCommandSection As GroupBox,
                             btnDC As Button, btnHiokiConnect As Button)
        Dim connStatus As String
        Dim idExists As Boolean = False
        Dim ipExists As Boolean = False

        If txtIP.Text = "" Or txtPort.Text = "" Or txtHiokiId.Text = "" Then
            MessageBox.Show("Connection details not completed")
            Exit Sub
        End If

        For Each item As String In connectedHioki
            If txtHiokiId.Text = item Then
                idExists = True
                Exit For
            End If
        Next

        For Each item As String In connectedIP
            If txtIP.Text = item Then
                ipExists = True
                Exit For
            End If
        Next

        If idExists = True Then
            MessageBox.Show("Hioki has been connected with previous connection")
            Exit Sub
        ElseIf ipExists = True Then
            MessageBox.Show("IP address has been connected with previous connection")
            Exit Sub
        End If

        ' The caller passes its own field, such as netStream02, as the ByRef argument, so
        ' connectLan's assignment lands directly in that field.
        connStatus = connectLan(txtIP.Text, txtPort.Text, netStream)

        If (Not connStatus = "Connection Failed") Then
            ReDim Preserve connectedHioki(connectedHioki.Length)
            connectedHioki(connectedHioki.Length - 1) = txtHiokiId.Text

            ReDim Preserve connectedIP(connectedIP.Length)
            connectedIP(connectedIP.Length - 1) = txtIP.Text

            gbDBConnection.Enabled = False
            gbHiokiConnection.Enabled = True
            gbCommandSection.Enabled = True
            txtConnStatus.Text = connStatus
            btnDC.Enabled = True
            btnHiokiConnect.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' netStream is taken by value because only Close is called on it. The caller's field keeps the
    ''' closed stream until its next connect.
    ''' </summary>
    Private Sub HiokiDisconnect(btnStop As Button, gbHiokiConnection As GroupBox, gbCommandSection As GroupBox,
                                netStream As NetworkStream, txtIP As TextBox, txtHiokiId As TextBox,
                                txtConnStatus As TextBox, btnDC As Button, btnHiokiConnect As Button)
        Dim ctr As Integer
        Dim index As Integer
        Dim arrhioki() As String
        Dim arrIP() As String

        btnStop.PerformClick()

        gbHiokiConnection.Enabled = True
        gbCommandSection.Enabled = False

        ' There is no ReDim Preserve here as there is in btnDC01_Click. Those calls keep the
        ' length unchanged, so the lists end up the same size either way.
        If (connectedHioki(0) = "") Then
            For ctr = 0 To connectedHioki.Length - 2
                connectedHioki(ctr) = connectedHioki(ctr + 1)
                connectedIP(ctr) = connectedIP(ctr + 1)
            Next
        End If

        ReDim arrhioki(connectedHioki.Length - 1)
        ReDim arrIP(connectedIP.Length - 1)
        netStream.Close()

        index = 0
        For Each item As String In connectedHioki
            If (Not item = "") And (Not item = txtHiokiId.Text) Then
                arrhioki(index) = item
                index = index + 1
            End If
        Next

        index = 0
        For Each item As String In connectedIP
            If (Not item = "") And (Not item = txtIP.Text) Then
                arrIP(index) = item
                index = index + 1
            End If
        Next

        If (connectedHioki.Length > 1) Then
            For index = 0 To connectedHioki.Length - 1
                connectedHioki(index) = arrhioki(index)
                connectedIP(index) = arrIP(index)
            Next
        End If

        btnDC.Enabled = False
        btnHiokiConnect.Enabled = True
        txtConnStatus.Text = "Connection aborted"
    End Sub

    ''' <summary>
    ''' Does not touch the slot's DataCollecting flag. Each btnStopNN_Click clears it before calling
    ''' here, so the flag is already False when the shutdown notice is sent.
    ''' </summary>
    Private Sub HiokiStop(timer As Timer, txtInterval As TextBox, txtunit As TextBox, txtChanelNum As TextBox,
                          txtDataNum As TextBox, btnStart As Button, btnStop As Button, txtStatus As TextBox,
                          chkLog As CheckBox, txtHiokiId As TextBox, txtPort As TextBox, txtIP As TextBox)
        timer.Stop()

        txtInterval.Enabled = True
        txtunit.Enabled = True
        txtChanelNum.Enabled = True
        txtDataNum.Enabled = True

        btnStart.Enabled = True
        btnStop.Enabled = False
        txtStatus.Text = "Stopped"
        chkLog.Enabled = True

        If chkShutdownProc.Checked And (Not txtShutdownProc.Text = "") Then
            sendCCMRShutdown(txtHiokiId.Text, txtPort.Text, txtIP.Text)
        End If
    End Sub

    '****************************************************** COLLECTING ***************************************

    ''' <summary>
    ''' Start of any slot: reads the slot's comments and alarm settings from its recorder, chooses
    ''' its log folder and locks what Stop unlocks. SAMPLE then holds the interval in ms. Returns
    ''' False, with the error shown, when the recorder could not be read.
    ''' </summary>
    Private Function StartCollecting(netstream As NetworkStream, comment(,) As String, ALM(,,) As HIOKIALARM,
                                     ByRef LogPath As String, txtInterval As TextBox, txtunit As TextBox,
                                     txtChanelNum As TextBox, txtDataNum As TextBox, chkLog As CheckBox,
                                     txtHiokiId As TextBox, btnStart As Button, btnStop As Button,
                                     txtStatus As TextBox) As Boolean
        ' Everything inside the Try reads from the recorder before any control changes. A failed
        ' query therefore leaves the slot's controls as they were, with only part of comment and
        ' ALM refreshed.
        Dim chName As String
        Try
            ' Seconds to milliseconds via Val: "2.5" gives 2500 and "abc" gives 0. SAMPLE is one
            ' value shared by all slots, so each Start handler copies it into its own timer
            ' straight after this call.
            SAMPLE = Val(txtInterval.Text) * 1000

            ' The loop bounds come from Val. An empty unit or channel count gives 0, which skips
            ' the loops and leaves comment and ALM as they were.
            For u As Integer = 1 To Val(txtunit.Text)
                For c As Integer = 1 To Val(txtChanelNum.Text)
                    ' For example, unit 2 and channel 3 give "CH2_3". For a comment reply of
                    ' CH2_3,"Oven A", ReplyField returns "Oven A" with its quotes, and the Trim
                    ' below removes the quotes.
                    chName = "CH" & u & "_" & c
                    ' CHu_c,"text"
                    comment(u, c) = ReplyField(GetMsgCrLf(":COMMent:CH? " & chName, netstream), 1).Trim(""""c)
                    ' Each channel costs one comment query plus three per alarm, 13 round trips in
                    ' all. So 2 units of 15 channels send 2 × 15 × 13 = 390 queries before the
                    ' slot starts.
                    For k As Integer = 1 To 4
                        ' CHu_c,k,value
                        ALM(u, c, k).KIND = ReplyField(GetMsgCrLf(":ALARm:KIND? " & chName & "," & k, netstream), 2)
                        ' Field 2 of "CHu_c,k,value" is the limit. Val reads the leading numeric
                        ' text, so "CH1_2,3,25.0" gives 25 and a non-numeric field gives 0.
                        ALM(u, c, k).LowerLimit = Val(ReplyField(GetMsgCrLf(":ALARm:LOWer? " & chName & "," & k, netstream), 2))
                        ALM(u, c, k).upperlimit = Val(ReplyField(GetMsgCrLf(":ALARm:UPPer? " & chName & "," & k, netstream), 2))
                    Next
                Next
            Next

            ' Cleared first, so an unticked log box turns logging off for this run. CollectReading
            ' writes the CSV only when LogPath is not empty.
            LogPath = ""
            If chkLog.Checked Then
                ' One folder per recorder Id under the chosen path, e.g. "D:\logs" with Id "H1"
                ' gives "D:\logs\H1". CreateDirectory does nothing if the folder already exists.
                LogPath = Path.Combine(txtLogPath.Text, txtHiokiId.Text)
                Directory.CreateDirectory(LogPath)
            End If
        Catch ex As Exception
            ' The error is shown, and returning False stops the caller from setting its
            ' DataCollecting flag or starting its timer.
            MessageBox.Show(ex.Message)
            Return False
        End Try

        ' Locking happens only after every read has succeeded. These are the same fields HiokiStop
        ' unlocks later.
        txtInterval.Enabled = False
        txtunit.Enabled = False
        txtChanelNum.Enabled = False
        txtDataNum.Enabled = False
        chkLog.Enabled = False

        btnStart.Enabled = False
        btnStop.Enabled = True
        txtStatus.Text = "Running"
        Return True
    End Function

    ''' <summary>
    ''' The field at index of a recorder's reply, the last field keeping any commas it holds.
    ''' </summary>
    Private Function ReplyField(reply As String, index As Integer) As String
        ' The trimmed reply, including the CrLf that GetMsgCrLf adds, is split into at most index
        ' + 1 parts. For "CH1_2,3,25.0" and index 2 this gives "25.0". A reply with too few fields
        ' throws IndexOutOfRangeException, and a Nothing reply throws on Trim.
        Return Split(reply.Trim(), ",", index + 1)(index).Trim()
    End Function

    ''' <summary>
    ''' One tick of any slot: takes a reading and sends, checks, shows and logs every channel's value.
    ''' </summary>
    Private Sub CollectReading(netstream As NetworkStream, comment(,) As String, UOM(,) As String, ALM(,,) As HIOKIALARM,
                               LogPath As String, txtunit As TextBox, txtChanelNum As TextBox, txtIP As TextBox,
                               txtHiokiId As TextBox, txtResult As TextBox)
        ' One timestamp serves the display, the CSV line and the daily file name, so all three
        ' agree even when the loop runs past midnight.
        Dim readAt As DateTime = DateTime.Now
        Dim value As Double
        Dim result As String = readAt.ToString("yyyy-MM-dd HH:mm:ss")
        Dim logLine As String = result

        ' Sent with SendMsgCrLf, which reads nothing back, before the per-channel value queries
        ' begin.
        SendMsgCrLf(":MEMory:GETReal", netstream)

        For u As Integer = 1 To Val(txtunit.Text)
            For c As Integer = 1 To Val(txtChanelNum.Text)
                ' Val reads the leading number of the reply, so "23.4" & vbCrLf gives 23.4. A
                ' Nothing reply from a failed read gives 0, which is still stored, shown and
                ' checked against the alarms.
                value = Val(GetMsgCrLf(":MEMory:VREAL? CH" & u & "_" & c, netstream))

                ' The Double value goes into executeAddData's String parameter, so it is converted
                ' to text at this call. The UOM element is converted to Integer here too.
                executeAddData(value, comment(u, c), u, c, txtIP.Text, txtHiokiId.Text, UOM(u, c))
                For k As Integer = 1 To 4
                    ' And evaluates all three terms, so AlarmRaised runs even when alarm sending
                    ' is off. Each of the four alarm numbers can raise its own executeAlarm call,
                    ' so one channel can send up to four alarms per tick.
                    If AlarmRaised(ALM(u, c, k), value) And chkAlarmProc.Checked And (Not txtAlarmProc.Text = "") Then
                        ' KIND "HIGH", alarm 2 and value 80.5 give the message "HIGH alarm 2,
                        ' value 80.5".
                        executeAlarm(ALM(u, c, k).KIND & " alarm " & k & ", value " & value, comment(u, c), u, c,
                                     txtHiokiId.Text, txtIP.Text)
                    End If
                Next

                ' The display adds one line per channel under the timestamp, e.g. "CH1_1 = 21.5".
                ' The CSV line holds only the values, ordered unit by unit and channel by channel,
                ' with no header.
                result = result & vbCrLf & "CH" & u & "_" & c & " = " & value
                logLine = logLine & "," & value
            Next
        Next

        txtResult.Text = result
        If LogPath <> "" Then
            ' One file per day named yyyyMMdd.csv in the recorder's folder, so the first reading
            ' after midnight starts a new file. AppendAllText creates the file when it is missing.
            File.AppendAllText(Path.Combine(LogPath, readAt.ToString("yyyyMMdd") & ".csv"), logLine & vbCrLf)
        End If
    End Sub

    ''' <summary>
    ''' HIGH is raised above upperlimit, LOW below LowerLimit, IN within both limits and OUT outside
    ''' them; OFF or an empty KIND raises nothing.
    ''' </summary>
    Private Function AlarmRaised(alarm As HIOKIALARM, value As Double) As Boolean
        ' KIND is compared exactly as ReplyField returned it, so any other spelling or casing
        ' falls to Case Else. For example, HIGH with upperlimit 50 raises at 50.1 but not at 50,
        ' and IN with limits 10 and 20 raises at both 10 and 20.
        Select Case alarm.KIND
            Case "HIGH"
                Return value > alarm.upperlimit
            Case "LOW"
                Return value < alarm.LowerLimit
            Case "IN"
                ' If LowerLimit is above upperlimit, IN can never raise and OUT raises for every
                ' value. With limits 30 and 20, no value is both ≥30 and ≤20, while every value is
                ' <30 or >20.
                Return value >= alarm.LowerLimit And value <= alarm.upperlimit
            Case "OUT"
                Return value < alarm.LowerLimit Or value > alarm.upperlimit
            Case Else
                Return False
        End Select
    End Function

    '****************************************************** SLOT HANDLERS ***************************************

    Private Sub btnStart01_Click(sender As Object, e As EventArgs) Handles btnStart01.Click
        ' Slot 01 differs from the other Start handlers only in setting its timer through
        ' start_timer.
        If StartCollecting(netStream01, comment01, ALM01, LogPath01, txtInterval01, txtunit01, txtChanelNum01, txtDataNum01,
                           chkLog01, txtHiokiId01, btnStart01, btnStop01, txtStatus01) Then
            DataCollecting01 = True
            start_timer()
        End If
    End Sub

    ''' <summary>
    ''' CollectReading has no Try of its own. A failure in the CSV append or in the UOM conversion
    ''' leaves this Tick handler as an exception.
    ''' </summary>
    Private Sub Timer01_Tick(sender As Object, e As EventArgs) Handles Timer01.Tick
        CollectReading(netStream01, comment01, UOM01, ALM01, LogPath01, txtunit01, txtChanelNum01, txtIP01, txtHiokiId01, txtResult01)
    End Sub

    Private Sub btnStart02_Click(sender As Object, e As EventArgs) Handles btnStart02.Click
        If StartCollecting(netStream02, comment02, ALM02, LogPath02, txtInterval02, txtunit02, txtChanelNum02, txtDataNum02,
                           chkLog02, txtHiokiId02, btnStart02, btnStop02, txtStatus02) Then
            DataCollecting02 = True
            ' Copies SAMPLE into this slot's timer straight after StartCollecting has set it,
            ' before another slot's Start can overwrite the shared value.
            Timer02.Interval = SAMPLE
            Timer02.Enabled = True
        End If
    End Sub

    Private Sub Timer02_Tick(sender As Object, e As EventArgs) Handles Timer02.Tick
        CollectReading(netStream02, comment02, UOM02, ALM02, LogPath02, txtunit02, txtChanelNum02, txtIP02, txtHiokiId02, txtResult02)
    End Sub

    ''' <summary>
    ''' Hands this slot's controls and its netStream02 field to the shared HiokiConnect. Slots 03 to
    ''' 08 follow the same pattern with their own numbered members.
    ''' </summary>
    Private Sub btnHiokiConnect02_Click(sender As Object, e As EventArgs) Handles btnHiokiConnect02.Click
        HiokiConnect(txtIP02, txtPort02, txtHiokiId02, txtConnStatus02, netStream02, gbHiokiConnection02, gbCommandSection02,
                     btnDC02, btnHiokiConnect02)
    End Sub

    Private Sub btnDC02_Click(sender As Object, e As EventArgs) Handles btnDC02.Click
        HiokiDisconnect(btnStop02, gbHiokiConnection02, gbCommandSection02, netStream02, txtIP02, txtHiokiId02,
                        txtConnStatus02, btnDC02, btnHiokiConnect02)
    End Sub

    Private Sub btnStop02_Click(sender As Object, e As EventArgs) Handles btnStop02.Click
        ' Cleared before HiokiStop, so StopAllTimer_Tick will not press this button again.
        DataCollecting02 = False
        HiokiStop(Timer02, txtInterval02, txtunit02, txtChanelNum02, txtDataNum02, btnStart02, btnStop02, txtStatus02,
                  chkLog02, txtHiokiId02, txtPort02, txtIP02)
    End Sub

    Private Sub btnStart03_Click(sender As Object, e As EventArgs) Handles btnStart03.Click
        If StartCollecting(netStream03, comment03, ALM03, LogPath03, txtInterval03, txtunit03, txtChanelNum03, txtDataNum03,
                           chkLog03, txtHiokiId03, btnStart03, btnStop03, txtStatus03) Then
            DataCollecting03 = True
            Timer03.Interval = SAMPLE
            Timer03.Enabled = True
        End If
    End Sub

    Private Sub Timer03_Tick(sender As Object, e As EventArgs) Handles Timer03.Tick
        CollectReading(netStream03, comment03, UOM03, ALM03, LogPath03, txtunit03, txtChanelNum03, txtIP03, txtHiokiId03, txtResult03)
    End Sub

    Private Sub btnHiokiConnect03_Click(sender As Object, e As EventArgs) Handles btnHiokiConnect03.Click
        HiokiConnect(txtIP03, txtPort03, txtHiokiId03, txtConnStatus03, netStream03, gbHiokiConnection03, gbCommandSection03,
                     btnDC03, btnHiokiConnect03)
    End Sub

    Private Sub btnDC03_Click(sender As Object, e As EventArgs) Handles btnDC03.Click
        HiokiDisconnect(btnStop03, gbHiokiConnection03, gbCommandSection03, netStream03, txtIP03, txtHiokiId03,
                        txtConnStatus03, btnDC03, btnHiokiConnect03)
    End Sub

    Private Sub btnStop03_Click(sender As Object, e As EventArgs) Handles btnStop03.Click
        DataCollecting03 = False
        HiokiStop(Timer03, txtInterval03, txtunit03, txtChanelNum03, txtDataNum03, btnStart03, btnStop03, txtStatus03,
                  chkLog03, txtHiokiId03, txtPort03, txtIP03)
    End Sub

    ''' <summary>
    ''' Slot 04's fields are filled from params 35 to 42 by readSetting.
    ''' </summary>
    Private Sub btnStart04_Click(sender As Object, e As EventArgs) Handles btnStart04.Click
        If StartCollecting(netStream04, comment04, ALM04, LogPath04, txtInterval04, txtunit04, txtChanelNum04, txtDataNum04,
                           chkLog04, txtHiokiId04, btnStart04, btnStop04, txtStatus04) Then
            DataCollecting04 = True
            Timer04.Interval = SAMPLE
            Timer04.Enabled = True
        End If
    End Sub

    Private Sub Timer04_Tick(sender As Object, e As EventArgs) Handles Timer04.Tick
        CollectReading(netStream04, comment04, UOM04, ALM04, LogPath04, txtunit04, txtChanelNum04, txtIP04, txtHiokiId04, txtResult04)
    End Sub

    Private Sub btnHiokiConnect04_Click(sender As Object, e As EventArgs) Handles btnHiokiConnect04.Click
        HiokiConnect(txtIP04, txtPort04, txtHiokiId04, txtConnStatus04, netStream04, gbHiokiConnection04, gbCommandSection04,
                     btnDC04, btnHiokiConnect04)
    End Sub

    Private Sub btnDC04_Click(sender As Object, e As EventArgs) Handles btnDC04.Click
        HiokiDisconnect(btnStop04, gbHiokiConnection04, gbCommandSection04, netStream04, txtIP04, txtHiokiId04,
                        txtConnStatus04, btnDC04, btnHiokiConnect04)
    End Sub

    Private Sub btnStop04_Click(sender As Object, e As EventArgs) Handles btnStop04.Click
        DataCollecting04 = False
        HiokiStop(Timer04, txtInterval04, txtunit04, txtChanelNum04, txtDataNum04, btnStart04, btnStop04, txtStatus04,
                  chkLog04, txtHiokiId04, txtPort04, txtIP04)
    End Sub

    Private Sub btnStart05_Click(sender As Object, e As EventArgs) Handles btnStart05.Click
        If StartCollecting(netStream05, comment05, ALM05, LogPath05, txtInterval05, txtunit05, txtChanelNum05, txtDataNum05,
                           chkLog05, txtHiokiId05, btnStart05, btnStop05, txtStatus05) Then
            DataCollecting05 = True
            Timer05.Interval = SAMPLE
            Timer05.Enabled = True
        End If
    End Sub

    Private Sub Timer05_Tick(sender As Object, e As EventArgs) Handles Timer05.Tick
        CollectReading(netStream05, comment05, UOM05, ALM05, LogPath05, txtunit05, txtChanelNum05, txtIP05, txtHiokiId05, txtResult05)
    End Sub

    Private Sub btnHiokiConnect05_Click(sender As Object, e As EventArgs) Handles btnHiokiConnect05.Click
        HiokiConnect(txtIP05, txtPort05, txtHiokiId05, txtConnStatus05, netStream05, gbHiokiConnection05, gbCommandSection05,
                     btnDC05, btnHiokiConnect05)
    End Sub

    Private Sub btnDC05_Click(sender As Object, e As EventArgs) Handles btnDC05.Click
        HiokiDisconnect(btnStop05, gbHiokiConnection05, gbCommandSection05, netStream05, txtIP05, txtHiokiId05,
                        txtConnStatus05, btnDC05, btnHiokiConnect05)
    End Sub

    Private Sub btnStop05_Click(sender As Object, e As EventArgs) Handles btnStop05.Click
        DataCollecting05 = False
        HiokiStop(Timer05, txtInterval05, txtunit05, txtChanelNum05, txtDataNum05, btnStart05, btnStop05, txtStatus05,
                  chkLog05, txtHiokiId05, txtPort05, txtIP05)
    End Sub

    Private Sub btnStart06_Click(sender As Object, e As EventArgs) Handles btnStart06.Click
        If StartCollecting(netStream06, comment06, ALM06, LogPath06, txtInterval06, txtunit06, txtChanelNum06, txtDataNum06,
                           chkLog06, txtHiokiId06, btnStart06, btnStop06, txtStatus06) Then
            DataCollecting06 = True
            Timer06.Interval = SAMPLE
            Timer06.Enabled = True
        End If
    End Sub

    Private Sub Timer06_Tick(sender As Object, e As EventArgs) Handles Timer06.Tick
        CollectReading(netStream06, comment06, UOM06, ALM06, LogPath06, txtunit06, txtChanelNum06, txtIP06, txtHiokiId06, txtResult06)
    End Sub

    Private Sub btnHiokiConnect06_Click(sender As Object, e As EventArgs) Handles btnHiokiConnect06.Click
        HiokiConnect(txtIP06, txtPort06, txtHiokiId06, txtConnStatus06, netStream06, gbHiokiConnection06, gbCommandSection06,
                     btnDC06, btnHiokiConnect06)
    End Sub

    Private Sub btnDC06_Click(sender As Object, e As EventArgs) Handles btnDC06.Click
        HiokiDisconnect(btnStop06, gbHiokiConnection06, gbCommandSection06, netStream06, txtIP06, txtHiokiId06,
                        txtConnStatus06, btnDC06, btnHiokiConnect06)
    End Sub

    Private Sub btnStop06_Click(sender As Object, e As EventArgs) Handles btnStop06.Click
        DataCollecting06 = False
        HiokiStop(Timer06, txtInterval06, txtunit06, txtChanelNum06, txtDataNum06, btnStart06, btnStop06, txtStatus06,
                  chkLog06, txtHiokiId06, txtPort06, txtIP06)
    End Sub

    Private Sub btnStart07_Click(sender As Object, e As EventArgs) Handles btnStart07.Click
        If StartCollecting(netStream07, comment07, ALM07, LogPath07, txtInterval07, txtunit07, txtChanelNum07, txtDataNum07,
                           chkLog07, txtHiokiId07, btnStart07, btnStop07, txtStatus07) Then
            DataCollecting07 = True
            Timer07.Interval = SAMPLE
            Timer07.Enabled = True
        End If
    End Sub

    Private Sub Timer07_Tick(sender As Object, e As EventArgs) Handles Timer07.Tick
        CollectReading(netStream07, comment07, UOM07, ALM07, LogPath07, txtunit07, txtChanelNum07, txtIP07, txtHiokiId07, txtResult07)
    End Sub

    Private Sub btnHiokiConnect07_Click(sender As Object, e As EventArgs) Handles btnHiokiConnect07.Click
        HiokiConnect(txtIP07, txtPort07, txtHiokiId07, txtConnStatus07, netStream07, gbHiokiConnection07, gbCommandSection07,
                     btnDC07, btnHiokiConnect07)
    End Sub

    Private Sub btnDC07_Click(sender As Object, e As EventArgs) Handles btnDC07.Click
        HiokiDisconnect(btnStop07, gbHiokiConnection07, gbCommandSection07, netStream07, txtIP07, txtHiokiId07,
                        txtConnStatus07, btnDC07, btnHiokiConnect07)
    End Sub

    Private Sub btnStop07_Click(sender As Object, e As EventArgs) Handles btnStop07.Click
        DataCollecting07 = False
        HiokiStop(Timer07, txtInterval07, txtunit07, txtChanelNum07, txtDataNum07, btnStart07, btnStop07, txtStatus07,
                  chkLog07, txtHiokiId07, txtPort07, txtIP07)
    End Sub

    ''' <summary>
    ''' Slot 08 is the last one, and readSetting fills its fields from params 67 to 74.
    ''' </summary>
    Private Sub btnStart08_Click(sender As Object, e As EventArgs) Handles btnStart08.Click
        If StartCollecting(netStream08, comment08, ALM08, LogPath08, txtInterval08, txtunit08, txtChanelNum08, txtDataNum08,
                           chkLog08, txtHiokiId08, btnStart08, btnStop08, txtStatus08) Then
            DataCollecting08 = True
            Timer08.Interval = SAMPLE
            Timer08.Enabled = True
        End If
    End Sub

    Private Sub Timer08_Tick(sender As Object, e As EventArgs) Handles Timer08.Tick
        CollectReading(netStream08, comment08, UOM08, ALM08, LogPath08, txtunit08, txtChanelNum08, txtIP08, txtHiokiId08, txtResult08)
    End Sub

    Private Sub btnHiokiConnect08_Click(sender As Object, e As EventArgs) Handles btnHiokiConnect08.Click
        HiokiConnect(txtIP08, txtPort08, txtHiokiId08, txtConnStatus08, netStream08, gbHiokiConnection08, gbCommandSection08,
                     btnDC08, btnHiokiConnect08)
    End Sub

    Private Sub btnDC08_Click(sender As Object, e As EventArgs) Handles btnDC08.Click
        HiokiDisconnect(btnStop08, gbHiokiConnection08, gbCommandSection08, netStream08, txtIP08, txtHiokiId08,
                        txtConnStatus08, btnDC08, btnHiokiConnect08)
    End Sub

    Private Sub btnStop08_Click(sender As Object, e As EventArgs) Handles btnStop08.Click
        DataCollecting08 = False
        HiokiStop(Timer08, txtInterval08, txtunit08, txtChanelNum08, txtDataNum08, btnStart08, btnStop08, txtStatus08,
                  chkLog08, txtHiokiId08, txtPort08, txtIP08)
    End Sub

    '****************************************************** HEART BEAT, STOP ALL, LOG FOLDER, CLOSING ***************************************

    Private Sub HeartBeatTimer_Tick(sender As Object, e As EventArgs) Handles HeartBeatTimer.Tick
        ' Runs on every tick while the heartbeat timer is started. A failing database shows a
        ' message box every interval until it answers again or Stop All halts the timer.
        SendHeartBeat()
    End Sub

    Private Sub btnLogFilePath_Click(sender As Object, e As EventArgs) Handles btnLogFilePath.Click
        ' Only an OK result changes the path. StartCollecting uses this folder when a slot's log
        ' box is ticked.
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            txtLogPath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub btnStopAll_Click(sender As Object, e As EventArgs) Handles btnStopAll.Click
        ' The actual work is done in StopAllTimer_Tick, so this click handler returns before any
        ' slot is stopped.
        StopAllTimer.Start()
    End Sub

    Private Sub StopAllTimer_Tick(sender As Object, e As EventArgs) Handles StopAllTimer.Tick
        ' Stopped first, so each click runs the sweep only once.
        StopAllTimer.Stop()

        ' Only slots whose flag is set are stopped, so idle slots send no STOPPED notice. Each
        ' PerformClick runs that slot's Stop handler, which may send its own notice.
        If DataCollecting01 Then btnStop01.PerformClick()
        If DataCollecting02 Then btnStop02.PerformClick()
        If DataCollecting03 Then btnStop03.PerformClick()
        If DataCollecting04 Then btnStop04.PerformClick()
        If DataCollecting05 Then btnStop05.PerformClick()
        If DataCollecting06 Then btnStop06.PerformClick()
        If DataCollecting07 Then btnStop07.PerformClick()
        If DataCollecting08 Then btnStop08.PerformClick()

        ' Only the heartbeat stops. The database and connection groups keep their current state,
        ' and recorder sockets stay open.
        HeartBeatTimer.Stop()

        If chkShutdownProc.Checked And (Not txtShutdownProc.Text = "") Then
            ' Program-wide notice with the fixed interface name and empty port and IP, matching
            ' the INIT sent on database connect.
            sendCCMRShutdown("Hioki Data Collector", "", "")
        End If
    End Sub

    ''' <summary>
    ''' Closing by the user asks for the password; frmPassword ends the program with Application.Exit,
    ''' whose own closing is let through.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only closes started by the user are cancelled. Other close reasons, such as Windows
        ' shutdown or an Application.Exit call, go through.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            frmPassword.ShowDialog(Me)
        End If
    End Sub

    Private Sub btnSendAlarm_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub btnSendValue_Click(sender As Object, e As EventArgs)
    End Sub


    ''' <summary>
    ''' Write-only helper: the command gets a CrLf appended and nothing is read back, so it suits
    ''' commands the recorder does not answer.
    ''' </summary>
    Private Sub SendMsgCrLf(ByVal strMsg As String, ByVal funcnetstream As NetworkStream)
        'without reply
        Try
            strMsg = strMsg & vbCrLf
            ' ASCII encodes one byte per character, so strMsg.Length equals the byte count;
            ' characters outside ASCII are sent as "?".
            funcnetstream.Write(Encoding.ASCII.GetBytes(strMsg), 0, strMsg.Length)

        Catch ex As Exception
            ' The same message is shown for any write error, and the caller carries on as if the
            ' command had been sent.
            MessageBox.Show("Get data failed")
        End Try
    End Sub

    ''' <summary>
    ''' Sends the query, then blocks until a LF arrives or ReadTimeout expires. Because it blocks, a
    ''' slow recorder holds up whatever thread called it.
    ''' </summary>
    Private Function GetMsgCrLf(ByVal strMsg As String, ByVal funcnetstream As NetworkStream) As String
        'receive data from hioki
        Try
            Dim readstream As Integer
            ' Concatenation with & treats Nothing as an empty string, so a reply made only of CR
            ' LF comes back as just vbCrLf.
            Dim strRetMsg As String = Nothing

            strMsg = strMsg & vbCrLf

            funcnetstream.Write(Encoding.ASCII.GetBytes(strMsg), 0, strMsg.Length)

            While True
                ' Each byte becomes one character through Chr, so bytes above 127 are not decoded
                ' as UTF-8. An ASCII reply such as "12.5" passes through unchanged.
                readstream = funcnetstream.ReadByte()

                ' Reads one byte at a time until LF. CR and LF go to MsgBuf and everything else
                ' forms the reply, which is returned with a fresh CrLf, e.g. "12.5" CR LF comes
                ' back as "12.5" & vbCrLf.
                If Chr(readstream) = vbLf Then
                    ' MsgBuf only ever grows in this method: every reply appends its CR and LF to
                    ' it.
                    MsgBuf = MsgBuf & Chr(readstream)
                    Exit While
                Else
                    If Chr(readstream) = vbCr Then
                        MsgBuf = MsgBuf & Chr(readstream)
                    Else
                        strRetMsg = strRetMsg & Chr(readstream)
                    End If

                End If

            End While

            ' The trailing CrLf is added back. ReplyField trims it, and Val stops reading at it.
            strRetMsg = strRetMsg & vbCrLf
            Return strRetMsg

        Catch ex As Exception
            ' After this message the function ends without a Return and so yields Nothing.
            MessageBox.Show("Read data failed, please make sure no other connection connected to hioki.")

        End Try
    End Function

    ''' <summary>
    ''' The TcpClient(host, port) constructor resolves the host and connects before returning. The
    ''' stream goes back through the ByRef parameter, and the status text is the return value.
    ''' </summary>
    Private Function connectLan(ByVal IP As String, ByVal port As String, ByRef netstream As NetworkStream) As String
        'Connect to hioki
        Dim tcpcliTemp As TcpClient
        Dim retVal As String

        Try
            ' Val takes the leading digits of the port text, e.g. "502x" gives 502, and
            ' non-numeric text gives 0.
            tcpcliTemp = New TcpClient(IP, Val(port))
            ' Only the stream is kept, in the caller's field. The TcpClient itself is held only in
            ' this local variable.
            netstream = tcpcliTemp.GetStream()
            ' Timeouts are in milliseconds, so a read or write blocks for up to 100 seconds before
            ' throwing.
            netstream.WriteTimeout = 100000
            netstream.ReadTimeout = 100000

            ' There is no space after "to", so IP "rec1" and port "8802" give "Connected
            ' torec1:8802". This text is what the connect handlers put in the status box.
            retVal = "Connected to" & IP & ":" & port


        Catch ex As Exception
            ' Callers compare against this exact text to detect failure; netstream is not assigned
            ' on this path.
            retVal = "Connection Failed"
            ' The error is shown here, so callers show nothing further when connecting fails.
            MessageBox.Show(ex.Message)
        End Try

        Return retVal

    End Function

    ''' <summary>
    ''' Each beat opens its own connection from the current fields. The Using block disposes that
    ''' connection even when Open or ExecuteNonQuery throws.
    ''' </summary>
    Private Sub SendHeartBeat()
        Try
            Using OraCon As OracleConnection = New OracleConnection()
                OraCon.ConnectionString = ConstructConnString()

                OraCon.Open()
                Dim OraCmd As OracleCommand = OraCon.CreateCommand()
                ' The procedure name is read from the text box at call time.
                ' CommandType.StoredProcedure makes the provider call it by that name.
                OraCmd.CommandText = txtHeartBeatProc.Text
                OraCmd.CommandType = CommandType.StoredProcedure

                ' Positional parameters are interface name, port, IP and status; the INIT and STOPPED
                ' notices use the same four-slot shape.
                Dim p1 As OracleParameter = New OracleParameter()
                p1.Value = "Hioki Data Collector"
                OraCmd.Parameters.Add(p1)

                Dim p2 As OracleParameter = New OracleParameter()
                p2.Value = ""
                OraCmd.Parameters.Add(p2)

                Dim p3 As OracleParameter = New OracleParameter()
                p3.Value = ""
                OraCmd.Parameters.Add(p3)

                Dim p4 As OracleParameter = New OracleParameter()
                p4.Value = "HB"
                OraCmd.Parameters.Add(p4)

                OraCmd.ExecuteNonQuery()
                OraCon.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the same four-parameter call as SendHeartBeat, using the caller's name, port and IP
    ''' with the status INIT.
    ''' </summary>
    Private Sub sendCCMRINIT(ByVal Hinterface As String, ByVal port As String, ByVal ip As String)
        Try
            Using OraCon As OracleConnection = New OracleConnection()
                OraCon.ConnectionString = ConstructConnString()
                OraCon.Open()

                Dim OraCmd As OracleCommand = OraCon.CreateCommand()
                ' Read at call time. btnDBConnect_Click checks it is not empty before calling.
                OraCmd.CommandText = txtInitProc.Text
                OraCmd.CommandType = CommandType.StoredProcedure

                Dim p1 As OracleParameter = New OracleParameter()
                p1.Value = Hinterface
                OraCmd.Parameters.Add(p1)

                Dim p2 As OracleParameter = New OracleParameter()
                p2.Value = port
                OraCmd.Parameters.Add(p2)

                Dim p3 As OracleParameter = New OracleParameter()
                p3.Value = ip
                OraCmd.Parameters.Add(p3)

                Dim p4 As OracleParameter = New OracleParameter()
                p4.Value = "INIT"
                OraCmd.Parameters.Add(p4)

                OraCmd.ExecuteNonQuery()
                OraCon.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Called with a recorder's Id, port and IP from the Stop paths, and with the fixed interface
    ''' name from StopAllTimer_Tick.
    ''' </summary>
    Private Sub sendCCMRShutdown(ByVal Hinterface As String, ByVal port As String, ByVal ip As String)
        Try
            Using OraCon As OracleConnection = New OracleConnection()
                OraCon.ConnectionString = ConstructConnString()
                OraCon.Open()


                Dim OraCmd As OracleCommand = OraCon.CreateCommand()
                OraCmd.CommandText = txtShutdownProc.Text
                OraCmd.CommandType = CommandType.StoredProcedure

                Dim p1 As OracleParameter = New OracleParameter()
                p1.Value = Hinterface
                OraCmd.Parameters.Add(p1)

                Dim p2 As OracleParameter = New OracleParameter()
                p2.Value = port
                OraCmd.Parameters.Add(p2)

                Dim p3 As OracleParameter = New OracleParameter()
                p3.Value = ip
                OraCmd.Parameters.Add(p3)

                Dim p4 As OracleParameter = New OracleParameter()
                ' STOPPED marks this call apart from INIT and HB, which use the same parameter
                ' shape.
                p4.Value = "STOPPED"
                OraCmd.Parameters.Add(p4)

                OraCmd.ExecuteNonQuery()
                OraCon.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' value arrives as text and UOM as Integer. Each is bound as given, so the provider infers the
    ''' parameter type from the .NET value.
    ''' </summary>
    Private Sub executeAddData(ByVal value As String, ByVal ofenname As String, ByVal unit As Integer, ByVal ch As Integer,
                               ByVal ip As String, ByVal refid As String, ByVal UOM As Integer)
        ' Opens a new connection for each value. Any failure is shown in a message box, and that
        ' value is not retried.
        Try
            Using OraCon As OracleConnection = New OracleConnection()
                OraCon.ConnectionString = ConstructConnString()
                OraCon.Open()

                Dim OraCmd As OracleCommand = OraCon.CreateCommand()
                OraCmd.CommandText = txtSamplingProc.Text
                OraCmd.CommandType = CommandType.StoredProcedure

                If ofenname = "" Then
                    ofenname = refid
                End If

                ' The point name is refid-name-unit-channel, with an empty name replaced by refid. For
                ' refid "H1", unit 2 and channel 5 this gives "H1-H1-2-5", or "H1-Oven-2-5" for the
                ' name "Oven".
                ofenname = refid & "-" & ofenname & "-" & unit.ToString & "-" & ch.ToString

                ' Parameters are unnamed and bound by position, so the order name, unit, channel, IP,
                ' UOM, value must match the procedure's signature.
                Dim p1 As OracleParameter = New OracleParameter()
                p1.Value = ofenname
                OraCmd.Parameters.Add(p1)

                Dim p2 As OracleParameter = New OracleParameter()
                p2.Value = unit
                OraCmd.Parameters.Add(p2)

                Dim p3 As OracleParameter = New OracleParameter()
                p3.Value = ch
                OraCmd.Parameters.Add(p3)

                Dim p4 As OracleParameter = New OracleParameter()
                p4.Value = ip
                OraCmd.Parameters.Add(p4)

                Dim p5 As OracleParameter = New OracleParameter()
                p5.Value = UOM
                OraCmd.Parameters.Add(p5)

                Dim p6 As OracleParameter = New OracleParameter()
                p6.Value = value
                OraCmd.Parameters.Add(p6)

                ' One connection and one call per channel per tick. A recorder with 2 units of 15
                ' channels opens 30 connections every tick, plus one per raised alarm.
                OraCmd.ExecuteNonQuery()
                OraCon.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Called only from CollectReading, when AlarmRaised is true and the alarm procedure is ticked
    ''' and named.
    ''' </summary>
    Private Sub executeAlarm(ByVal AlmMsg As String, ByVal OFENName As String, ByVal unit As Integer, ByVal ch As Integer,
                             ByVal refid As String, ByVal ip As String)
        Try
            Using OraCon As OracleConnection = New OracleConnection()
                OraCon.ConnectionString = ConstructConnString()
                OraCon.Open()

                Dim OraCmd As OracleCommand = OraCon.CreateCommand()
                OraCmd.CommandText = txtAlarmProc.Text
                OraCmd.CommandType = CommandType.StoredProcedure

                If OFENName = "" Then
                    OFENName = refid
                End If

                ' Same naming rule as executeAddData: refid "H1", an empty comment, unit 1 and
                ' channel 3 give "H1-H1-1-3".
                OFENName = refid & "-" & OFENName & "-" & unit.ToString & "-" & ch.ToString

                ' Bound by position in the order name, channel, unit, IP, message; channel comes
                ' before unit here, unlike executeAddData.
                Dim p1 As OracleParameter = New OracleParameter()
                p1.Value = OFENName
                OraCmd.Parameters.Add(p1)

                Dim p2 As OracleParameter = New OracleParameter()
                p2.Value = ch
                OraCmd.Parameters.Add(p2)

                Dim p3 As OracleParameter = New OracleParameter()
                p3.Value = unit
                OraCmd.Parameters.Add(p3)

                Dim p4 As OracleParameter = New OracleParameter()
                p4.Value = ip
                OraCmd.Parameters.Add(p4)

                Dim p5 As OracleParameter = New OracleParameter()
                ' The message is built by CollectReading, e.g. "LOW alarm 1, value 4.2".
                p5.Value = AlmMsg
                OraCmd.Parameters.Add(p5)

                OraCmd.ExecuteNonQuery()
                OraCon.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Fills every setting control from one file in a fixed order. Exceptions are not caught here,
    ''' so Form1_Load's Catch handles them.
    ''' </summary>
    Private Sub readSetting()
        Dim line As String
        Dim params() As String

        ' The file is read from the current working directory as UTF-32 and split on the literal
        ' token "%*&* "; whatever writes it must use the same encoding and separator.
        line = My.Computer.FileSystem.ReadAllText("settings", System.Text.Encoding.UTF32)
        ' Split with a string delimiter matches the whole five-character token, so "a%*&* b" gives
        ' {"a", "b"}.
        params = Split(line, "%*&* ")

        ' Fixed layout: 0–10 hold database and procedure settings, then 8 fields per recorder from
        ' index 11 (Id, IP, port, log flag, interval, unit, channel count, data count). Recorder n
        ' starts at 11 + 8*(n-1), e.g. recorder 3 at 27; index 75 is the log path.
        txtHostName.Text = params(0)
        txtPortNumber.Text = params(1)
        txtServiceName.Text = params(2)
        txtUsername.Text = params(3)
        txtPassword.Text = params(4)
        numHearBeatIntv.Text = params(5)

        txtSamplingProc.Text = params(6)
        txtAlarmProc.Text = params(7)
        txtHeartBeatProc.Text = params(8)
        txtInitProc.Text = params(9)
        txtShutdownProc.Text = params(10)


        ' Recorder 01 uses fields 11 to 18.
        txtHiokiId01.Text = params(11)
        txtIP01.Text = params(12)
        txtPort01.Text = params(13)

        ' Comparing the string field with 1 converts it to a number, so a non-numeric flag throws,
        ' and the fields filled in before it keep their file values.
        If params(14) = 1 Then
            chkLog01.Checked = True
        Else
            chkLog01.Checked = False
        End If
        txtInterval01.Text = params(15)
        txtunit01.Text = params(16)
        txtChanelNum01.Text = params(17)
        txtDataNum01.Text = params(18)

        ' Recorder 02 starts at 11 + 8 = 19.
        txtHiokiId02.Text = params(19)
        txtIP02.Text = params(20)
        txtPort02.Text = params(21)

        If params(22) = 1 Then
            chkLog02.Checked = True
        Else
            chkLog02.Checked = False
        End If
        txtInterval02.Text = params(23)
        txtunit02.Text = params(24)
        txtChanelNum02.Text = params(25)
        txtDataNum02.Text = params(26)

        txtHiokiId03.Text = params(27)
        txtIP03.Text = params(28)
        txtPort03.Text = params(29)

        If params(30) = 1 Then
            chkLog03.Checked = True
        Else
            chkLog03.Checked = False
        End If
        txtInterval03.Text = params(31)
        txtunit03.Text = params(32)
        txtChanelNum03.Text = params(33)
        txtDataNum03.Text = params(34)

        txtHiokiId04.Text = params(35)
        txtIP04.Text = params(36)
        txtPort04.Text = params(37)

        If params(38) = 1 Then
            chkLog04.Checked = True
        Else
            chkLog04.Checked = False
        End If
        txtInterval04.Text = params(39)
        txtunit04.Text = params(40)
        txtChanelNum04.Text = params(41)
        txtDataNum04.Text = params(42)

        txtHiokiId05.Text = params(43)
        txtIP05.Text = params(44)
        txtPort05.Text = params(45)

        If params(46) = 1 Then
            chkLog05.Checked = True
        Else
            chkLog05.Checked = False
        End If

        txtInterval05.Text = params(47)
        txtunit05.Text = params(48)
        txtChanelNum05.Text = params(49)
        txtDataNum05.Text = params(50)

        txtHiokiId06.Text = params(51)
        txtIP06.Text = params(52)
        txtPort06.Text = params(53)

        If params(54) = 1 Then
            chkLog06.Checked = True
        Else
            chkLog06.Checked = False
        End If
        txtInterval06.Text = params(55)
        txtunit06.Text = params(56)
        txtChanelNum06.Text = params(57)
        txtDataNum06.Text = params(58)

        txtHiokiId07.Text = params(59)
        txtIP07.Text = params(60)
        txtPort07.Text = params(61)

        If params(62) = 1 Then
            chkLog07.Checked = True
        Else
            chkLog07.Checked = False
        End If
        txtInterval07.Text = params(63)
        txtunit07.Text = params(64)
        txtChanelNum07.Text = params(65)
        txtDataNum07.Text = params(66)

        ' Recorder 08 starts at 11 + 8 × 7 = 67 and ends at 74.
        txtHiokiId08.Text = params(67)
        txtIP08.Text = params(68)
        txtPort08.Text = params(69)

        If params(70) = 1 Then
            chkLog08.Checked = True
        Else
            chkLog08.Checked = False
        End If
        txtInterval08.Text = params(71)
        txtunit08.Text = params(72)
        txtChanelNum08.Text = params(73)
        txtDataNum08.Text = params(74)


        ' A file with exactly 76 fields ends here. A file with fewer throws at the first missing
        ' index, leaving every later control unchanged.
        txtLogPath.Text = params(75)

        ' The four procedure flags are read only when the file has exactly 80 fields. A flag other
        ' than 1 leaves its box as it was; any other field count clears all four.
        If params.Length = 80 Then
            ' Flags "1", "0", "1", "0" tick the alarm and init boxes and leave heartbeat and
            ' shutdown as they already were.
            If params(76) = 1 Then
                chkAlarmProc.Checked = True
            End If
            If params(77) = 1 Then
                chkHeatBeatProc.Checked = True
            End If
            If params(78) = 1 Then
                chkInitProc.Checked = True
            End If
            If params(79) = 1 Then
                chkShutdownProc.Checked = True
            End If
        Else
            chkAlarmProc.Checked = False
            chkHeatBeatProc.Checked = False
            chkInitProc.Checked = False
            chkShutdownProc.Checked = False
        End If

    End Sub

End Class
