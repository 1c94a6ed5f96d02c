Imports System.Net.Sockets

Public Class CloseTests
    Inherits Ui

    ''' <summary>
    ''' Registers a one-shot answer for the password dialog. Ui's timer removes the entry when it
    ''' runs it, so only the first such dialog gets answered. The answer types the password and
    ''' clicks Submit.
    ''' </summary>
    Private Sub AnswerPassword(password As String)
        Answers("frmPassword") = Sub(dialog)
                                     dialog.Controls("txtPassword").Text = password
                                     CType(dialog.Controls("btnSubmit"), Button).PerformClick()
                                     ' A refused password leaves the dialog open, so it is closed
                                     ' here and Form.Close can return.
                                     If dialog.Visible Then dialog.Close()
                                 End Sub
    End Sub

    <Fact>
    Public Sub WrongPasswordKeepsTheProgramOpen()
        AnswerPassword("x")
        Form.Close()
        ' One message box, and closing is cancelled: the form stays undisposed and visible.
        Assert.Equal({"Invalid Password."}, Messages)
        Assert.False(Form.IsDisposed)
        Assert.True(Form.Visible)
    End Sub

    <Fact>
    Public Sub RightPasswordMailsEveryAddressAndExits()
        Dim settingDir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "User_Setting")
        Directory.CreateDirectory(settingDir)
        ' With password.txt gone, the test expects 123456 to be accepted.
        File.Delete(Path.Combine(settingDir, "password.txt"))
        File.WriteAllLines(Path.Combine(settingDir, "email.txt"), {"first@example.com", "second@example.com"})
        Dim smtp As New SmtpListener()
        ' Accepts only the listener's own self-signed certificate. The setting is process-wide, so
        ' it is cleared again once the mail is done.
        Net.ServicePointManager.ServerCertificateValidationCallback = Function(sender, certificate, chain, errors) smtp.Certificate.Equals(certificate)
        Form.txtEmail.Text = "collector@example.com"
        Form.txtEmailPassword.Text = "secret"
        Form.txtSMTP.Text = "127.0.0.1"
        ' Points the mail settings at the listener's loopback port, which the system picked.
        Form.txtEmailPort.Text = smtp.Port.ToString()

        AnswerPassword("123456")
        Form.Close()
        ' Done is set only after Serve leaves its loop and stops the listener, so every list is
        ' complete from here on.
        Assert.True(WaitFor(Function() smtp.Done))
        Net.ServicePointManager.ServerCertificateValidationCallback = Nothing
        Assert.Empty(Messages)
        Assert.False(Form.Visible)
        ' Recipients keep their angle brackets, one for each line of email.txt, in file order.
        Assert.Equal({"<first@example.com>", "<second@example.com>"}, smtp.Recipients)
        Assert.Contains("The Software Had Been Turned Off At", smtp.Data)
        ' The account's password crosses only inside TLS.
        Assert.Equal({"STARTTLS"}, smtp.ClearLines.Skip(1))
        ' AUTH LOGIN sends the password in base64. Finding it among the lines read after the
        ' handshake shows it was sent over TLS. Skip(1) passes over the greeting line, leaving
        ' STARTTLS as the only other clear line.
        Assert.Contains(Convert.ToBase64String(Text.Encoding.ASCII.GetBytes("secret")), smtp.SecureLines)
    End Sub

    ''' <summary>Takes one message over SMTP on loopback, keeping its recipients and text, and the lines
    ''' it got before and after STARTTLS. It offers STARTTLS, with a certificate made by openssl, and AUTH LOGIN.</summary>
    Private Class SmtpListener
        ''' <summary>
        ''' These fields are filled on the serving thread and read by the test once Done is set.
        ''' </summary>
        Public ReadOnly Recipients As New List(Of String)
        Public ReadOnly ClearLines As New List(Of String)
        Public ReadOnly SecureLines As New List(Of String)
        Public Data As String = ""
        Public Done As Boolean
        Public ReadOnly Port As Integer
        Public ReadOnly Certificate As Security.Cryptography.X509Certificates.X509Certificate2
        ''' <summary>
        ''' Port 0 lets the system choose a free port, which the constructor reads back into Port.
        ''' </summary>
        Private ReadOnly listener As New TcpListener(Net.IPAddress.Loopback, 0)

        Public Sub New()
            Dim folder As String = Path.Combine(Path.GetTempPath(), "smtp-certificate")
            Directory.CreateDirectory(folder)
            For Each arguments As String In {"req -x509 -newkey rsa:2048 -nodes -keyout key.pem -out cert.pem -subj /CN=localhost -days 1",
                                             "pkcs12 -export -in cert.pem -inkey key.pem -out cert.pfx -passout pass:x -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1"}
                Dim openssl As Process = Process.Start(New ProcessStartInfo("openssl", arguments) With {.WorkingDirectory = folder, .UseShellExecute = False, .RedirectStandardError = True})
                ' Standard error is drained before waiting, so a full pipe cannot stall openssl.
                openssl.StandardError.ReadToEnd()
                openssl.WaitForExit()
            Next
            Certificate = New Security.Cryptography.X509Certificates.X509Certificate2(Path.Combine(folder, "cert.pfx"), "x")
            listener.Start()
            Port = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
            ' Serve accepts a single connection, so each listener takes exactly one message.
            Dim serving As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
            serving.Start()
        End Sub

        Private Sub Serve()
            Using client As TcpClient = listener.AcceptTcpClient()
                Dim reader As New StreamReader(client.GetStream())
                Dim writer As New StreamWriter(client.GetStream()) With {.AutoFlush = True, .NewLine = vbCrLf}
                Dim inData As Boolean = False
                ' Every line is added before it is handled, so STARTTLS itself lands in
                ' ClearLines. After that, lines goes to SecureLines.
                Dim lines As List(Of String) = ClearLines
                ' While replies are queued, the next lines are answered in turn without being read
                ' as commands. After AUTH LOGIN, the user name line gets the first queued reply
                ' and the password line gets "235 accepted".
                Dim authAnswers As New Queue(Of String)
                writer.WriteLine("220 ready")
                Dim line As String = reader.ReadLine()
                While line IsNot Nothing
                    lines.Add(line)
                    If inData Then
                        If line = "." Then
                            inData = False
                            writer.WriteLine("250 queued")
                        Else
                            ' Message lines are kept with LF endings until a line holding only a
                            ' dot ends the message.
                            Data &= line & vbLf
                        End If
                    ElseIf authAnswers.Count > 0 Then
                        writer.WriteLine(authAnswers.Dequeue())
                    ElseIf line.ToUpperInvariant().StartsWith("EHLO") Then
                        ' A dash after the code means more lines follow; the final line, with a
                        ' space, ends the EHLO reply.
                        writer.WriteLine("250-localhost")
                        writer.WriteLine("250-STARTTLS")
                        writer.WriteLine("250 AUTH LOGIN")
                    ElseIf line.ToUpperInvariant() = "STARTTLS" Then
                        ' The 220 reply goes out in the clear, then the handshake runs on the same
                        ' network stream. The reader and writer are rebuilt on the TLS stream so
                        ' every later line passes through it.
                        writer.WriteLine("220 go ahead")
                        Dim tls As New Net.Security.SslStream(client.GetStream())
                        tls.AuthenticateAsServer(Certificate)
                        reader = New StreamReader(tls)
                        writer = New StreamWriter(tls) With {.AutoFlush = True, .NewLine = vbCrLf}
                        lines = SecureLines
                    ElseIf line.ToUpperInvariant().StartsWith("AUTH LOGIN") Then
                        ' Asks for the user name, then the password.
                        authAnswers.Enqueue("334 UGFzc3dvcmQ6")
                        authAnswers.Enqueue("235 accepted")
                        writer.WriteLine("334 VXNlcm5hbWU6")
                    ElseIf line.ToUpperInvariant().StartsWith("RCPT TO:") Then
                        ' Skips the eight characters of "RCPT TO:".
                        Recipients.Add(line.Substring(8).Trim())
                        writer.WriteLine("250 ok")
                    ElseIf line.ToUpperInvariant().StartsWith("DATA") Then
                        inData = True
                        writer.WriteLine("354 go on")
                    ElseIf line.ToUpperInvariant().StartsWith("QUIT") Then
                        writer.WriteLine("221 bye")
                        Exit While
                    Else
                        ' Any other command, such as MAIL FROM, is simply accepted.
                        writer.WriteLine("250 ok")
                    End If
                    line = reader.ReadLine()
                End While
            End Using
            listener.Stop()
            ' Set last, after the client is closed and the listener is stopped.
            Done = True
        End Sub
    End Class
End Class
