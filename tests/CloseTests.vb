Imports System.Net.Sockets

Public Class CloseTests
    Inherits Ui

    Private Sub AnswerPassword(password As String)
        Answers("frmPassword") = Sub(dialog)
                                     dialog.Controls("txtPassword").Text = password
                                     CType(dialog.Controls("btnSubmit"), Button).PerformClick()
                                     If dialog.Visible Then dialog.Close()
                                 End Sub
    End Sub

    <Fact>
    Public Sub WrongPasswordKeepsTheProgramOpen()
        AnswerPassword("x")
        Form.Close()
        Assert.Equal({"Invalid Password."}, Messages)
        Assert.False(Form.IsDisposed)
        Assert.True(Form.Visible)
    End Sub

    <Fact>
    Public Sub RightPasswordMailsEveryAddressAndExits()
        Dim settingDir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "User_Setting")
        Directory.CreateDirectory(settingDir)
        File.Delete(Path.Combine(settingDir, "password.txt"))
        File.WriteAllLines(Path.Combine(settingDir, "email.txt"), {"first@example.com", "second@example.com"})
        Dim smtp As New SmtpListener()
        Form.txtEmail.Text = "collector@example.com"
        Form.txtEmailPassword.Text = "secret"
        Form.txtSMTP.Text = "127.0.0.1"
        Form.txtEmailPort.Text = smtp.Port.ToString()

        AnswerPassword("123456")
        Form.Close()
        Assert.True(WaitFor(Function() smtp.Done))
        Assert.Empty(Messages)
        Assert.False(Form.Visible)
        Assert.Equal({"<first@example.com>", "<second@example.com>"}, smtp.Recipients)
        Assert.Contains("The Software Had Been Turned Off At", smtp.Data)
    End Sub

    ''' <summary>Takes one message over SMTP on loopback, keeping its recipients and text.</summary>
    Private Class SmtpListener
        Public ReadOnly Recipients As New List(Of String)
        Public Data As String = ""
        Public Done As Boolean
        Public ReadOnly Port As Integer
        Private ReadOnly listener As New TcpListener(Net.IPAddress.Loopback, 0)

        Public Sub New()
            listener.Start()
            Port = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
            Dim serving As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
            serving.Start()
        End Sub

        Private Sub Serve()
            Using client As TcpClient = listener.AcceptTcpClient()
                Dim reader As New StreamReader(client.GetStream())
                Dim writer As New StreamWriter(client.GetStream()) With {.AutoFlush = True, .NewLine = vbCrLf}
                Dim inData As Boolean = False
                writer.WriteLine("220 ready")
                Dim line As String = reader.ReadLine()
                While line IsNot Nothing
                    If inData Then
                        If line = "." Then
                            inData = False
                            writer.WriteLine("250 queued")
                        Else
                            Data &= line & vbLf
                        End If
                    ElseIf line.ToUpperInvariant().StartsWith("RCPT TO:") Then
                        Recipients.Add(line.Substring(8).Trim())
                        writer.WriteLine("250 ok")
                    ElseIf line.ToUpperInvariant().StartsWith("DATA") Then
                        inData = True
                        writer.WriteLine("354 go on")
                    ElseIf line.ToUpperInvariant().StartsWith("QUIT") Then
                        writer.WriteLine("221 bye")
                        Exit While
                    Else
                        writer.WriteLine("250 ok")
                    End If
                    line = reader.ReadLine()
                End While
            End Using
            listener.Stop()
            Done = True
        End Sub
    End Class
End Class
