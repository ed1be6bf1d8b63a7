Option Strict Off
Option Explicit On
Partial Public Class frmVIAmain
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtWidth As System.Windows.Forms.TextBox
    Friend WithEvents btnAll As System.Windows.Forms.Button
    Friend WithEvents btnDrawS As System.Windows.Forms.Button
    Friend WithEvents cmbComPort As System.Windows.Forms.ComboBox
    Friend WithEvents cmbBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents cmbGain As System.Windows.Forms.ComboBox
    Friend WithEvents btnPoll As System.Windows.Forms.Button
    Friend WithEvents txtFcInfo As System.Windows.Forms.TextBox
    Friend WithEvents txtUnitType As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Port number as used by BravoPort.Open, where 1 is COM1.
    ''' </summary>
    Public Shared ComPort As Integer
    Public Shared BaudRate As Integer
    Public Shared UnitOnFlag As Boolean
    Public Shared realFc As String 'for storing the read or constructed FC
    Public Shared realWidth As String 'for storing the read or constructed Fw
    Public Shared DataFormat As String 'used when requested the instrument data modes, R/X, G/P or Y reflective..
    ''' <summary>
    ''' Set only by calcQ; 0 means no valid corners were found.
    ''' </summary>
    Public Shared Q As Single 'Q value for any Y axis Q value point
    ''' <summary>
    ''' In MHz; calcQ divides it by SweepPoints to get the frequency step.
    ''' </summary>
    Public Shared SystemWidth As Single 'System width in MHz
    Public Shared SystemFc As Single 'System center frequency in MHz
    Public Shared GlobalDataMode As String 'read or set value
    Public Shared InstrumentMode As String 'instrument operational states
    Public Shared MemMax As Integer 'Normally 100 for the display axis on the Bravo
    Public Shared PlotLow As Integer 'location of length low index value within Bravo Display (normally 0)
    Public Shared PlotHigh As Integer 'location of length index value within Bravo Display
    Public Shared SweepPoints As Integer 'read or set value
    Public Shared AutoPowerShutOff As String 'read or set value
    Public Shared BackLightIntensity As String 'read or set value
    Public Shared BackLightTimer As String 'read or set value
    Public Shared LeftPlotType As String 'value form the S-parameter, normally a 7 in S11, S10, S01, S00 the 7 means S11 only
    Public Shared RightPlotType As String 'value form the S-parameter, normally a 7 in S11, S10, S01, S00 the 7 means S11 only
    Public Shared Zzero As String 'Normally 50 ohms, used as reference for phase loads
    Public Shared LowerValidDataIndex As Integer 'value of lower index marker from the Bravo setup string
    Public Shared UpperValidDataIndex As Integer 'value of upper index marker from the Bravo setup string
    Public Shared ChartTitle As String 'title for chart
    Public Shared VersionH As Integer 'Bravo 2 detection value
    Public Shared BravoPort As Rs232
    ''' <summary>
    ''' One character per element, ending with "*"; every scan in this class stops only at that
    ''' marker.
    ''' </summary>
    Public Shared BravoDataArray() As String 'for storing the setup (string from the Bravo instrument) data
    Public Shared OriginalS100CommandString() As String 'S100 command string saved when exiting the program
    Public Shared OriginalS100CommandStringValues() As String 'S100 command values saved when exiting the program
    Public Shared Freq() As Single
    Public Shared Avalues() As String 'Instrument A series values in strings
    Public Shared XfilteredFinalArray() As Single 'X Filtered values

    ' ----- Helper Functions ------
    Private Sub ExtractValue(ByVal CharacterToSearch As String, ByVal StringArrayToReturn() As String, ByRef aLength As Integer)
        'Passed in is the string (character) being searched for
        'Another array that will be continiousely appended to is passed in
        'Both StringArrayToReturn and BravoDataArray are filled in before execution
        Dim searchPointer, localPointer, insertDataPointer, numValueCharacters, findTitlePointer As Integer
        ' Holds at most 16 title characters; a longer title raises an exception, and the catch
        ' then replaces ChartTitle with the fallback text.
        Dim instrumentTitle(15) As String 'location for the setup or wanding instrument title
        Dim foundValues(20) As String 'the find value array used by all instrument output values
        Try

            'this collects similiar values like S110 + S100 = S11000, or the wanding F frequency
            searchPointer = 0 'the index pointer for BravoDataArray
            findTitlePointer = 0 'used as follows...finds the setup title (otherwise "Read Error") and places in global variable "ChartTitle"
            insertDataPointer = 0 'used as a location to place getnumerals (such as "S" plus numerals) data
            While BravoDataArray(searchPointer) <> "*"
                'search until the end of file is reached being either the not found "*" character or
                'the Bravo data stream runs out

                If BravoDataArray(searchPointer) = CharacterToSearch Then
                    'when located load the array until anything other than numbers or "-" characters are located
                    localPointer = searchPointer + 1
                    numValueCharacters = 0
                    While BravoDataArray(localPointer) = "-" Or IsNumeric(BravoDataArray(localPointer)) = True
                        localPointer = localPointer + 1
                        numValueCharacters = numValueCharacters + 1
                    End While

                    ' ReDim(n) gives n + 1 slots; the last stays Nothing and Join treats it as
                    ' empty. A letter with no digits after it yields an empty string.
                    ReDim foundValues(numValueCharacters) 'the array that will contain the S100 + S110 etc. values

                    'load foundValues array with the number values being extracted from BravoDataArray
                    'because always found after the letter S, F, W... etc. numbers are loaded
                    localPointer = searchPointer + 1
                    numValueCharacters = 0
                    While BravoDataArray(localPointer) = "-" Or IsNumeric(BravoDataArray(localPointer)) = True
                        foundValues(numValueCharacters) = BravoDataArray(localPointer)
                        localPointer = localPointer + 1
                        numValueCharacters = numValueCharacters + 1
                    End While

                    'Make search for 28 "A" values to find the existing plot title
                    'when the 28th "A" is found, then search for the plot (instrument)
                    'title string "#Bravo____" with deliminator characters being either
                    'the "#" symbol or the " " symbol (space)
                    If CharacterToSearch = "A" Then
                        findTitlePointer = findTitlePointer + 1 'count until all 28 "A" values are found
                    End If

                    ' The title is read only once, when the 28th "A" is reached. It copies from
                    ' the character after that "A" up to a "#" or any character ordered below a
                    ' space.
                    If findTitlePointer = 28 Then
                        localPointer = searchPointer + 1
                        numValueCharacters = 0
                        While BravoDataArray(localPointer) <> "#" And " " <= BravoDataArray(localPointer)
                            instrumentTitle(numValueCharacters) = BravoDataArray(localPointer)
                            localPointer = localPointer + 1
                            numValueCharacters = numValueCharacters + 1
                        End While
                        ChartTitle = Join(instrumentTitle, "") 'present ChartTitle with its proper values
                    End If

                    ' More matches than StringArrayToReturn can hold raises an exception, which
                    ' lands in the catch below.
                    StringArrayToReturn(insertDataPointer) = Join(foundValues, "") 'make an array of appended values to be used by the property
                    insertDataPointer = insertDataPointer + 1 'offset for the StringArrayToReturn index pointer
                End If
                searchPointer = searchPointer + 1
            End While
            aLength = insertDataPointer 'return array length

        Catch ee As Exception
            ChartTitle = "Title could not be retrieved"
        End Try

    End Sub
    Private Function IsPortAvailable(ByVal ComPort As Integer) As Boolean
        ' This function's purpose is to test if a COM port is available for use
        ' within the Bravo Vision Program
        Try
            'open the Bravo Vision Programs standard channel
            BravoPort.Open(ComPort, 115200, 8, Rs232.DataParity.Parity_None, Rs232.DataStopBit.StopBit_1, 4096)

            'by open close the standard channel if the user selects the com port where a Bravo II is connected
            'the standard channel will be closed (in the background) by identifying the bravo II active com port
            'the scope channel will be free for use
            BravoPort.Close()
            Return (True)
        Catch
            'this catches if the com port is already open by another application or used by the bravo vision scope
            Return (False)
        End Try
    End Function

    Private Function IsPortABravo(ByVal ComPort As Integer) As Boolean
        ' The purpose of this function is to identify if a Bravo is connected to a
        ' particular Com port selected by the user or by the Bravo Vision Programs search
        ' function.

        Try


            'open the Bravo Vision Programs standard channel
            BravoPort.Open(ComPort, BaudRate, 8, Rs232.DataParity.Parity_None, Rs232.DataStopBit.StopBit_1, 4096)

            'send a simple command character to the bravo unit and wait for a response
            BravoPort.Write("$") 'any text will work such as 'U'
            ' The reply is awaited for a fixed 3 seconds on the UI thread, so a search over 8
            ' ports can block for about 24 seconds. DoEvents then lets queued window messages run.
            System.Threading.Thread.Sleep(3000)
            System.Windows.Forms.Application.DoEvents()

            Try
                'if unit responds, Bravo is on this port, so close the standard channel stream
                'for a Bravo II this allows the scope channel to access the communication port
                BravoPort.Read(1)
                ' A unit is recognised only when the first byte back is "*"; any other byte or a
                ' failed read counts as no unit.
                If Chr(BravoPort.InputStream(0)) = "*" Then
                    BravoPort.ClearInputBuffer()
                    BravoPort.Close()
                    Return (True)
                Else
                    BravoPort.ClearInputBuffer()
                    BravoPort.Close()
                    Return (False)
                End If
            Catch ee As Exception
                'if no response from unit, then a Bravo is not on the selected communication port
                'close the standard channel stream
                BravoPort.ClearInputBuffer()
                BravoPort.Close()
                Return (False)
            End Try

        Catch ex As Exception
            'if any problems occur within the above functions, close the standard channel
            'stream before exiting
            BravoPort.ClearInputBuffer()
            BravoPort.Close()
            Return (False)
        End Try

    End Function
#Region " QFactor Functions "

    ''' <summary>
    ''' Returns nothing; the result is left in the shared field Q, and any exception sets Q to 0.
    ''' Reads PlotLow, PlotHigh, SweepPoints, SystemWidth and Freq, so the setup must be read before
    ''' this is called.
    ''' </summary>
    Public Function calcQ(ByRef GraphArray() As Single)
        Dim FQ As Single 'Interpolated value of the high corner
        Dim QmaxIndex As Integer 'Point found to be Qmax
        Dim QmaxValue As Single 'value found at Qmax
        Dim AverageFreqDev As Single 'average frequency deviation from Fo, center value
        Dim FQayLow As Single 'Linear interpolation line value calculated for lower frequency, 6 dB down
        Dim CurveMode As Integer 'decreasing or increasing curve around the center
        Dim ExtremeValue As Single 'value found at the Qmax point
        Dim QHigh As Integer 'index of the high corner point
        Dim QLow As Integer 'index of the low corner point
        Dim CornerLow As Integer 'state of the corner search, zero while the corners can be located
        Dim FQ6dBay As Single
        Dim index As Integer
        Dim CenterIndex As Integer
        Dim AverageFreqDevFilterOffset As Single
        Dim AverageFreqDeviation As Single
        Dim IncreasingMode As Integer
        Dim DecreasingMode As Integer

        Try

            'curve modes
            DecreasingMode = 0
            IncreasingMode = 1

            'divide by 2 to index plot midpoint
            If SweepPoints = 0 Then SweepPoints = 1
            ' CenterIndex is half the sweep, for example 100 points gives 50; the code below reads
            ' 15 points either side of it, so SweepPoints must be at least 30 and the array must
            ' reach CenterIndex + 15.
            CenterIndex = CInt(SweepPoints / 2)

            'Reset Corner Points to Normal Index Values
            CornerLow = 0

            'Make A Special initial case for when index LeftIndex is extremely high and PlotHigh is extremely low
            If PlotLow > (CenterIndex - 15) Then
                'value at index 28 less than value of PlotLow
                CornerLow = 1
            Else
                If PlotHigh < (CenterIndex + 15) Then
                    'value of index 72 greater than value of PlotHigh
                    CornerLow = 2
                End If
            End If


            'NEW calculation for QmaxIndex and AveFreqDevFilterOffset since filtered views incorrectly offset AveFreqDeviation

            'find if the center frequency drop is less than the center of the data, all tuned cavities should have this feature as Q are found on
            'the rate of change from adjacent center points, not by the actual top of the curve or the peak indexed value in "X"
            AverageFreqDevFilterOffset = GraphArray(CenterIndex - 15) - GraphArray(CenterIndex - 7) - GraphArray(CenterIndex + 7) + GraphArray(CenterIndex + 15)
            CurveMode = DecreasingMode
            QmaxValue = 32000
            If AverageFreqDevFilterOffset < 0 Then
                'manipulated due to LPF filter
                CurveMode = IncreasingMode
                QmaxValue = -32000
            End If


            'the purpose of the below code will always start looking for the QmaxIndex by starting from the plotlow value index point, since the
            'plot could have its noise spike higher than desired Q center, also plotlow and plothigh have been found to vary, especially if PV.ini
            'in the Windows operating system is missing from the startup files, do not return QmaxIndex of if data is increasing or have the possibility
            'of returning Q max index when either the PlotLow is zero which is normal but could also be zero as the case when PV.ini is not loading with
            'required PlotLow and PlotHigh values from the Bravo itself.

            For index = PlotLow To PlotHigh - 1
                If GraphArray(index) > GraphArray(index) Then
                    QmaxValue = GraphArray(index)
                    QmaxIndex = index
                End If
            Next index

            'find Peak value bounded by lower and high index marks
            If CurveMode = DecreasingMode Then
                ' For a dip, this keeps the lowest point inside PlotLow..PlotHigh. Starting from
                ' 32000 means any real reading replaces it.
                For index = PlotLow To PlotHigh
                    If QmaxValue > GraphArray(index) Then
                        QmaxValue = GraphArray(index)
                        QmaxIndex = index
                    End If
                Next index
            Else
                For index = PlotLow To PlotHigh
                    If QmaxValue < GraphArray(index) Then
                        QmaxValue = GraphArray(index)
                        QmaxIndex = index
                    End If
                Next index
            End If

            ExtremeValue = GraphArray(QmaxIndex)

            'if ValueLow rises higher than -3db QmaxIndex, assign it to Qmax Point
            If CurveMode = IncreasingMode Then
                ' Threshold for the corner search is the extreme value scaled by the square root
                ' of 2. A peak of 10 gives 7.07; on the decreasing branch a dip of 10 gives 14.14.
                FQ6dBay = CSng(ExtremeValue / System.Math.Sqrt(2)) 'low value of center frequency determined from rate of change of corner frequencies
            Else
                FQ6dBay = CSng(ExtremeValue * System.Math.Sqrt(2))
            End If

            If QmaxIndex = PlotLow Then
                ' CornerLow acts as a flag word: 1 and 2 mean the plot window is too narrow around
                ' the centre, +4 or +8 mean the extreme sits on a window edge, +10 means the low
                ' corner reached PlotLow, and 20 means the high corner reached PlotHigh. Any
                ' non-zero value ends with Q = 0.
                CornerLow = CornerLow + 4
            ElseIf QmaxIndex = PlotHigh Then
                CornerLow = CornerLow + 8
            End If

            If CornerLow = 0 Then 'find if center is actually the PlotLow or PlotHigh, conditions true if PlotLow and PlotHigh have been found to vary
                'Yes surprisingly, obtaing the PlotHigh and PlotLow is not an EXACT science...meaning no direct data is provided by the Bravo, but obtained
                'using the PV.ini file setups parameters.
                'this value is found when 6dB down point is to the left of the center
                If CurveMode = IncreasingMode Then
                    For index = QmaxIndex To PlotLow Step -1
                        If index = PlotLow Then
                            Exit For
                        End If
                        If GraphArray(index) <= FQ6dBay Then 'found when we go lower but we can only stop when we have hit plot low
                            Exit For
                        End If
                    Next index
                Else

                    For index = QmaxIndex To PlotLow Step -1
                        If index = PlotLow Then
                            Exit For
                        End If
                        If GraphArray(index) >= FQ6dBay Then
                            Exit For
                        End If
                    Next index
                End If
            End If

            'reset LeftIndex
            QLow = index + 1

            'if CornerLow = 1 (PlotLow Value)
            If (QLow - 1) = PlotLow Then
                CornerLow = CornerLow + 10
                GoTo FindHighQ
            End If
            'interpolate peak value
            FQayLow = GraphArray(QLow) - FQ6dBay
            If GraphArray(QLow) - GraphArray(QLow - 1) <> 0.0 Then
                FQayLow = FQayLow / (GraphArray(QLow) - GraphArray(QLow - 1)) 'slope
            Else
                FQayLow = 0.001 'avoid divide by zero
            End If

            'find frequency of corner low
            FQayLow = FQayLow * (SystemWidth / SweepPoints)
