' Stand-in for the Ping component of the nsoftware IPWorks library, with only the members the
' program calls (frmMain.DeviceUpdates.vb requestinfo, frmMain.Polling.vb TimerPort_Tick). It
' pings through System.Net.NetworkInformation.Ping.
Imports System.Net.NetworkInformation

Namespace nsoftware.IPWorks

    Public Class Ping
        Implements IDisposable

        Private pinger As New System.Net.NetworkInformation.Ping

        ' Seconds to wait for the reply.
        Public Property Timeout As Integer

        ' Returns only when the host replies within Timeout; throws otherwise.
        Public Sub PingHost(ByVal host As String)
            Dim reply As PingReply = pinger.Send(host, Timeout * 1000)
            If reply.Status <> IPStatus.Success Then
                Throw New PingException("No reply from " & host & ": " & reply.Status.ToString() & ".")
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            pinger.Dispose()
        End Sub

    End Class

End Namespace
