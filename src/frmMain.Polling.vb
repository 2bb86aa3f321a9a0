Option Strict Off
Option Explicit On
Imports System.Timers
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Elapsed handler that makes one pass over dtDiscover and then re-arms the timer; a per-row
	''' Try swallows one device's errors so the remaining rows are still polled.
	''' </summary>
	Private Sub TimerPort_Tick(ByVal sender As Object, ByVal e As ElapsedEventArgs) Handles TimerPort.Elapsed
		
		' Disabling first keeps Elapsed from firing again while a slow pass of pings, reconnects
		' or closes is still running; re-enabling sits after the outer Catch, so polling always
		' resumes.
		TimerPort.Enabled = False
		Try
			Dim row As DataRow
			For Each row In dtDiscover.Rows
				If row.Item("Enabled") = 1 Then
					Dim comport As Integer = row.Item("COM")
					Try
                        Counter(comport) += 1
                        ' Example: a healthy device sees Counter go from 1 to 29 with reads only
                        ' and is pinged on tick 30; after one failure BadCounter is 1, so it is
                        ' pinged every tick until a ping succeeds or the count reaches 4.
                        If Counter(comport) >= 30 Or BadCounter(comport) <> 0 Then
                            Counter(comport) = 0
                            Dim p As New nsoftware.IPWorks.Ping
                            Try
                                ' A failed ping is recognised only by PingHost throwing, which
                                ' sends control to the Catch that counts failures.
                                p.Timeout = 1
                                p.PingHost(row.Item("IPAddress"))
                                ' Reaching this line means the host answered, so the failure
                                ' streak ends.
                                BadCounter(comport) = 0
                                If ModeOfComm = 1 Then
                                    If Not VCom(comport).IsOpen Then
                                        ' Opens the serial port numbered by the COM value at 9600
                                        ' baud, 8 data bits, no parity, one stop bit and a 4096
                                        ' buffer.
                                        VCom(comport).Open(comport, 9600, 8, Rs232.DataParity.Parity_None, Rs232.DataStopBit.StopBit_1, 4096)
                                    End If
                                    If VCom(comport).IsOpen Then
                                        Try
                                            ' Reads one byte at a time until Read returns -1 and
                                            ' passes each byte to WriteMessage as a character; any
                                            ' read error just ends the drain for this tick.
                                            Do While VCom(comport).Read(1) <> -1
                                                WriteMessage(Chr(VCom(comport).InputStream(0)), False, comport)
                                            Loop
                                        Catch
                                        End Try
                                    End If
                                ElseIf ModeOfComm = 2 Then
                                    ' Reconnects unless State is sckConnected, and reads only if
                                    ' State is sckConnected after that attempt.
                                    If Not VCom(comport).State = sckConnected Then
                                        SetupConnection(row.Item("IPAddress"), comport)
                                        bConnect_Click(comport)
                                    End If
                                    If VCom(comport).State = sckConnected Then
                                        Try
                                            WinsockConnection_DataArrival(comport)
                                        Catch
                                        End Try
                                    End If
                                Else
                                    Try
                                        ' If reading isconnected itself throws, the Catch still
                                        ' tries to open the client.
                                        If Not VCom(comport).isconnected = True Then OpenClient(row.Item("IPAddress"), comport)
                                    Catch
                                        Try
                                            OpenClient(row.Item("IPAddress"), comport)
                                        Catch
                                        End Try
                                    End Try
                                    Try
                                        If VCom(comport).isconnected = True Then GetInfoClient(comport)
                                    Catch
                                    End Try
                                End If
                            Catch
                                BadCounter(comport) += 1
                                ' Example: four failed pings on consecutive ticks close the link
                                ' and zero BadCounter, so the device returns to one ping every 30
                                ' ticks.
                                If BadCounter(comport) = 4 Then
                                    BadCounter(comport) = 0
                                    Try
                                        If ModeOfComm = 1 Then
                                            If VCom(comport).isopen Then
                                                ' The window is filled and shown only if it is not
                                                ' already visible; Refresh paints it before the
                                                ' close call, and it is hidden again afterwards.
                                                If statwin.Visible = False Then
                                                    statwin.Label1.Text = "Closing port " & comport.ToString & "."
                                                    statwin.Visible = True
                                                    statwin.Refresh()
                                                End If
                                                VCom(comport).close()
                                                statwin.Visible = False
                                            End If
                                        ElseIf ModeOfComm = 2 Then
                                            If Not VCom(comport).State = sckClosed Then
                                                If statwin.Visible = False Then
                                                    statwin.Label1.Text = "Closing connection to " + row.Item("IPAddress") + "."
                                                    statwin.Visible = True
                                                    statwin.Refresh()
                                                End If
                                                VCom(comport).Close()
                                                statwin.Visible = False
                                            End If
                                        Else
                                            ' Not applies after the comparison, so this branch
                                            ' closes only when isconnected is not False.
                                            If Not VCom(comport).isconnected = False Then
                                                Try
                                                    If statwin.Visible = False Then
                                                        statwin.Label1.Text = "Closing connection to " + row.Item("IPAddress") + "."
                                                        statwin.Visible = True
                                                        statwin.Refresh()
                                                    End If
                                                    CloseClient(comport)
                                                    statwin.Visible = False
                                                Catch
                                                End Try
                                            End If
                                        End If
                                    Catch
                                    End Try
                                End If
                            Finally
                                ' The Ping object is disposed whether the ping succeeded or
                                ' failed.
                                p.Dispose()
                            End Try
                        Else
                            ' Between pings, each mode only reads from links that are already open
                            ' or connected; nothing is reopened here.
                            If ModeOfComm = 1 Then
                                If VCom(comport).IsOpen Then
                                    Try
                                        Do While VCom(comport).Read(1) <> -1
                                            WriteMessage(Chr(VCom(comport).InputStream(0)), False, comport)
                                        Loop
                                    Catch
                                    End Try
                                End If
                            ElseIf ModeOfComm = 2 Then
                                Try
                                    If VCom(comport).State = sckConnected Then
                                        WinsockConnection_DataArrival(comport)
                                    End If
                                Catch
                                End Try
                            Else
                                Try
                                    If VCom(comport).isconnected = True Then GetInfoClient(comport)
                                Catch
                                End Try
                            End If
                        End If
                    Catch ex As Exception
                    End Try
				End If
			Next row
		Catch EX1 As Exception
		End Try
		TimerPort.Enabled = True
	End Sub
	
	
    ''' <summary>
    ''' Returns True only if the port opens at 115200 baud and closes again without an exception,
    ''' and False on any exception.
    ''' </summary>
    Private Function IsPortAvailable(ByVal ComPort As Integer) As Boolean

        Try
            VCom(ComPort).Open(ComPort, 115200, 8, Rs232.DataParity.Parity_None, Rs232.DataStopBit.StopBit_1, 4096)
            VCom(ComPort).Close()
            IsPortAvailable = True
        Catch
            IsPortAvailable = False
        End Try
    End Function

    ''' <summary>
    ''' Appends the text to the device's buffer, optionally adds CRLF, then calls parseincoming for
    ''' that device; during byte-by-byte reads the parser therefore runs once per character, and
    ''' errors are swallowed.
    ''' </summary>
    Private Sub WriteMessage(ByVal message As String, ByVal linefeed As Boolean, ByVal comport As Integer)
        Try
            incomingdata(comport) = incomingdata(comport) & message
            If linefeed = True Then incomingdata(comport) = incomingdata(comport) & vbCrLf
            parseincoming(comport)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' TreeNode subclass that carries a string ID, kept in panelid, alongside the usual node data.
    ''' </summary>
    Class MyTreeNode
        Inherits TreeNode
        Private panelid As String
        Public Sub New()
            MyBase.New()
        End Sub
        Public Property ID() As String
            Get
                ID = panelid
            End Get
            Set(ByVal value As String)
                panelid = value
            End Set
        End Property

    End Class

End Class
