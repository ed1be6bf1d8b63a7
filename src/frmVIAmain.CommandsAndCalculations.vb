Option Strict Off
Option Explicit On
Imports Steema.TeeChart

Partial Public Class frmVIAmain
    Inherits System.Windows.Forms.Form

    Private Sub frmVIAmain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'defaults as the COM Port Utilities tab shows them
        ComPort = 1
        BaudRate = 57600
        BravoPort = New Rs232

        'the setup record holds S, F, W, D and 28 "A" fields; the plot arrays reach the 201 points
        'that PlotMemory reads at most
        ReDim Avalues(27)
        ReDim OriginalS100CommandString(31)
        ReDim OriginalS100CommandStringValues(31)
        BravoDataArray = New String() {"*"}
        ReDim Freq(201)
        ReDim SFinalArray(201) : ReDim ZFinalArray(201) : ReDim XFinalArray(201) : ReDim RFinalArray(201)
        ReDim AngleArray(201) : ReDim ReturnLossArray(201) : ReDim GammaMagArray(201) : ReDim GammaAngArray(201)
        ReDim LgainArray(201) : ReDim PgainArray(201) : ReDim LinearGainArray(201)
        ReDim PhaseAngleGainArray(201) : ReDim GainLogArray(201) : ReDim GroupDelayArray(201)
        ReDim XfilteredFinalArray(201)

        SearchForUnit()
    End Sub

    ''' <summary>
    ''' Sends one command to the unit on ComPort and stores its reply, up to and including the
    ''' closing "*", in BravoDataArray one character per element. A failed exchange leaves a bare
    ''' "*" there.
    ''' </summary>
    Private Sub SendReceiveData(ByVal Command As String)
        Dim Reply As String = ""

        Try
            BravoPort.Open(ComPort, BaudRate, 8, Rs232.DataParity.Parity_None, Rs232.DataStopBit.StopBit_1, 4096)
            BravoPort.Write(Command)
            While Not Reply.EndsWith("*")
                BravoPort.Read(4096)
                Reply = Reply & System.Text.Encoding.ASCII.GetString(BravoPort.InputStream)
            End While
            BravoPort.Close()
        Catch ee As Exception
            Reply = "*"
            BravoPort.ClearInputBuffer()
            BravoPort.Close()
        End Try

        BravoDataArray = Array.ConvertAll(Reply.ToCharArray(), Function(c) CStr(c))
    End Sub

    ''' <summary>
    ''' Keeps a command that changes the setup at its place in the setup record: S 0, F 1, W 2,
    ''' D 3, the "A" fields from 4.
    ''' </summary>
    Private Sub CommandSet(ByVal Command As String, ByVal Index As Integer)
        OriginalS100CommandStringValues(Index) = Command
    End Sub

    Private Sub GetCurrentSetupDataFromBravo()
        SendReceiveData("S100")
        GetMemoryDataFromBravo()
        txtZzeroInfo.Text = Zzero
        txtNumberofPointsInfo.Text = CStr(SweepPoints)
    End Sub

    ''' <summary>Sends a setup command with its value and reads the setup back.</summary>
    Private Sub SendSetting(ByVal Command As String, ByVal Index As Integer)
        CommandSet(Command, Index)
        SendReceiveData(Command)
        btnPoll_Click(btnPoll, EventArgs.Empty)
    End Sub

    Private Sub btnFc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFc.Click
        'typed in kHz, sent in Hz
        SendSetting("F" & CStr(CLng(CDbl(txtFc.Text) * 1000)), 1)
    End Sub

    Private Sub btnWidth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWidth.Click
        SendSetting("W" & CStr(CLng(CDbl(txtW.Text) * 1000)), 2)
    End Sub

    Private Sub btnZzero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZzero.Click
        SendSetting("Z" & CStr(CInt(txtZzero.Text)), 22)
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtStatus.Clear()
    End Sub

    Private Sub btnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAll.Click
        GetCurrentSetupDataFromBravo()
        btnDrawS.Enabled = True
    End Sub

    Private Sub btnDrawS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrawS.Click
        PlotMemory()
    End Sub

    ''' <summary>
    ''' Real-time data of a plot window: the unit's current trace redrawn in it; False when it
    ''' could not be read.
    ''' </summary>
    Friend Function PlotCurrentTrace(ByVal Window As frmDrawS) As Boolean
        GetCurrentSetupDataFromBravo()
        Return PlotMemory(Window)
    End Function

    Private Sub btnDrawArchives_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrawArchives.Click
        Dim Arch As New frmDrawArch

        Arch.Show()
    End Sub

    ''' <summary>
    ''' Impedance, reflection, SWR and return loss of the points PlotLow..PlotHigh from
    ''' RFinalArray and XFinalArray (ohms) against Zzero.
    ''' </summary>
    Private Sub CalcAll()
        Dim i As Integer
        Dim Zo As Single = CSng(Zzero)

        For i = PlotLow To PlotHigh
            ZFinalArray(i) = CSng(Math.Sqrt(RFinalArray(i) ^ 2 + XFinalArray(i) ^ 2))
            AngleArray(i) = CSng(Math.Atan2(XFinalArray(i), RFinalArray(i)) * 180 / Math.PI)
            'reflection coefficient (Z - Zo) / (Z + Zo)
            GammaMagArray(i) = CSng(Math.Sqrt(((RFinalArray(i) - Zo) ^ 2 + XFinalArray(i) ^ 2) / ((RFinalArray(i) + Zo) ^ 2 + XFinalArray(i) ^ 2)))
            GammaAngArray(i) = CSng((Math.Atan2(XFinalArray(i), RFinalArray(i) - Zo) - Math.Atan2(XFinalArray(i), RFinalArray(i) + Zo)) * 180 / Math.PI)
            SFinalArray(i) = (1 + GammaMagArray(i)) / (1 - GammaMagArray(i))
            ReturnLossArray(i) = CSng(-20 * Math.Log10(GammaMagArray(i)))
        Next i
    End Sub

    ''' <summary>
    ''' Linear gain, gain phase, log gain and group delay (ns) of the points PlotLow..PlotHigh from
    ''' LgainArray (dB) and PgainArray (degrees); the group delay takes the phase slope over Freq.
    ''' </summary>
    Private Sub CalcAllGains()
        Dim i, j As Integer

        For i = PlotLow To PlotHigh
            LinearGainArray(i) = CSng(10 ^ (LgainArray(i) / 20))
            PhaseAngleGainArray(i) = PgainArray(i)
            GainLogArray(i) = LgainArray(i)
            'slope to the next point, to the one before at the top end
            j = If(i < PlotHigh, i, i - 1)
            GroupDelayArray(i) = -(PgainArray(j + 1) - PgainArray(j)) / 360 / (Freq(j + 1) - Freq(j)) * 1000
        Next i
    End Sub

    ''' <summary>
    ''' Fills each series of a chart window (frmDrawS or frmDrawArch) with (Freq, value) for the
    ''' points PlotLow..PlotHigh, the gain series only in mode "R-X & G-P", and its header with
    ''' ChartTitle.
    ''' </summary>
    Public Shared Sub PlotCurves(ByVal Window As Form, ByVal Freq() As Single, ByVal PlotLow As Integer, ByVal PlotHigh As Integer, ByVal GlobalDataMode As String, ByVal XFinalArray() As Single, ByVal RFinalArray() As Single, ByVal ZFinalArray() As Single, ByVal AngleArray() As Single, ByVal GammaMagArray() As Single, ByVal GammaAngArray() As Single, ByVal SFinalArray() As Single, ByVal ReturnLossArray() As Single, ByVal LinearGainArray() As Single, ByVal PhaseAngleGainArray() As Single, ByVal GainLogArray() As Single, ByVal GroupDelayArray() As Single)
        Dim Chart As TChart = Window.Controls("TChart1")
        Dim Values As New Dictionary(Of String, Single()) From {{"SWR", SFinalArray}, {"Impedance", ZFinalArray}, {"Reactance", XFinalArray}, {"Resistance", RFinalArray}, {"PhaseAngle", AngleArray}, {"ReturnLoss", ReturnLossArray}, {"GammaMag", GammaMagArray}, {"GammaAng", GammaAngArray}}
        Dim i As Integer

        If GlobalDataMode = "R-X & G-P" Then
            Values.Add("LinearGain", LinearGainArray)
            Values.Add("PhaseGain", PhaseAngleGainArray)
            Values.Add("LogGain", GainLogArray)
            Values.Add("GroupDelay", GroupDelayArray)
        End If

        For Each Curve As Styles.Series In Chart.Series
            Curve.Clear()
            If Values.ContainsKey(Curve.Title) Then
                For i = PlotLow To PlotHigh
                    Curve.Add(Freq(i), Values(Curve.Title)(i))
                Next i
            End If
        Next
        Chart.Header.Text = ChartTitle
        Chart.Invalidate()
    End Sub

    ''' <summary>
    ''' Shows the values of sweep point Index in a chart window's readout labels, and Q.
    ''' </summary>
    Public Shared Sub ShowValues(ByVal Window As Form, ByVal SystemWidth As Single, ByVal SystemFc As Single, ByVal Index As Integer, ByVal XFinalArray() As Single, ByVal RFinalArray() As Single, ByVal ZFinalArray() As Single, ByVal AngleArray() As Single, ByVal GammaMagArray() As Single, ByVal GammaAngArray() As Single, ByVal SFinalArray() As Single, ByVal ReturnLossArray() As Single, ByVal LinearGainArray() As Single, ByVal PhaseAngleGainArray() As Single, ByVal GainLogArray() As Single, ByVal GroupDelayArray() As Single, ByVal Q As Single)
        Dim Readouts As New Dictionary(Of String, Single()) From {{"lblZ", ZFinalArray}, {"lblA", AngleArray}, {"lblR", RFinalArray}, {"lblX", XFinalArray}, {"lblVSW", SFinalArray}, {"lblRL", ReturnLossArray}, {"lblGammaM", GammaMagArray}, {"lblGammaA", GammaAngArray}, {"lblLGain", LinearGainArray}, {"lblAngleGain", PhaseAngleGainArray}, {"lblLogGain", GainLogArray}, {"lblGD", GroupDelayArray}}

        Dim Points As Integer = ChartWindow.Plot(Window.Controls("TChart1"), "SWR").Count

        'the point's frequency in kHz
        Window.Controls.Find("lblFc", True)(0).Text = Format((SystemFc - SystemWidth / 2 + Index * SystemWidth / (Points - 1)) * 1000, "0.000")

        For Each Readout As KeyValuePair(Of String, Single()) In Readouts
            For Each Found As Control In Window.Controls.Find(Readout.Key, True)
                Found.Text = Format(Readout.Value(Index), "0.000")
            Next
        Next
        Window.Controls.Find("lblQ", True)(0).Text = Format(Q, "0.0")
    End Sub

End Class