FindHighQ:

            If CornerLow = 0 Then
                'Find QHigh (right side of the half max point)
                If CurveMode = DecreasingMode Then
                    'trailing bottom of decreasing curves at higher indexed values
                    For index = QmaxIndex To PlotHigh
                        If GraphArray(index) >= FQ6dBay Then
                            Exit For
                        End If
                    Next index
                Else
                    'trailing bottom of increasing curves at higher indexed values
                    For index = QmaxIndex To PlotHigh
                        If GraphArray(index) <= FQ6dBay Then
                            Exit For
                        End If
                    Next index
                End If
            End If


            'reset RightIndex
            QHigh = index - 1

            'exit function if QHigh is peaked at the PlotHigh value limit
            If QHigh = PlotHigh Then
                CornerLow = 20
            End If

            'interpolate peak value
            If CornerLow = 0 Then
                FQ = GraphArray(QHigh) - FQ6dBay
                If GraphArray(QHigh) - GraphArray(QHigh + 1) <> 0 Then
                    FQ = FQ / (GraphArray(QHigh) - GraphArray(QHigh + 1)) 'slope
                Else
                    FQ = 0.001 'avoid divide by zero
                End If

                'find frequency of corner high
                FQ = FQ * (SystemWidth / SweepPoints)
            End If
            If CornerLow = 0 Then
                'calculate freq average deviation from Fo
                AverageFreqDev = SystemWidth / SweepPoints
                AverageFreqDeviation = 0
                For index = QLow To QHigh - 1
                    AverageFreqDeviation = AverageFreqDev + AverageFreqDeviation
                Next index

                ' The bandwidth is the whole steps between the corners plus the two interpolated
                ' fractions on either side.
                AverageFreqDeviation = AverageFreqDeviation + FQayLow + FQ

                'make sure not zero
                If AverageFreqDeviation = 0.0 Then
                    AverageFreqDeviation = 0.001
                End If

                If FQayLow > 0.0 Then 'find Q assuming the down point actually exists
                    ' Q is the centre frequency over the bandwidth. With SystemWidth 10 and
                    ' SweepPoints 100, each step is 0.1; QLow 45 and QHigh 55 give 1.0, plus
                    ' corner fractions of 0.05 each gives 1.1, so Freq 100 yields a Q of about
                    ' 90.9. When FQayLow is not above zero, Q keeps its previous value.
                    Q = Freq(QmaxIndex) / AverageFreqDeviation 'Q factor
                End If
            Else
                Q = 0
            End If

        Catch ee As Exception
            Q = 0
        End Try
    End Function

