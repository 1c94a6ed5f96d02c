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
End Class
