' Reads a stored trace from the instrument's memory, scales it and plots it. Each memory button
' sends its slot command, fetches the data and then calls PlotMemory. PlotMemory pulls the X, R, G
' and P readings through ExtractValue and scales them into the shared final arrays for points
' PlotLow to PlotHigh. It picks R-X or R-X & G-P mode by whether any G readings came back, then
' runs CalcAll, fills Freq, runs the gain and Q calculations and hands the arrays to PlotCurves
' and ShowValues. The menu items reuse the button paths through PerformClick or open helper
' windows.
Option Strict Off
Option Explicit On
Imports System.SByte
Imports System.String
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports System.ComponentModel


Partial Public Class frmVIAmain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnDrawArchives As System.Windows.Forms.Button

    '******************** BEGING BLOCK OF PLOT MEMORY ROUTINES********************

    Public Shared StepFreq As Single
    ''' <summary>
    ''' Count of valid raw points, the upper valid index minus the lower one plus one; for example,
    ''' indexes 2 to 202 give 201 points.
    ''' </summary>
    Public Shared NumberOfPoints As Integer
    ''' <summary>
    ''' Shared by every frmVIAmain instance. PlotMemory writes XFinalArray, RFinalArray, LgainArray
    ''' and PgainArray at indexes PlotLow to PlotHigh, and passes these arrays to PlotCurves and
    ''' ShowValues.
    ''' </summary>
    Public Shared SFinalArray() As Single
    Public Shared ZFinalArray() As Single
    Public Shared XFinalArray() As Single
    Public Shared RFinalArray() As Single
    Public Shared AngleArray() As Single
    Public Shared ReturnLossArray() As Single
    Public Shared GammaMagArray() As Single
    Public Shared GammaAngArray() As Single
    Public Shared LgainArray() As Single
    Public Shared PgainArray() As Single
    Public Shared LinearGainArray() As Single
    Public Shared PhaseAngleGainArray() As Single
    Public Shared GainLogArray() As Single
    Public Shared GroupDelayArray() As Single

    ''' <summary>
    ''' Reads the current memory trace into the shared final arrays, derives the other values and
    ''' opens a plot window, or redraws Window when one is given. Any exception, including a
    ''' non-numeric reading or an index past the trimmed arrays, ends in one "Memory Read Error"
    ''' box and no plot, and False.
    ''' </summary>
    Private Function PlotMemory(Optional ByVal Window As frmDrawS = Nothing) As Boolean
        ' Fixed 204-slot buffers. ReDim Preserve later trims each one to the count ExtractValue
        ' reports. VDataDummy holds the scaled values of whichever component is being processed,
        ' and all four components reuse it.
        Dim VdataX(203) As String
        Dim VdataR(203) As String
        Dim VdataG(203) As String
        Dim VdataP(203) As String
        Dim VDataDummy(203) As String

        Dim DataCount As Integer
        Dim AllDataPoints As Integer
        Dim AddOn As Single
        Dim FcMinusBW As Single
        Dim ii As Integer
        If Window Is Nothing Then Window = New frmDrawS

        Dim FirstDataIndex As Integer
        Dim LastDataIndex As Integer

        Try

            ' FirstDataIndex..LastDataIndex is the raw span to read. The valid range is shifted
            ' down, so sweep point k, raw index LowerValidDataIndex + k, lands at index k of the final
            ' arrays.
            If (PlotLow >= 0) Then
                FirstDataIndex = PlotLow + LowerValidDataIndex
                LastDataIndex = UpperValidDataIndex
            Else
                MessageBox.Show("PlotLow Error.", "Data Error")
            End If

            'Extracting the Impedance Component...
            Call ExtractValue("X", VdataX, AllDataPoints)
            ' Trims to the extracted count, so LastDataIndex must stay below AllDataPoints. The
            ' readings are strings that Option Strict Off converts to numbers in the compare and
            ' divide below.
            ReDim Preserve VdataX(AllDataPoints - 1)

            For DataCount = FirstDataIndex To LastDataIndex
                ' A zero X reading becomes 0.01 before scaling, so it is stored as 0.001 rather
                ' than zero; a reading of 253 is stored as 25.3.
                If (VdataX(DataCount) = 0) Then
                    VdataX(DataCount) = 0.01
                End If
                VDataDummy(DataCount) = VdataX(DataCount) / 10
            Next DataCount

            DataCount = 0

            ' Worked case: with PlotLow 0 and LowerValidDataIndex 5, FirstDataIndex is 5 and
            ' XFinalArray(0) takes the scaled value from raw index 5.
            For ii = PlotLow To PlotHigh
                XFinalArray(ii) = VDataDummy(FirstDataIndex + DataCount)
                DataCount = DataCount + 1
            Next ii

            Call ExtractValue("R", VdataR, AllDataPoints)
            ReDim Preserve VdataR(AllDataPoints - 1)

            For DataCount = FirstDataIndex To LastDataIndex
                ' Zero resistance becomes 1.0 here, not 0.01 as for the other components, so it is
                ' stored as 0.1 after the divide by ten.
                If (VdataR(DataCount) = 0) Then
                    VdataR(DataCount) = 1.0
                End If
                VDataDummy(DataCount) = VdataR(DataCount) / 10
            Next DataCount

            DataCount = 0

            For ii = PlotLow To PlotHigh
                RFinalArray(ii) = VDataDummy(FirstDataIndex + DataCount)
                DataCount = DataCount + 1
            Next ii

            'Extracting the Gain Logarithmic Component...
            Call ExtractValue("G", VdataG, AllDataPoints)

            ' No G readings means an impedance-only trace. The gain arrays are left as they were,
            ' and CalcAllGains is skipped below.
            If AllDataPoints = 0 Then
                txtUnitType.Text = "Bravo"
                GlobalDataMode = "R-X"
            Else
                ReDim Preserve VdataG(AllDataPoints - 1)

                For DataCount = FirstDataIndex To LastDataIndex
                    If (VdataG(DataCount) = 0) Then
                        VdataG(DataCount) = 0.01
                    End If
                    ' Gain and phase are divided by 10000, so 12345 becomes 1.2345 and a zero
                    ' reading becomes 0.000001.
                    VDataDummy(DataCount) = VdataG(DataCount) / 10000
                Next DataCount

                DataCount = 0

                For ii = PlotLow To PlotHigh
                    LgainArray(ii) = VDataDummy(FirstDataIndex + DataCount)
                    DataCount = DataCount + 1
                Next ii

                'Extracting the Gain Phase Component...
                Call ExtractValue("P", VdataP, AllDataPoints)
                ReDim Preserve VdataP(AllDataPoints - 1)

                For DataCount = FirstDataIndex To LastDataIndex
                    If (VdataP(DataCount) = 0) Then
                        VdataP(DataCount) = 0.01
                    End If
                    VDataDummy(DataCount) = VdataP(DataCount) / 10000
                Next DataCount

                DataCount = 0

                For ii = PlotLow To PlotHigh
                    PgainArray(ii) = VDataDummy(FirstDataIndex + DataCount)
                    DataCount = DataCount + 1
                Next ii

                txtUnitType.Text = "Bravo II"
                GlobalDataMode = "R-X & G-P"

            End If

            ' AllDataPoints is reused here: it now counts the valid raw span instead of the last
            ' extracted reading count.
            AllDataPoints = UpperValidDataIndex - LowerValidDataIndex + 1
            NumberOfPoints = AllDataPoints

            Call CalcAll()

            ' The sweep starts half the width below the centre. With SystemFc 100, SystemWidth 20
            ' and SweepPoints 200, the start is 90 and the step is 0.1.
            FcMinusBW = SystemFc - (SystemWidth / 2)

            StepFreq = SystemWidth / SweepPoints

            AddOn = 0
            ii = 0

            'Fill the FREQ array with the frequencies from the lowest to the highest.
            For ii = 0 To SweepPoints
                Freq(ii) = FcMinusBW + AddOn
                AddOn = AddOn + StepFreq
            Next

            ' GlobalDataMode, set above from whether G readings were found, decides whether gain
            ' values are derived.
            If GlobalDataMode = "R-X & G-P" Then
                Call CalcAllGains()
            End If

            Call calcQ(ZFinalArray)

            'calling the routine to plot the data and the graphs.

            Call PlotCurves(Window, Freq, PlotLow, PlotHigh, GlobalDataMode, XFinalArray, RFinalArray, ZFinalArray, AngleArray, GammaMagArray, GammaAngArray, SFinalArray, ReturnLossArray, LinearGainArray, PhaseAngleGainArray, GainLogArray, GroupDelayArray)
            ' The marker index is CInt(SweepPoints / 2), which rounds halves to even: 200 gives
            ' 100 and 101 gives 50.
            Call ShowValues(Window, SystemWidth, SystemFc, CInt(SweepPoints / 2), XFinalArray, RFinalArray, ZFinalArray, AngleArray, GammaMagArray, GammaAngArray, SFinalArray, ReturnLossArray, LinearGainArray, PhaseAngleGainArray, GainLogArray, GroupDelayArray, Q)

            Window.Text = "BRAVO PC Vision Memory PLOTS                                        GARMEREX Technology"
            ' Show is non-modal, so the handler returns while the plot window stays open.
            Window.Show()
            Return True


        Catch ex As Exception
            MessageBox.Show("Memory Read Error", "Memory Error")
            Return False
        End Try


    End Function

    ' ************************** BUTTON CLICK OF MEMORY TRACES *******************

    Private Sub btnM17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnM17.Click
        ' Each memory button sends its slot command, reads the stored data and plots it. btnDrawS
        ' is disabled whether or not PlotMemory returned True.
        Call SendReceiveData("M17")
        Call GetMemoryDataFromBravo()
        Call PlotMemory()
        btnDrawS.Enabled = False
    End Sub

    ''' <summary>
    ''' Same send, fetch and plot sequence as btnM17_Click, with slot command M18.
    ''' </summary>
    Private Sub btnM18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnM18.Click
        Call SendReceiveData("M18")
        Call GetMemoryDataFromBravo()
        Call PlotMemory()
        btnDrawS.Enabled = False
    End Sub

    Private Sub btnM19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnM19.Click
        Call SendReceiveData("M19")
        Call GetMemoryDataFromBravo()
        Call PlotMemory()
        btnDrawS.Enabled = False
    End Sub

    Private Sub btnM20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnM20.Click
        Call SendReceiveData("M20")
        Call GetMemoryDataFromBravo()
        Call PlotMemory()
        btnDrawS.Enabled = False
    End Sub

    Private Sub btnM21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnM21.Click
        Call SendReceiveData("M21")
        Call GetMemoryDataFromBravo()
        Call PlotMemory()
        btnDrawS.Enabled = False
    End Sub

    Private Sub btnM22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnM22.Click
        Call SendReceiveData("M22")
        Call GetMemoryDataFromBravo()
        Call PlotMemory()
        btnDrawS.Enabled = False
    End Sub

    Private Sub btnM23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnM23.Click
        Call SendReceiveData("M23")
        Call GetMemoryDataFromBravo()
        Call PlotMemory()
        btnDrawS.Enabled = False
    End Sub

    ''' <summary>
    ''' Last slot button, M24; it follows the same sequence as the others.
    ''' </summary>
    Private Sub btnM24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnM24.Click
        Call SendReceiveData("M24")
        Call GetMemoryDataFromBravo()
        Call PlotMemory()
        btnDrawS.Enabled = False
    End Sub


    ' *********************  MENU BAR COMMANDS BELOW THIS LINE ************************************

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Close()
    End Sub

    Private Sub mnuNewPlot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewPlot.Click
        ' PerformClick runs btnAll's Click handler, so the menu item and the button share one code
        ' path.
        btnAll.PerformClick()
    End Sub

    Private Sub mnuExistPlot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExistPlot.Click
        ' Reuses the btnDrawS handler; while a memory plot has disabled btnDrawS, PerformClick
        ' does nothing.
        btnDrawS.PerformClick()
    End Sub

    Private Sub mnuArchivedPlots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuArchivedPlots.Click
        ' Runs the btnDrawArchives Click handler, the same as pressing that button.
        btnDrawArchives.PerformClick()
    End Sub


    Private Sub mnuHelpandSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpandSupport.Click
        ' A new help window is created on each click, so repeated clicks open several copies.
        Dim Help As New frmHelp

        Help.Show()
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        ' Like the help item, each click opens another non-modal about window.
        Dim About As New frmAbout

        About.Show()
    End Sub

End Class
