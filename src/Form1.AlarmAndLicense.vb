Imports System.Net.Sockets
Imports System.Threading
Imports System.IO.Ports
Imports System
Imports System.Security.Cryptography

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Being a Structure, a HIOKIALARM is copied on assignment, so changing a field of a copy
    ''' leaves the original unchanged. Fields declared with Dim inside a Structure are Public.
    ''' </summary>
    Private Structure HIOKIALARM
        ''' <summary>
        ''' A new instance holds 0.0 for both limits, and nothing here keeps LowerLimit at or below
        ''' upperlimit.
        ''' </summary>
        Dim LowerLimit As Double
        Dim upperlimit As Double
        ''' <summary>
        ''' KIND is Nothing in a new instance; the VB = operator treats that as an empty string, but
        ''' calling a String method on it throws.
        ''' </summary>
        Dim KIND As String
    End Structure

    ''' <summary>
    ''' The maker's public key. A licence is the Base64 RSA signature (SHA-256) of this computer's
    ''' name, made with the maker's private key, which is not part of this program.
    ''' </summary>
    Private Const LicensePublicKey As String = "<RSAKeyValue><Modulus>2IlEzeJSXvD+PuQv1dGWMRtCQlofqnLiBd8D/sTFuKdTARP19g3X80KlEnuh8a1vL5ZSiqz8eitgYx3UilkXnVveYniOaxd0Rsemg+6/mFGg8D/r5mLQ6sZVgWXupLnfdhzPIuBxZ1nNrktAWQIGbLRLwfRAgjs6abQc3kWScMxpmYOyDxuTQEd/NdcIjIGHfEZENgaJHhDjrrewayWbgd7Mr1vULBCCKSyq9aHROlddkw5u0dd2RxJqX+dG/cA+3oEgx3eglG66xba047OWy1wG4zC837wvKluutTw6KyTND9ntwS04GSEQuiXe2rVY6M/Hzcrm5ENct3+8zqqsfw==</Modulus><Exponent>AQAB</Exponent></RSAKeyValue>"

    ''' <summary>
    ''' Reads the licence from the file "license" in the working directory and shows whether it
    ''' belongs to this computer in txtLicenseStatus.
    ''' </summary>
    Private Sub readLicense()
        If Not System.IO.File.Exists("license") Then
            txtLicenseStatus.Text = "No license file"
            Exit Sub
        End If

        Dim licensed As Boolean = False
        Try
            Using rsa As New RSACryptoServiceProvider()
                rsa.FromXmlString(LicensePublicKey)
                licensed = rsa.VerifyData(System.Text.Encoding.UTF8.GetBytes(System.Net.Dns.GetHostName()), "SHA256",
                                          Convert.FromBase64String(System.IO.File.ReadAllText("license").Trim()))
            End Using
        Catch ex As Exception
            ' Not Base64, not a signature of this key's size, or unreadable.
            licensed = False
        End Try

        If licensed Then
            txtLicenseStatus.Text = "Licensed"
        Else
            txtLicenseStatus.Text = "Not licensed"
        End If
    End Sub
End Class
