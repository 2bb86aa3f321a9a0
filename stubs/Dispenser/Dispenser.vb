' Stand-in for a device: one dispenser with its tool, as the Manager polls it. It listens on TCP
' port 4000 of the address given, answers each "I" with a status message built from its own state
' (each answer advances its counts) and pushes error messages for codes given on the command line
' or typed on standard input, one number a line. Queued codes are sent as soon as a program is
' connected. One connection at a time; a new connection replaces the old one.
'
' Usage: mono Dispenser.exe address [serial [toolserial [errorcode]]]
'   e.g. mono Dispenser.exe 127.0.0.2 1234567 7654321 4
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Dispenser

    ' The device's state.
    Dim serial As String = "1234567"
    Dim toolSerial As String = "7654321"
    Dim revision As String = "V2.10"
    Dim cycles As Integer = 52000
    Dim attempts As Integer = 52310
    Dim toolCount As Integer = 1500
    Dim toolAttempts As Integer = 1510
    Dim dispenserErrors As Integer
    Dim detentErrors As Integer
    Dim hoseJams As Integer
    Dim linePressure As Integer = 90
    Dim regulatorPressure As Integer = 65
    Dim motorCurrent As Integer = 120
    Dim sensorValue As Integer = 3

    ' Error codes waiting to be sent; filled by Main and the input thread.
    Dim pending As New Queue(Of Integer)

    ' Texts of codes 1 to 21, as the Manager's mail settings name them.
    Dim errorTexts() As String = {"Tie stuck in exit sensor", "Out of ties or tie in dispenser or tie in hose", _
        "Tie stuck in tool sensor", "Dispenser jam or Jaw Sensor error", "Tie in tool", "Blocked or dirty tool sensor", _
        "Blocked or dirty exit sensor", "Detent Sensor blocked or dirty", "System error #1", "Dispenser jam", _
        "Dispenser jam", "Dispenser jam", "Dispenser jam", "System error #2", "Check for low air pressure", _
        "Check for high air pressure", "Internal regulator set low", "Internal regulator set high", "Blocked hose", _
        "No exit sensor seen", "Cover is open"}

    Sub Main(ByVal args() As String)
        If args.Length = 0 Then
            Console.Error.WriteLine("Usage: Dispenser.exe address [serial [toolserial [errorcode]]]")
            Environment.Exit(2)
        End If
        If args.Length > 1 Then serial = args(1)
        If args.Length > 2 Then toolSerial = args(2)
        If args.Length > 3 Then pending.Enqueue(CInt(args(3)))

        Dim listener As New TcpListener(IPAddress.Parse(args(0)), 4000)
        listener.Start()
        Console.WriteLine("Dispenser " & serial & " with tool " & toolSerial & " listening on " & args(0) & ":4000")
        Dim input As New Thread(AddressOf ReadCodes)
        input.IsBackground = True
        input.Start()

        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Console.WriteLine("Connected from " & client.Client.RemoteEndPoint.ToString())
            Serve(client, listener)
            client.Close()
            Console.WriteLine("Disconnected")
        Loop
    End Sub

    ' Reads error codes typed on standard input until it ends.
    Sub ReadCodes()
        Dim line As String = Console.ReadLine()
        Do While line IsNot Nothing
            Dim code As Integer
            If Integer.TryParse(line.Trim(), code) Then
                SyncLock pending
                    pending.Enqueue(code)
                End SyncLock
            End If
            line = Console.ReadLine()
        Loop
    End Sub

    ' Answers requests and sends queued errors until the program closes the link or a new
    ' connection is waiting.
    Sub Serve(ByVal client As TcpClient, ByVal listener As TcpListener)
        Dim stream As NetworkStream = client.GetStream()
        Dim buf(1023) As Byte
        Try
            Do
                SyncLock pending
                    Do While pending.Count > 0
                        Send(stream, ErrorMessage(pending.Dequeue()))
                    Loop
                End SyncLock
                If client.Client.Poll(100000, SelectMode.SelectRead) Then
                    Dim n As Integer = stream.Read(buf, 0, buf.Length)
                    If n = 0 Then Return
                    For i As Integer = 0 To n - 1
                        If buf(i) = AscW("I"c) Then Send(stream, StatusMessage())
                    Next
                ElseIf listener.Pending() Then
                    Return
                End If
            Loop
        Catch ex As IOException
        End Try
    End Sub

    Sub Send(ByVal stream As NetworkStream, ByVal message As String)
        Dim bytes() As Byte = Encoding.ASCII.GetBytes(message)
        stream.Write(bytes, 0, bytes.Length)
        Console.WriteLine("Sent " & message)
    End Sub

    ' The tool's unique ID, derived from its serial.
    Function UniqueId() As Long
        Return 1000000000 + CLng(Val(toolSerial))
    End Function

    ' Status: a double quote, 18 fields separated by backslashes, then "<". Fields 5, 10, 12 and
    ' 13 are unused by the Manager and sent as 0.
    Function StatusMessage() As String
        cycles += 1
        attempts += 1
        toolCount += 1
        toolAttempts += 1
        Dim fields() As Object = {serial, cycles, revision, toolSerial, toolCount, 0, attempts, dispenserErrors, _
            detentErrors, hoseJams, 0, toolAttempts, 0, 0, linePressure, regulatorPressure, UniqueId(), "Dispenser"}
        Return """" & String.Join("\", fields) & "<"
    End Function

    ' Error: "&", 14 fields separated by backslashes, then "<". Field 1 is unused and sent as 0.
    Function ErrorMessage(ByVal code As Integer) As String
        Dim text As String = "Error " & code
        If code >= 1 And code <= errorTexts.Length Then text = errorTexts(code - 1)
        If code = 32 Then text = "Tool requires routine maintenance"
        If code = 33 Then text = "Dispenser requires routine maintenance"
        Select Case code
            Case 4, 10 To 13
                dispenserErrors += 1
            Case 8
                detentErrors += 1
            Case 19
                hoseJams += 1
        End Select
        Dim fields() As Object = {code, 0, text, cycles, toolSerial, serial, toolCount, attempts, toolAttempts, _
            motorCurrent, linePressure, regulatorPressure, sensorValue, UniqueId()}
        Return "&" & String.Join("\", fields) & "<"
    End Function

End Module