#End Region


    Private Function SearchForUnit()
        Dim i As Integer
        Dim Answer As System.Windows.Forms.DialogResult
        'search ports looking for Bravo
SearchPorts:
        ' Probes COM1 to COM8 in order and stops at the first port that answers. The setup is then
        ' read before the version and plot types, which depend on it.
        For i = 1 To 8
            If IsPortAvailable(i) = True Then
                If IsPortABravo(i) = True Then
                    UnitOnFlag = True
                    ComPort = i
                    GetCurrentSetupDataFromBravo()
                    Find_VersionH()
                    Find_PlotTypes()
                    btnAll.Enabled = True
                    Exit For 'stop if found
                End If
            End If
        Next i

        If i > 8 Then
            'Bravo not found
            UnitOnFlag = False
            btnAll.Enabled = False
            Answer = MessageBox.Show("No Unit Available On Any Ports. Connect and Turn On the Bravo Unit (Retry), Run the Program Anyway (Ignore) or Exit Program (Abort)", "Bravo Vision", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question)
            If Answer = DialogResult.Abort Then
                Application.Exit()
            ElseIf Answer = DialogResult.Retry Then
                ' Retry waits 5 seconds and searches again, with no limit on how many times.
                System.Threading.Thread.Sleep(5000)
                Application.DoEvents()
                GoTo SearchPorts
            ElseIf Answer = DialogResult.Ignore Then
                'run the program without a unit
            End If
        End If

    End Function

    Private Sub cmbComPort_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbComPort.SelectedIndexChanged
        ' Combo index 0 maps to COM1.
        ComPort = cmbComPort.SelectedIndex + 1
    End Sub

    Private Sub cmbBaudRate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBaudRate.SelectedIndexChanged
        ' Only the first five entries change BaudRate; any other selection leaves the previous
        ' rate in place.
        Select Case cmbBaudRate.SelectedIndex + 1
            Case 1 : BaudRate = 4800
            Case 2 : BaudRate = 9600
            Case 3 : BaudRate = 19200
            Case 4 : BaudRate = 28800
            Case 5 : BaudRate = 57600
            Case Else
        End Select
    End Sub

    Private Sub cmbGain_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGain.SelectionChangeCommitted
        Dim Answer As System.Windows.Forms.DialogResult

