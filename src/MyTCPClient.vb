Imports System.Net.Sockets

''' <summary>
''' The TCP link to one dispenser (ModeOfComm 0), kept in VCom by OpenClient. Creating it connects
''' to the device and throws SocketException when that fails.
''' </summary>
Public Class MyTCPClient
    Inherits TcpClient

    Public Sub New(ByVal host As String, ByVal port As Integer)
        MyBase.New(host, port)
    End Sub

    ''' <summary>
    ''' False once the link is closed or has dropped. Connected alone stays True after the device
    ''' closes its end, so a socket that polls readable with nothing to read counts as dropped.
    ''' </summary>
    Public ReadOnly Property isconnected() As Boolean
        Get
            If Client Is Nothing OrElse Not Client.Connected Then Return False
            Return Not (Client.Poll(0, SelectMode.SelectRead) And Client.Available = 0)
        End Get
    End Property

    Public ReadOnly Property isactive() As Boolean
        Get
            Return Active
        End Get
    End Property

End Class
