' Test helper: opens a fresh Form1 default instance on the test's thread, closes every message box
' that opens (keeping its text), answers the other dialogs named in Answers, and reads the stand-in database.
Imports System.Net.Sockets
Imports System.Reflection
Imports Npgsql

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public MustInherit Class Ui
    Implements IDisposable

    Public Const RecorderPort As Integer = 15025
    Public Shared ReadOnly ChannelsDir As String = Path.Combine(Path.GetTempPath(), "recorder-channels")
    Private Shared recordersStarted As Boolean

    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly LoadMessages As List(Of String)
    Public ReadOnly Answers As New Dictionary(Of String, Action(Of Form))
    Public ReadOnly Form As Form1
    Private WithEvents closer As New Timer With {.Interval = 50}

    Protected Sub New()
        Sql("TRUNCATE calls")
        closer.Start()
        Form = My.Forms.Form1
        Form.Show()
        LoadMessages = Messages.ToList()
        Messages.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each timer As Timer In {Form.Timer01, Form.Timer02, Form.Timer03, Form.Timer04, Form.Timer05, Form.Timer06,
                                    Form.Timer07, Form.Timer08, Form.HeartBeatTimer, Form.StopAllTimer}
            timer.Stop()
        Next
        ' The password dialog goes first, while its owner can still lay out.
        My.Forms.frmPassword = Nothing
        Form.Dispose()
        closer.Dispose()
    End Sub

    Private Sub closer_Tick(sender As Object, e As EventArgs) Handles closer.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            If open.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)))
                open.Close()
            ElseIf Answers.ContainsKey(open.GetType().Name) Then
                ' The answer runs after this tick, in the dialog's own loop.
                Dim answer As Action(Of Form) = Answers(open.GetType().Name)
                Answers.Remove(open.GetType().Name)
                open.BeginInvoke(answer, open)
            End If
        Next
    End Sub

    Public Function Ctl(Of T As Control)(name As String) As T
        Return CType(Form.Controls.Find(name, True)(0), T)
    End Function

    Public Sub SetText(name As String, text As String)
        Ctl(Of Control)(name).Text = text
    End Sub

    Public Sub Click(name As String)
        Ctl(Of Button)(name).PerformClick()
        Pump(100)
    End Sub

    ''' <summary>Pumps messages until the condition holds or the seconds run out; returns the condition.</summary>
    Public Shared Function WaitFor(condition As Func(Of Boolean), Optional seconds As Double = 10) As Boolean
        Dim deadline As DateTime = DateTime.Now.AddSeconds(seconds)
        While Not condition() And DateTime.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return condition()
    End Function

    Public Shared Sub Pump(ms As Integer)
        Dim deadline As DateTime = DateTime.Now.AddMilliseconds(ms)
        WaitFor(Function() DateTime.Now >= deadline)
    End Sub

    ''' <summary>Fills Database Connection with the stand-in database's values and clicks Connect.</summary>
    Public Sub ConnectDatabase(Optional password As String = "collector")
        SetText("txtHostName", "localhost")
        SetText("txtPortNumber", "5432")
        SetText("txtServiceName", "collector")
        SetText("txtUsername", "collector")
        SetText("txtPassword", password)
        Click("btnDBConnect")
    End Sub

    ''' <summary>Writes slot n's channels file and fills its connection boxes for its stand-in.</summary>
    Public Sub SetUpSlot(n As Integer, ParamArray channelLines() As String)
        StartRecorders()
        File.WriteAllLines(ChannelsFile(n), channelLines)
        Dim slot As String = n.ToString("00")
        SetText("txtHiokiId" & slot, "H" & n)
        SetText("txtIP" & slot, "127.0.0." & n)
        SetText("txtPort" & slot, RecorderPort.ToString())
    End Sub

    Public Shared Function ChannelsFile(n As Integer) As String
        Return Path.Combine(ChannelsDir, "slot" & n & ".txt")
    End Function

    ''' <summary>One stand-in recorder a slot, on 127.0.0.n, for the whole run.</summary>
    Private Shared Sub StartRecorders()
        If recordersStarted Then Return
        Directory.CreateDirectory(ChannelsDir)
        For n As Integer = 1 To 8
            File.WriteAllText(ChannelsFile(n), "")
            Recorder.StandInRecorder.Start("127.0.0." & n, RecorderPort, ChannelsFile(n))
        Next
        recordersStarted = True
    End Sub

    ''' <summary>Runs SQL on the stand-in database and returns each row's columns joined by "|".</summary>
    Public Shared Function Sql(query As String) As List(Of String)
        Dim rows As New List(Of String)
        Using conn As New NpgsqlConnection("Host=localhost;Port=5432;Database=collector;Username=collector;Password=collector")
            conn.Open()
            Using cmd As New NpgsqlCommand(query, conn), reader As NpgsqlDataReader = cmd.ExecuteReader()
                While reader.Read()
                    Dim cols As New List(Of String)
                    For i As Integer = 0 To reader.FieldCount - 1
                        cols.Add(If(reader.IsDBNull(i), "", reader.GetValue(i).ToString()))
                    Next
                    rows.Add(String.Join("|", cols))
                End While
            End Using
        End Using
        Return rows
    End Function
End Class
