' Stand-in for the Smtp component of the nsoftware IPWorks library. It holds only the members the
' program calls (the frmMain designer settings and sendmessage/Timer2 in frmMain.EmailAndTcp.vb)
' and does the mailing through System.Net.Mail.SmtpClient, to MailServer on port 25.
Imports System.ComponentModel
Imports System.Net.Mail
Imports System.Net.Sockets

Namespace nsoftware.IPWorks

    Public Enum SmtpAuthMechanisms
        amUserPassword
    End Enum

    Public Enum SmtpFirewallTypes
        fwNone
    End Enum

    Public Enum SmtpImportances
        epiUnspecified
    End Enum

    Public Enum SmtpPriorities
        epUnspecified
    End Enum

    Public Enum SmtpSensitivities
        esUnspecified
    End Enum

    Public Class Smtp
        Inherits Component

        ' Nothing while no session is open.
        Private client As SmtpClient

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property About As String
        Public Property AuthMechanism As SmtpAuthMechanisms
        Public Property FirewallPort As Integer
        Public Property FirewallType As SmtpFirewallTypes
        Public Property Importance As SmtpImportances
        Public Property Priority As SmtpPriorities
        Public Property Sensitivity As SmtpSensitivities
        ' Seconds allowed for connecting and for each send.
        Public Property Timeout As Integer
        Public Property MailServer As String
        Public Property From As String
        ' SendTo, Cc and BCc take comma-separated addresses.
        Public Property SendTo As String
        Public Property Cc As String
        Public Property BCc As String
        Public Property Subject As String
        Public Property MessageText As String

        Public ReadOnly Property Connected As Boolean
            Get
                Return client IsNot Nothing
            End Get
        End Property

        ' Throws unless MailServer accepts a connection on port 25 within Timeout.
        Public Sub Connect()
            Using probe As New TcpClient()
                If Not probe.ConnectAsync(MailServer, 25).Wait(Timeout * 1000) Then
                    Throw New TimeoutException("No answer from " & MailServer & " on port 25.")
                End If
            End Using
            client = New SmtpClient(MailServer, 25)
            client.Timeout = Timeout * 1000
        End Sub

        ' Throws when the server refuses the mail or cannot be reached.
        Public Sub Send()
            Using message As New MailMessage()
                message.From = New MailAddress(From)
                If SendTo <> "" Then message.To.Add(SendTo)
                If Cc <> "" Then message.CC.Add(Cc)
                If BCc <> "" Then message.Bcc.Add(BCc)
                message.Subject = Subject
                message.Body = MessageText
                client.Send(message)
            End Using
        End Sub

        Public Sub Disconnect()
            client.Dispose()
            client = Nothing
        End Sub

        Public Sub DoEvents()
            System.Windows.Forms.Application.DoEvents()
        End Sub

    End Class

End Namespace