ActionMessage:

        If UnitOnFlag = True Then
            Select Case cmbGain.SelectedIndex + 1
                Case 1
                    ' The command is stored and sent, then the mode text and unit label are set to
                    ' match the selection.
                    CommandSet("D101", 3)
                    SendReceiveData("D101")
                    GlobalDataMode = "R-X"
                    txtUnitType.Text = "Bravo"

                Case 2
                    CommandSet("D105", 3)
                    SendReceiveData("D105")
                    GlobalDataMode = "R-X & G-P"
                    txtUnitType.Text = "Bravo II"
                Case Else
            End Select
        Else 'Bravo Not Found
            Answer = MessageBox.Show("No Unit Available On Any Ports. Connect and Turn On the Bravo Unit (Retry), Run the Program Anyway (Ignore) or Exit Program (Abort)", "Bravo Vision", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question)
            If Answer = DialogResult.Abort Then
                Application.Exit()
            ElseIf Answer = DialogResult.Retry Then
                System.Threading.Thread.Sleep(5000)
                Application.DoEvents()
                ' After a new search the flag is checked again from the top, so the selection is
                ' applied once a unit is found.
                SearchForUnit()
                GoTo ActionMessage
            ElseIf Answer = DialogResult.Ignore Then
                UnitOnFlag = False
                btnAll.Enabled = False
                Exit Sub
            End If
        End If
    End Sub

    Private Sub btnPoll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPoll.Click
        Dim Answer As System.Windows.Forms.DialogResult


