Imports System.IO.Ports

''' <summary>
''' The serial link to one dispenser (ModeOfComm 1), handing on to SerialPort. Read never blocks:
''' it returns -1 when nothing has arrived, otherwise the byte count now in InputStream.
''' </summary>
Public Class Rs232

    Public Enum DataParity
        Parity_None = Parity.None
    End Enum

    Public Enum DataStopBit
        StopBit_1 = StopBits.One
    End Enum

    Private port As SerialPort
    Private buffer As Byte()

    ''' <summary>
    ''' Opens port n as COMn, or as /dev/ttyS(n-1) on Unix.
    ''' </summary>
    Public Sub Open(ByVal portNumber As Integer, ByVal baudRate As Integer, ByVal dataBits As Integer, _
                    ByVal parity As DataParity, ByVal stopBit As DataStopBit, ByVal bufferSize As Integer)
        Dim name As String = "COM" & portNumber
        If Environment.OSVersion.Platform = PlatformID.Unix Then name = "/dev/ttyS" & (portNumber - 1)
        port = New SerialPort(name, baudRate, parity, dataBits, stopBit)
        port.ReadBufferSize = bufferSize
        port.Open()
    End Sub

    Public ReadOnly Property IsOpen() As Boolean
        Get
            Return port IsNot Nothing AndAlso port.IsOpen
        End Get
    End Property

    Public Sub Write(ByVal data As Byte())
        port.Write(data, 0, data.Length)
    End Sub

    Public Function Read(ByVal count As Integer) As Integer
        Dim available As Integer = Math.Min(count, port.BytesToRead)
        If available = 0 Then Return -1
        buffer = New Byte(available - 1) {}
        Return port.Read(buffer, 0, available)
    End Function

    Public ReadOnly Property InputStream() As Byte()
        Get
            Return buffer
        End Get
    End Property

    Public Sub Close()
        port.Close()
    End Sub

End Class
