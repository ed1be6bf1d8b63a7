' Stand-in for the analyzer itself (the unit): it listens on a loopback port and answers the
' program's serial commands as shared/unit-protocol.md says, computing each reply from its model
' and state when it is asked. The model is a series R-L-C load with resistance R, resonance F0 and
' quality factor Q: X = R * Q * (f / F0 - F0 / f); in data mode 105 the gain and phase are those of
' the load in series between two Zo ports, S21 = 2 Zo / (2 Zo + Z).
Imports System.Net
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text
Imports System.Threading

Public Class UnitStandIn
    ''' <summary>One setup of the unit: what a setup record carries apart from the trace.</summary>
    Public Class Setup
        Public Fc As Long 'Hz
        Public Width As Long 'Hz
        Public Mode As Integer = 101
        Public Zo As Integer = 50
        Public Title As String = "unit"
        Public SweepPoints As Integer = 100
        Public LowerValid As Integer = 0 'raw index of the first sweep point; the raw points before it lie below the band
        Public PlotLow As Integer = 0
        Public PlotHigh As Integer = 100

        Public Function Copy() As Setup
            Return DirectCast(MemberwiseClone(), Setup)
        End Function
    End Class

    Public R As Double = 5
    Public F0 As Double = 145000000.0
    Public Q As Double = 50
    Public Version As Integer = 81
    Public Probes As Integer 'presence probes ("$") heard
    Public Current As Setup
    Public ReadOnly Stored(16) As Setup 'M01..M16
    Public ReadOnly Traces(8) As Setup 'M17..M24

    Private mListener As TcpListener
    Private mThread As Thread

    Public Sub New(ByVal r As Double, ByVal f0 As Double, ByVal q As Double, ByVal version As Integer)
        Me.R = r : Me.F0 = f0 : Me.Q = q : Me.Version = version
        Dim width As Long = CLng(Math.Round(5 * f0 / q / 1000.0)) * 1000
        Current = New Setup With {.Fc = CLng(f0), .Width = width, .Mode = If(SweepsGain, 105, 101)}
        For n As Integer = 1 To 16
            Stored(n) = New Setup With {.Fc = CLng(f0) + n * 100000L, .Width = width * (1 + n Mod 4), .Mode = Current.Mode, .Title = "setup " & n}
        Next
        For n As Integer = 1 To 8
            Traces(n) = New Setup With {.Fc = CLng(f0) + (n - 1) * (width \ 20), .Width = width, .Mode = Current.Mode, .Title = "memory " & (n + 16)}
        Next
    End Sub

    Public ReadOnly Property SweepsGain() As Boolean
        Get
            Return Version = 65 Or Version = 81
        End Get
    End Property

    ''' <summary>Starts answering on 127.0.0.1:port (0 picks a free port); returns the port.</summary>
    Public Function Start(ByVal port As Integer) As Integer
        mListener = New TcpListener(IPAddress.Loopback, port)
        mListener.Start()
        mThread = New Thread(AddressOf Serve) With {.IsBackground = True}
        mThread.Start()
        Return DirectCast(mListener.LocalEndpoint, IPEndPoint).Port
    End Function

    Public Sub [Stop]()
        mListener.Stop()
    End Sub

    Private Sub Serve()
        While True
            Dim client As TcpClient
            Try
                client = mListener.AcceptTcpClient()
            Catch ex As Exception 'the listener was stopped
                Return
            End Try
            Try
                Dim stream As NetworkStream = client.GetStream()
                Dim buffer(4095) As Byte
                Dim got As Integer = stream.Read(buffer, 0, buffer.Length)
                While got > 0
                    Dim reply As Byte() = Encoding.ASCII.GetBytes(Answer(Encoding.ASCII.GetString(buffer, 0, got)))
                    stream.Write(reply, 0, reply.Length)
                    got = stream.Read(buffer, 0, buffer.Length)
                End While
            Catch ex As IO.IOException 'the program dropped the line
            Finally
                client.Close()
            End Try
        End While
    End Sub

    ''' <summary>The reply to one command, ending with "*".</summary>
    Public Function Answer(ByVal command As String) As String
        SyncLock Me
            Dim value As String = command.Substring(1)
            Select Case command.Chars(0)
                Case "S"c
                    If value = "200" Then Return VersionRecord()
                    Return SetupRecord(Current)
                Case "M"c
                    Dim n As Integer = CInt(value)
                    If n >= 17 And n <= 24 Then Return SetupRecord(Traces(n - 16))
                    If n >= 1 And n <= 16 Then Current = Stored(n).Copy()
                Case "F"c : Current.Fc = CLng(value)
                Case "W"c : Current.Width = CLng(value)
                Case "Z"c : Current.Zo = CInt(value)
                Case "$"c : Probes += 1
                Case "D"c : Current.Mode = If(SweepsGain, CInt(value), 101)
            End Select
            Return "*"
        End SyncLock
    End Function

    Private Function VersionRecord() As String
        Dim text As New StringBuilder()
        For i As Integer = 0 To 57
            text.Append(vbTab & "0")
        Next
        Return text.Append(vbTab & Version & "*").ToString()
    End Function

    ''' <summary>The load's impedance at f Hz.</summary>
    Public Function Impedance(ByVal f As Double) As Complex
        Return New Complex(R, R * Q * (f / F0 - F0 / f))
    End Function

    Private Function SetupRecord(ByVal s As Setup) As String
        Dim a(27) As Integer
        a(0) = 1 : a(1) = 100 : a(3) = s.PlotLow : a(4) = s.PlotHigh : a(5) = s.SweepPoints : a(6) = 10 : a(8) = 1 : a(9) = 5
        a(14) = 7 : a(15) = If(SweepsGain, 8, 7) : a(18) = s.Zo : a(25) = s.LowerValid : a(26) = s.LowerValid + s.SweepPoints
        Dim text As New StringBuilder("S100F" & s.Fc & "W" & s.Width & "D" & s.Mode)
        For i As Integer = 0 To 26
            text.Append("A" & a(i))
        Next
        text.Append("A" & s.Title & "#")
        Dim z(s.LowerValid + s.SweepPoints) As Complex
        For i As Integer = 0 To z.Length - 1
            z(i) = Impedance(s.Fc - s.Width / 2 + (i - s.LowerValid) * s.Width / s.SweepPoints)
        Next
        For Each v As Complex In z
            text.Append("X" & Math.Round(v.Imaginary * 10))
        Next
        For Each v As Complex In z
            text.Append("R" & Math.Round(v.Real * 10))
        Next
        If s.Mode = 105 Then
            Dim s21 As Complex() = Array.ConvertAll(z, Function(v) 2 * s.Zo / (2 * s.Zo + v))
            For Each v As Complex In s21
                text.Append("G" & Math.Round(20 * Math.Log10(v.Magnitude) * 10000))
            Next
            For Each v As Complex In s21
                text.Append("P" & Math.Round(v.Phase * 180 / Math.PI * 10000))
            Next
        End If
        Return text.Append("*").ToString()
    End Function
End Class