ActionMessage:

        If UnitOnFlag = True Then
            btnAll.Enabled = True
            btnDrawS.Enabled = False
            GetCurrentSetupDataFromBravo()
            Find_VersionH()
            Find_PlotTypes()
        Else
            Answer = MessageBox.Show("No Unit Available On Any Ports. Connect and Turn On the Bravo Unit (Retry), Run the Program Anyway (Ignore) or Exit Program (Abort)", "Bravo Vision", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question)
            If Answer = DialogResult.Abort Then
                Application.Exit()
            ElseIf Answer = DialogResult.Retry Then
                System.Threading.Thread.Sleep(5000)
                Application.DoEvents()
                SearchForUnit()
                GoTo ActionMessage
            ElseIf Answer = DialogResult.Ignore Then
                UnitOnFlag = False
                btnAll.Enabled = False
                Exit Sub
            End If
        End If

    End Sub

    Private Sub GetAValues()
        Dim i, xLength As Integer 'Bravo limit check-box states Bravo point
        Dim FoundAvalues(30) As String 'data value array used by all properties

        ExtractValue("A", FoundAvalues, xLength)

        ' Copies the first 27 "A" fields, so FoundAvalues needs at least 27 entries filled and the
        ' shared Avalues must already hold 27 slots. The CInt and CDbl conversions below throw on
        ' an empty field.
        For i = 0 To 26
            Avalues(i) = FoundAvalues(i)
        Next i

        InstrumentMode = Avalues(0) 'Instrument mode
        MemMax = CInt(Avalues(1)) 'Actual value of mem max
        ' PlotLow and PlotHigh bound every index loop in calcQ and FilterArray.
        PlotLow = CInt(Avalues(3)) 'Corresponds to display start on the bravo unit
        PlotHigh = CInt(Avalues(4)) 'Corresponds to display length on the bravo unit
        SweepPoints = CInt(Avalues(5)) 'Sweeps for the bravo unit
        AutoPowerShutOff = Avalues(6) 'Auto power shutoff, minutues
        BackLightIntensity = Avalues(8) 'BackLight intensity, high or low
        BackLightTimer = Avalues(9) 'BackLight timer, minutes
        LeftPlotType = Avalues(14) 'left plot in inst display
        RightPlotType = Avalues(15) 'right plot in inst display
        Zzero = Avalues(18) 'Zo = source impedance, 75 or 50
        LowerValidDataIndex = CInt(Avalues(25)) 'All values lower are unreliable in the plot
        UpperValidDataIndex = CInt(Avalues(26)) 'All values higher are unreliable in the plot

    End Sub

    Private Function Find_PlotTypes() 'Until we get manual full-spectrum wanding programmed...
        ' A plot type below 8 counts as S11 and 8 or more as S21; above 10 is reported as no plot.
        ' The four blocks cover every combination once.
        If CDbl(LeftPlotType) < 8 And CDbl(RightPlotType) < 8 Then
            ' When both plots are S11, the label depends on the unit type text set earlier, so
            ' Find_VersionH must run first.
            If txtUnitType.Text = "Bravo II" Then
                lblUnitType.Text = "Bravo II, Unit Sweeps For S11 Data Only."
            ElseIf txtUnitType.Text = "Bravo" Then
                lblUnitType.Text = "Bravo"
            End If
        End If

        If CDbl(LeftPlotType) < 8 And CDbl(RightPlotType) >= 8 Then
            If CDbl(RightPlotType) > 10 Then MessageBox.Show("No Right Plot")
            lblUnitType.Text = "Bravo II, Unit Sweeps For S11 and S21 Data"
        End If

        If CDbl(LeftPlotType) >= 8 And CDbl(RightPlotType) < 8 Then
            lblUnitType.Text = "Bravo II, Unit Sweeps For S11 and S21 Data"
            If CDbl(LeftPlotType) > 10 Then MessageBox.Show("No Left Plot")
        End If

        If CDbl(LeftPlotType) >= 8 And CDbl(RightPlotType) >= 8 Then
            lblUnitType.Text = "Bravo II, Unit Sweeps For S21 Data Only"
            If CDbl(RightPlotType) > 10 Then MessageBox.Show("No Right Plot")
            If CDbl(LeftPlotType) > 10 Then MessageBox.Show("No Left Plot")
        End If
    End Function

    Private Function Find_VersionH()
        '------- Find For Bravo Revision -------
        'Check to see if Bravo II or Bravo then set "D" value based off Bravo detected
        Dim xLength As Integer = 0
        Dim Avalues(58) As String
        Dim instrumentTitle(2) As String 'location for the setup or wanding instrument title

        ' Sends S200 and splits the reply on tabs; field 58 holds the version value, so the reply
        ' must have at least 59 tab-led fields. Avalues here is local and hides the shared array.
        SendReceiveData("S200")
        ExtractValue(vbTab, Avalues, xLength)
        VersionH = CInt(Avalues(58))
        ' VersionH selects the data mode: these two values switch to D105, anything else to D101.
        If VersionH = 65 Or VersionH = 81 Then
            CommandSet("D105", 3)
            SendReceiveData("D105")
            GlobalDataMode = "R-X & G-P"
            txtUnitType.Text = "Bravo II"
        Else
            CommandSet("D101", 3)
            SendReceiveData("D101")
            GlobalDataMode = "R-X"
            txtUnitType.Text = "Bravo"
        End If

    End Function

    '-------------------Filters Raw Waveform Signal Data -----------------------------------
    Public Function FilterArray(ByRef FArray() As Single)

        ' Use filtered waveform data instead of raw data
        Dim i, k As Integer 'Loop countes
        Dim TempXArray(,) As Single 'Array is only after the nine weighting values have been applied to the filter
        Dim RemainderLimit As Integer 'limit or length only valid data is processed, with the non-divisible number by 9 as a remainder
        Dim HamWindow() As Single 'The nine weighting values used to lowpass filter the data

        ' Fills the Hamming Array first with nine values that will be multiplied by each data value
        HamWindow = New Single() {0.024, 0.07, 0.129, 0.178, 0.198, 0.178, 0.129, 0.07, 0.024}

        ' The first index stops at 100, so PlotHigh must not be above 100. XfilteredFinalArray
        ' must already be allocated by the caller.
        ReDim TempXArray(100, 8)
        ' Loop effectively breaks the data into groups of nine values around X, this is true only if the value
        ' were divisible of  nine to begin with

        For i = PlotLow To PlotHigh
            For k = 0 To 8
                'filter the data by applying the Hamming mulitplied value then sum all of the values for a center frequency value
                TempXArray(i, k) = FArray(i) * HamWindow(k)
            Next k
        Next i

        'rebuild the filtered verions of the data as FinalArray values 

        RemainderLimit = PlotHigh - 8
        For i = PlotLow To RemainderLimit Step 9
            ' The nine weights add up to 1.000, so a flat input keeps its level. Each result is
            ' written at i + 4, the centre of its nine-point block. With PlotLow 0 and PlotHigh
            ' 100 that gives indexes 4, 13, ... 94; the other entries of XfilteredFinalArray keep
            ' whatever they held before.
            XfilteredFinalArray(i + 4) = TempXArray(i, 0) + TempXArray(i + 1, 1) + TempXArray(i + 2, 2) + TempXArray(i + 3, 3) + TempXArray(i + 4, 4) + TempXArray(i + 5, 5) + TempXArray(i + 6, 6) + TempXArray(i + 7, 7) + TempXArray(i + 8, 8)
        Next i

    End Function

    Private Sub btnClearArch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearArch.Click
        Try
            'open the pv.ini profile file in the Bravo Vision Files directory
            FileOpen(1, SettingsFile, OpenMode.Output, OpenAccess.Write)

            'close the pv.ini file following the write operation
            FileClose(1)

        Catch
            'close the pv.ini file due to an error
            FileClose(1)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Selects the stored memory, then re-polls so the setup values match the recalled sweep.
    ''' </summary>
    Private Sub btnM1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnM1.Click
        SendReceiveData("M01")
        btnDrawS.Enabled = False
        btnPoll_Click(btnPoll, EventArgs.Empty)
    End Sub

    Private Sub btmM2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmM2.Click
        SendReceiveData("M02")
        btnDrawS.Enabled = False
        btnPoll_Click(btnPoll, EventArgs.Empty)
    End Sub

    Private Sub btmM3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmM3.Click
        SendReceiveData("M03")
        btnDrawS.Enabled = False
        btnPoll_Click(btnPoll, EventArgs.Empty)
    End Sub

    Private Sub btmM4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmM4.Click
        SendReceiveData("M04")
        btnDrawS.Enabled = False
        btnPoll_Click(btnPoll, EventArgs.Empty)
    End Sub

    Private Sub btmM5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmM5.Click
        SendReceiveData("M05")
        btnDrawS.Enabled = False
        btnPoll_Click(btnPoll, EventArgs.Empty)
    End Sub

    Private Sub btmM6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmM6.Click
        SendReceiveData("M06")
        btnDrawS.Enabled = False
        btnPoll_Click(btnPoll, EventArgs.Empty)
    End Sub

    Private Sub btmM7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmM7.Click
        SendReceiveData("M07")
        btnDrawS.Enabled = False
        btnPoll_Click(btnPoll, EventArgs.Empty)
    End Sub

    Private Sub btmM8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmM8.Click
        SendReceiveData("M08")
        btnDrawS.Enabled = False
        btnPoll_Click(btnPoll, EventArgs.Empty)
    End Sub

    Private Sub btmM9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmM9.Click
        SendReceiveData("M09")
        btnDrawS.Enabled = False
        btnPoll_Click(btnPoll, EventArgs.Empty)
    End Sub

    Private Sub btmM10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmM10.Click
        SendReceiveData("M10")
        btnDrawS.Enabled = False
        btnPoll_Click(btnPoll, EventArgs.Empty)
    End Sub

    Private Sub btmM11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmM11.Click
        SendReceiveData("M11")
        btnDrawS.Enabled = False
        btnPoll_Click(btnPoll, EventArgs.Empty)
    End Sub

    Private Sub btmM12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmM12.Click
        SendReceiveData("M12")
        btnDrawS.Enabled = False
        btnPoll_Click(btnPoll, EventArgs.Empty)
    End Sub

    Private Sub btmM13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmM13.Click
        SendReceiveData("M13")
        btnDrawS.Enabled = False
        btnPoll_Click(btnPoll, EventArgs.Empty)
    End Sub

    Private Sub btmM14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmM14.Click
        SendReceiveData("M14")
        btnDrawS.Enabled = False
        btnPoll_Click(btnPoll, EventArgs.Empty)
    End Sub

    Private Sub btmM15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmM15.Click
        SendReceiveData("M15")
        btnDrawS.Enabled = False
        btnPoll_Click(btnPoll, EventArgs.Empty)
    End Sub

    Private Sub btmM16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btmM16.Click
        SendReceiveData("M16")
        btnDrawS.Enabled = False
        btnPoll_Click(btnPoll, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Rebuilds the list of letter-prefixed fields S, F, W, D and A in the order they appear, each
    ''' stored as its letter followed by its digits, for example "S" and "110" becoming "S110".
    ''' </summary>
    Private Sub GetMemoryDataFromBravo()
        Dim i, j As Integer
        Dim SValues(20) As String 'value array filled for each letter found in the setup string
        Dim DataFormatValues(20) As String 'Data Format settings
        Dim WLocation(20) As String ' Bravo point
        ' Holds at most 21 digits, so a longer frequency field overflows this array.
        Dim FLocation(20) As String ' File name
        GetAValues()
        'Single array loops both fill values
        i = 0
        j = 0

        While BravoDataArray(i) <> "*"

            If BravoDataArray(i) = "S" Then

                Dim k As Integer 'Bravo limit check-box states
                Dim Bindex As Integer 'Bravo data points


                Bindex = i + 1
                k = 1
                While BravoDataArray(Bindex) = "-" Or IsNumeric(BravoDataArray(Bindex)) = True
                    Bindex = Bindex + 1
                    k = k + 1
                End While

                ' k starts at 1, so slot 0 is free for the letter; the array ends with one Nothing
                ' slot that Join ignores.
                ReDim SValues(k)


                Bindex = i + 1
                k = 1
                While BravoDataArray(Bindex) = "-" Or IsNumeric(BravoDataArray(Bindex)) = True
                    SValues(k) = BravoDataArray(Bindex)
                    Bindex = Bindex + 1
                    k = k + 1
                End While

                SValues(0) = "S"
                OriginalS100CommandStringValues(j) = Join(SValues, "")
                j = j + 1


            ElseIf BravoDataArray(i) = "F" Then

                Dim k As Integer 'Bravo limit check-box states
                Dim Bindex As Integer 'Bravo data points
                Dim Sindex As Integer 'Limit check-box Bravo point data


                Bindex = i + 1
                k = 1
                While BravoDataArray(Bindex) = "-" Or IsNumeric(BravoDataArray(Bindex)) = True
                    Bindex = Bindex + 1
                    k = k + 1
                End While

                ReDim SValues(k)


                Bindex = i + 1
                k = 1
                While BravoDataArray(Bindex) = "-" Or IsNumeric(BravoDataArray(Bindex)) = True
                    SValues(k) = BravoDataArray(Bindex)
                    Bindex = Bindex + 1
                    k = k + 1
                End While

                Sindex = 1
                While Sindex <= k
                    FLocation(Sindex - 1) = SValues(Sindex)
                    Sindex = Sindex + 1

                End While

                realFc = Join(FLocation, "") 'either read real existing value or Nominal it value
                ' The field is in Hz and SystemFc in MHz; "145000000" gives 145, shown as
                ' "145,000,000 Hz". A field with no digits gives an empty string and CDbl throws
                ' here.
                SystemFc = CDbl(realFc) / 1000000 'System Center in MHz
                txtFcInfo.Text = Format(SystemFc * 1000000, "###,000 Hz")

                SValues(0) = "F"
                OriginalS100CommandStringValues(j) = Join(SValues, "")
                j = j + 1

            ElseIf BravoDataArray(i) = "W" Then

                Dim k As Integer 'Bravo limit check-box states
                Dim Bindex As Integer 'Bravo data points
                Dim Sindex As Integer 'Limit check-box Bravo point data


                Bindex = i + 1
                k = 1
                While BravoDataArray(Bindex) = "-" Or IsNumeric(BravoDataArray(Bindex)) = True
                    Bindex = Bindex + 1
                    k = k + 1
                End While

                ReDim SValues(k)


                Bindex = i + 1
                k = 1
                While BravoDataArray(Bindex) = "-" Or IsNumeric(BravoDataArray(Bindex)) = True
                    SValues(k) = BravoDataArray(Bindex)
                    Bindex = Bindex + 1
                    k = k + 1
                End While

                Sindex = 1
                While Sindex <= k
                    WLocation(Sindex - 1) = SValues(Sindex)
                    Sindex = Sindex + 1

                End While

                realWidth = Join(WLocation, "")
                ' Width follows the same rule as the centre frequency: Hz in the field, MHz in
                ' SystemWidth.
                SystemWidth = CDbl(realWidth) / 1000000 'System Width
                txtWidth.Text = Format(SystemWidth * 1000000, "###,000 Hz")
                SValues(0) = "W"
                OriginalS100CommandStringValues(j) = Join(SValues, "")
                j = j + 1

            ElseIf BravoDataArray(i) = "D" Then

                Dim k As Integer 'Bravo limit check-box states
                Dim Bindex As Integer 'Bravo data points
                Dim Sindex As Integer 'Limit check-box Bravo point data


                Bindex = i + 1
                k = 1
                While BravoDataArray(Bindex) = "-" Or IsNumeric(BravoDataArray(Bindex)) = True
                    Bindex = Bindex + 1
                    k = k + 1
                End While

                ReDim SValues(k)


                Bindex = i + 1
                k = 1
                While BravoDataArray(Bindex) = "-" Or IsNumeric(BravoDataArray(Bindex)) = True
                    SValues(k) = BravoDataArray(Bindex)
                    Bindex = Bindex + 1
                    k = k + 1
                End While

                Sindex = 1
                While Sindex <= k
                    DataFormatValues(Sindex - 1) = SValues(Sindex)
                    Sindex = Sindex + 1

                End While

                DataFormat = Join(DataFormatValues, "")
                SValues(0) = "D"
                OriginalS100CommandStringValues(j) = Join(SValues, "")
                j = j + 1

            ElseIf BravoDataArray(i) = "A" Then

                Dim k As Integer 'Bravo limit check-box states
                Dim Bindex As Integer 'Bravo data points

                Bindex = i + 1
                k = 1
                While BravoDataArray(Bindex) = "-" Or IsNumeric(BravoDataArray(Bindex)) = True
                    Bindex = Bindex + 1
                    k = k + 1
                End While

                ReDim SValues(k)

                Bindex = i + 1
                k = 1
                While BravoDataArray(Bindex) = "-" Or IsNumeric(BravoDataArray(Bindex)) = True
                    SValues(k) = BravoDataArray(Bindex)
                    Bindex = Bindex + 1
                    k = k + 1
                End While

                SValues(0) = "A"
                OriginalS100CommandStringValues(j) = Join(SValues, "")
                j = j + 1
            End If
            i = i + 1
        End While

        ' Copies 31 entries, so both arrays need at least 31 slots; entries beyond the fields
        ' found this time keep their earlier contents.
        For i = 0 To 30
            OriginalS100CommandString(i) = OriginalS100CommandStringValues(i)
        Next i 'save the S100 string data at exit time

    End Sub

End Class
