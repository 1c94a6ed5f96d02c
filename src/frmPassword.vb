Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Net
Imports System.Net.Mail
''' <summary>
''' Closes the application only after the entered password matches the one stored in a text file
''' beside the executable, creating a default password file and an empty email list file on first
''' use. On a match, it gathers up to 50 lines from the email list that contain an address pattern.
''' When Form1's sender, password, SMTP host and port fields are all filled, it mails those
''' addresses a shutdown notice. It then exits whether or not the mail was sent. A wrong password
''' only shows a message and leaves the program running.
''' </summary>
Public Class frmPassword

    Private Sub btnSubmit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubmit.Click
        ' Files resolve against the running assembly's folder, not the current working directory.
        Dim RootPath As String = Path.GetDirectoryName(New Uri(System.Reflection.Assembly.GetExecutingAssembly().CodeBase).LocalPath)
        Dim PasswordFile As String = "User_Setting\password.txt"
        Dim EmailListFile As String = "User_Setting\email.txt"
        Dim PasswordPath As String = Path.Combine(RootPath, PasswordFile)
        Dim EmailListPath As String = Path.Combine(RootPath, EmailListFile)
        Dim PasswordString As String
        If Not File.Exists(PasswordPath) Then
            'File file does not already exist
            Dim FileStream As FileStream = File.Create(PasswordPath)
            ' GetBytes emits no byte-order mark despite the True flag, so the file holds only the
            ' default text and ReadAllText returns it unchanged for the exact comparison.
            Dim PasswordByte As Byte() = New UTF8Encoding(True).GetBytes("123456")
            FileStream.Write(PasswordByte, 0, PasswordByte.Length)
            FileStream.Close()
        End If
        If Not File.Exists(EmailListPath) Then
            'File file does not already exist
            Dim FileStream As FileStream = File.Create(EmailListPath)
            Dim EmailListByte As Byte() = New UTF8Encoding(True).GetBytes("")
            FileStream.Write(EmailListByte, 0, EmailListByte.Length)
            FileStream.Close()
        End If
        'Read text
        PasswordString = My.Computer.FileSystem.ReadAllText(PasswordPath)

        '''''''''''''''''''''''''''''''''''''verification here'''''''''''''''''''''
        If txtPassword.Text = PasswordString Then

            'Make Effort To Sent Out Notification Email'
            Dim lineCount As Short = 0
            Dim EmailTargetList As New List(Of String)
            For Each line In System.IO.File.ReadAllLines(EmailListPath)
                Dim EmailRegex As New Regex("([\w-+]+(?:\.[\w-+]+)*@(?:[\w-]+\.)+[a-zA-Z]{2,7})")
                ' A line is kept whole if the pattern matches anywhere in it; after 50 lines are
                ' kept, later matches are skipped, though every line is still read.
                If EmailRegex.IsMatch(line) AndAlso lineCount < 50 Then
                    'Line contained in the text file
                    EmailTargetList.Add(line)
                    lineCount += 1
                End If
            Next
            ' If no address was found or any Form1 field is empty, no mail is sent, but the exit
            ' below still runs.
            If EmailTargetList.Count > 0 And Not String.IsNullOrEmpty(Form1.txtEmail.Text) And Not String.IsNullOrEmpty(Form1.txtEmailPassword.Text) And Not String.IsNullOrEmpty(Form1.txtSMTP.Text) And Not String.IsNullOrEmpty(Form1.txtEmailPort.Text) Then
                'All textbox must not be empty'
                'send using Server SMTP instead.'
                Dim EmailTarget = String.Join(",", EmailTargetList)
                Dim Mail As New MailMessage()
                ' Spaces are stripped from each Form1 value before use, so "smtp. host" becomes
                ' "smtp.host".
                Mail.From = New MailAddress(Form1.txtEmail.Text.Replace(" ", ""))
                Mail.To.Add(EmailTarget)
                Mail.Subject = "Hioki Logger Software Turned Off " & DateTime.Now.ToString
                Mail.Body = "The Software Had Been Turned Off At " & DateTime.Now.ToString & ".Please Do Not Reply."
                Dim Smtp As New SmtpClient(Form1.txtSMTP.Text.Replace(" ", ""))
                Smtp.Credentials = New System.Net.NetworkCredential(Form1.txtEmail.Text.Replace(" ", ""), Form1.txtEmailPassword.Text.Replace(" ", ""))
                Smtp.EnableSsl = True
                Try
                    ' Parsing the port inside the Try turns a non-numeric port into a shown
                    ' FormatException message instead of an unhandled error.
                    Smtp.Port = Integer.Parse(Form1.txtEmailPort.Text.Replace(" ", ""))
                    Smtp.Send(Mail)
                Catch ex As System.Net.Mail.SmtpException
                    MessageBox.Show(ex.Message)
                Catch ex As FormatException
                    MessageBox.Show(ex.Message)
                End Try
            End If

            ' Reached after a send, a skipped send or a caught failure alike.
            Application.Exit()
        Else
            MessageBox.Show("Invalid Password.")
        End If

    End Sub
End Class
