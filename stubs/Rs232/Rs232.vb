' Stand-in for the outside serial-port class Rs232 that frmVIAmain calls, written from its callers.
' There is no serial hardware here: line COMn is a TCP connection to the host:port that the
' environment variable RS232_COM<n> names. Where it is unset or nothing answers there, that port
' does not exist and Open throws, as on a PC without it.
Imports System.IO
Imports System.Net.Sockets

Public Class Rs232
    Public Enum DataParity
        Parity_None
        Parity_Odd
        Parity_Even
        Parity_Mark
    End Enum

    Public Enum DataStopBit
        StopBit_1 = 1
        StopBit_2
    End Enum

    ''' <summary>How long Read waits for the first byte before it gives up.</summary>
    Public Const ReadTimeout As Integer = 2000

    Private mClient As TcpClient
    Private mInput As Byte() = New Byte() {}

    ''' <summary>The bytes of the last Read.</summary>
    Public ReadOnly Property InputStream() As Byte()
        Get
            Return mInput
        End Get
    End Property

    Private ReadOnly Property IsOpen() As Boolean
        Get
            Return mClient IsNot Nothing
        End Get
    End Property

    ''' <summary>Opens line COMn; the speed and framing settings have no meaning on this link.</summary>
    Public Sub Open(ByVal port As Integer, ByVal baudRate As Integer, ByVal dataBit As Integer, ByVal parity As DataParity, ByVal stopBit As DataStopBit, ByVal bufferSize As Integer)
        If IsOpen Then Throw New IOException("COM" & port & " is already open")
        Dim address As String = Environment.GetEnvironmentVariable("RS232_COM" & port)
        If String.IsNullOrEmpty(address) Then Throw New IOException("COM" & port & " does not exist")
        Dim parts As String() = address.Split(":"c)
        Dim client As New TcpClient()
        Try
            client.Connect(parts(0), CInt(parts(1)))
        Catch ex As SocketException
            client.Close()
            Throw New IOException("COM" & port & " does not answer", ex)
        End Try
        client.NoDelay = True
        client.GetStream().ReadTimeout = ReadTimeout
        mClient = client
    End Sub

    Public Sub Close()
        If mClient IsNot Nothing Then mClient.Close()
        mClient = Nothing
    End Sub

    Public Sub Write(ByVal text As String)
        Write(System.Text.Encoding.ASCII.GetBytes(text))
    End Sub

    Public Sub Write(ByVal data As Byte())
        If Not IsOpen Then Throw New IOException("The port is not open")
        mClient.GetStream().Write(data, 0, data.Length)
    End Sub

    ''' <summary>
    ''' Reads up to count bytes into InputStream, at least one: waits ReadTimeout for it and throws
    ''' when nothing came. Returns the number read.
    ''' </summary>
    Public Function Read(ByVal count As Integer) As Integer
        If Not IsOpen Then Throw New IOException("The port is not open")
        Dim buffer(count - 1) As Byte
        Dim got As Integer
        Try
            got = mClient.GetStream().Read(buffer, 0, count)
        Catch ex As IOException
            Throw New IOException("Read timed out", ex)
        End Try
        If got = 0 Then Throw New IOException("The line was closed")
        ReDim Preserve buffer(got - 1)
        mInput = buffer
        Return got
    End Function

    ''' <summary>Drops whatever is waiting on the line and the last bytes read.</summary>
    Public Sub ClearInputBuffer()
        mInput = New Byte() {}
        If Not IsOpen Then Return
        Dim stream As NetworkStream = mClient.GetStream()
        Dim scrap(4095) As Byte
        While stream.DataAvailable
            stream.Read(scrap, 0, scrap.Length)
        End While
    End Sub
End Class
