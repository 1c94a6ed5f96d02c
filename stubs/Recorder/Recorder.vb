' Stand-in recorder: a device can't be had here, so this console program plays one. It listens on
' the address and port given on its command line and answers the commands that the program sends
' (one ASCII line a command, ended by CR LF; a query gets one reply line) from a channels file:
'
'   Recorder.exe <address> <port> <channels file>
'
' One line of the file a channel: name;value;comment;alarm 1;alarm 2;alarm 3;alarm 4, where an
' alarm is KIND,lower,upper (KIND OFF, HIGH, LOW, IN or OUT) and may be left out; # starts a
' comment line. e.g.  CH1_1;25.3;Oven A;HIGH,0,30;LOW,10,0
' The file is read again at every :MEMory:GETReal (and for every settings query); a channel that it
' does not name reads 0 with no comment and no alarm.
Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Module StandInRecorder

    Public Sub Main(args() As String)
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: Recorder.exe <address> <port> <channels file>")
            Environment.Exit(2)
        End If
        Start(args(0), Integer.Parse(args(1)), args(2))
        Console.WriteLine("Recorder listening on " & args(0) & ":" & args(1))
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>Listens on address:port and serves every connection on a background thread.</summary>
    Public Function Start(address As String, port As Integer, channelsFile As String) As TcpListener
        Dim listener As New TcpListener(IPAddress.Parse(address), port)
        listener.Start()
        Dim acceptor As New Thread(
            Sub()
                Try
                    While True
                        Dim client As TcpClient = listener.AcceptTcpClient()
                        Dim session As New Thread(Sub() Serve(client, channelsFile))
                        session.IsBackground = True
                        session.Start()
                    End While
                Catch ex As SocketException
                    ' the listener was stopped
                End Try
            End Sub)
        acceptor.IsBackground = True
        acceptor.Start()
        Return listener
    End Function

    Private Sub Serve(client As TcpClient, channelsFile As String)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            Dim reading As Dictionary(Of String, String()) = ReadChannels(channelsFile)
            Try
                Dim line As String = reader.ReadLine()
                While line IsNot Nothing
                    Dim reply As String = Nothing
                    Dim command As String = line.Trim()
                    Dim space As Integer = command.IndexOf(" "c)
                    Dim head As String = If(space < 0, command, command.Substring(0, space)).ToUpperInvariant()
                    Dim arg() As String = If(space < 0, "", command.Substring(space + 1)).Split(","c)
                    Select Case head
                        Case ":MEMORY:GETREAL"
                            reading = ReadChannels(channelsFile)
                        Case ":MEMORY:VREAL?"
                            Dim value As Double = Double.Parse(Field(reading, arg(0), 1, "0"), CultureInfo.InvariantCulture)
                            reply = value.ToString("+0.0000E+00;-0.0000E+00", CultureInfo.InvariantCulture)
                        Case ":COMMENT:CH?"
                            reply = arg(0) & ",""" & Field(ReadChannels(channelsFile), arg(0), 2, "") & """"
                        Case ":ALARM:KIND?", ":ALARM:LOWER?", ":ALARM:UPPER?"
                            Dim alarm() As String = Field(ReadChannels(channelsFile), arg(0), 2 + Integer.Parse(arg(1)), "OFF,0,0").Split(","c)
                            Dim part As Integer = Array.IndexOf(New String() {":ALARM:KIND?", ":ALARM:LOWER?", ":ALARM:UPPER?"}, head)
                            reply = arg(0) & "," & arg(1) & "," & If(part < alarm.Length, alarm(part).Trim(), "0")
                    End Select
                    If reply IsNot Nothing Then
                        Dim bytes() As Byte = Encoding.ASCII.GetBytes(reply & vbCrLf)
                        stream.Write(bytes, 0, bytes.Length)
                    End If
                    line = reader.ReadLine()
                End While
            Catch ex As IOException
                ' the program disconnected
            End Try
        End Using
    End Sub

    ''' <summary>Field index of the channel's line, or the default when the file does not give it.</summary>
    Private Function Field(channels As Dictionary(Of String, String()), channel As String, index As Integer, fallback As String) As String
        Dim fields() As String = Nothing
        If channels.TryGetValue(channel.Trim().ToUpperInvariant(), fields) AndAlso index < fields.Length AndAlso fields(index).Trim() <> "" Then
            Return fields(index).Trim()
        End If
        Return fallback
    End Function

    Private Function ReadChannels(channelsFile As String) As Dictionary(Of String, String())
        Dim channels As New Dictionary(Of String, String())
        For Each line As String In File.ReadAllLines(channelsFile)
            If line.Trim() = "" OrElse line.TrimStart().StartsWith("#") Then Continue For
            Dim fields() As String = line.Split(";"c)
            channels(fields(0).Trim().ToUpperInvariant()) = fields
        Next
        Return channels
    End Function

End Module
