Imports Bravo_Vision_v0._0
Imports Steema.TeeChart.Styles

''' <summary>
''' Each test owns a ProgramRun, so its windows and the unit are torn down at the end. The assembly
''' turns off parallel test runs because tests share frmVIAmain's shared fields and the RS232_COM
''' environment variables.
''' </summary>
Public Class PlotTests

    ''' <summary>
    ''' Copies the series' Y values, indexes 0 to Count-1, into a new array so whole curves can be
    ''' compared before and after a change; later edits to the series leave the copy untouched.
    ''' </summary>
    Private Shared Function Values(ByVal Curve As Series) As Double()
        Return Enumerable.Range(0, Curve.Count).Select(Function(i) Curve.YValues(i)).ToArray()
    End Function

    <Fact>
    Public Sub GetNewPlotThenShowNewPlotDrawsTheSweepAndItsQ()
        Using Run As New ProgramRun(q:=120)
            Run.Main.btnAll.PerformClick()
            Assert.True(Run.Main.btnDrawS.Enabled)
            Run.Main.mnuExistPlot.PerformClick()
            Dim Plot As frmDrawS = Assert.Single(ProgramRun.Windows(Of frmDrawS)())
            ' The unit's width is in Hz and is divided by 1e6 to match the plot's MHz X axis, so
            ' index 0 is Fc - Width/2 and index 100 is Fc + Width/2.
            Dim Fc As Double = 145, Width As Double = Run.Unit.Current.Width / 1000000.0
            Assert.Equal(101, Plot.Reactance.Count)
            Assert.Equal(Fc - Width / 2, Plot.Reactance.XValues(0), 3)
            Assert.Equal(Fc + Width / 2, Plot.Reactance.XValues(100), 2)
            ' Plot X values are converted back to Hz so each reactance point can be checked
            ' against the unit's own complex impedance.
            Assert.Equal(Run.Unit.Impedance(Plot.Reactance.XValues(10) * 1000000.0).Imaginary, Plot.Reactance.YValues(10), 1)
            Assert.Equal(5, Plot.Impedance.YValues(50), 1)
            Assert.Equal(101, Plot.LogGain.Count)
            Assert.Equal("unit", Plot.TChart1.Header.Text)
            Assert.Equal("145000.000", Plot.lblFc.Text)
            Assert.Equal("5.000", Plot.lblR.Text)
            ' Q is a shared field on frmVIAmain, so it is checked against the q passed to
            ' ProgramRun with 5% slack; the label shows it rounded to one decimal.
            Assert.InRange(frmVIAmain.Q, 120 * 0.95, 120 * 1.05)
            Assert.Equal(Format(frmVIAmain.Q, "0.0"), Plot.lblQ.Text)
        End Using
    End Sub

    <Fact>
    Public Sub APlainUnitHasNoGainPlots()
        Using Run As New ProgramRun(version:=0)
            Run.Main.btnAll.PerformClick()
            Run.Main.btnDrawS.PerformClick()
            Dim Plot As frmDrawS = Assert.Single(ProgramRun.Windows(Of frmDrawS)())
            Assert.Equal(101, Plot.SWR.Count)
            Assert.Equal(0, Plot.LinearGain.Count)
            Assert.Equal(0, Plot.GroupDelay.Count)
            Assert.Equal("Bravo", Run.Main.txtUnitType.Text)
            Assert.InRange(frmVIAmain.Q, 50 * 0.95, 50 * 1.05)
        End Using
    End Sub

    <Fact>
    Public Sub StoredTracesOpenPlotWindows()
        Using Run As New ProgramRun()
            Run.Unit.Traces(2).LowerValid = 3 : Run.Unit.Traces(2).SweepPoints = 200 'raw points 0 to 203
            Run.Unit.Traces(3).LowerValid = 3 : Run.Unit.Traces(3).PlotLow = 10
            Run.Main.TabControl1.SelectedTab = Run.Main.TabPage4
            Run.Main.btnM17.PerformClick()
            Run.Main.btnM20.PerformClick()
            ' These buttons raise a modal box; WithDialog closes it once it appears so that
            ' PerformClick can return.
            ProgramRun.WithDialog(Sub(Box) Box.Close(), Sub() Run.Main.btnM18.PerformClick())
            ProgramRun.WithDialog(Sub(Box) Box.Close(), Sub() Run.Main.btnM19.PerformClick())
            Dim Plots As List(Of frmDrawS) = ProgramRun.Windows(Of frmDrawS)()
            Assert.Equal(4, Plots.Count)
            Assert.Equal("memory 20", Plots(1).TChart1.Header.Text)
            Assert.Equal(Run.Unit.Traces(4).Fc / 1000000.0, Plots(1).Reactance.XValues(50), 2)
            Assert.Equal(101, Plots(2).Reactance.Count)
            Assert.Equal(91, Plots(3).Reactance.Count)
            Assert.Equal((Run.Unit.Traces(3).Fc - Run.Unit.Traces(3).Width * 0.4) / 1000000.0, Plots(3).Reactance.XValues(0), 3)
            ' Only the windows from traces 2 and 3 are checked against the unit's impedance, at
            ' the first and middle points.
            For Each Plot As frmDrawS In Plots.Skip(2)
                Assert.Equal(Run.Unit.Impedance(Plot.Reactance.XValues(0) * 1000000.0).Imaginary, Plot.Reactance.YValues(0), 1)
                Assert.Equal(Run.Unit.Impedance(Plot.Reactance.XValues(50) * 1000000.0).Imaginary, Plot.Reactance.YValues(50), 1)
            Next
            ' Memory plots alone do not enable btnDrawS; only Get New Plot does.
            Assert.False(Run.Main.btnDrawS.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub NoiseFilterSmoothsAndRestores()
        Using Run As New ProgramRun()
            Run.Main.btnAll.PerformClick()
            Run.Main.btnDrawS.PerformClick()
            Dim Plot As frmDrawS = Assert.Single(ProgramRun.Windows(Of frmDrawS)())
            Dim Raw As Double() = Values(Plot.Impedance)
            Plot.Resistance.YValues(60) = 900 'a spike the filter must flatten
            Dim RawR As Double() = Values(Plot.Resistance)
            Plot.chkFilter.Checked = True
            Dim Smooth As Double() = Values(Plot.Impedance)
            Assert.NotEqual(Raw, Smooth)
            Assert.InRange(Smooth.Max(), Raw.Min(), Raw.Max())
            Assert.Equal(5, Values(Plot.Resistance)(30), 3) 'a flat run keeps its level
            Assert.InRange(Values(Plot.Resistance)(60), 5, 900 * 0.25)
            Plot.chkFilter.Checked = False
            Assert.Equal(Raw, Values(Plot.Impedance))
            Assert.Equal(RawR, Values(Plot.Resistance))
        End Using
    End Sub

    <Fact>
    Public Sub AxisEditorSetsTheLeftAxis()
        Using Run As New ProgramRun()
            Run.Main.btnAll.PerformClick()
            Run.Main.btnDrawS.PerformClick()
            Dim Plot As frmDrawS = Assert.Single(ProgramRun.Windows(Of frmDrawS)())
            ' The editor opens modally, so the menu click blocks. This WinForms timer ticks inside
            ' the dialog's message loop, polling every 200 ms, and stops itself the first time the
            ' editor is found, so it fills the fields only once.
            Dim Typist As New Timer With {.Interval = 200}
            AddHandler Typist.Tick, Sub()
                                        Dim Editor As frmAxisEditor = ProgramRun.Windows(Of frmAxisEditor)().FirstOrDefault()
                                        If Editor Is Nothing Then Return
                                        Typist.Stop()
                                        Editor.txtMinSL.Text = "0"
                                        Editor.txtMaxSL.Text = "100"
                                        Editor.txtTitleL.Text = "ohms"
                                        Editor.chkMNL.Checked = False
                                        Editor.btnOK.PerformClick()
                                    End Sub
            Typist.Start()
            Plot.mnuAxisEditor.PerformClick()
            Assert.Equal(0, Plot.TChart1.Axes.Left.Minimum)
            Assert.Equal(100, Plot.TChart1.Axes.Left.Maximum)
            Assert.Equal("ohms", Plot.TChart1.Axes.Left.Title.Text)
            Assert.False(Plot.TChart1.Axes.Left.Automatic)
            ProgramRun.WithDialog(Sub(Editor) 'the close box keeps the axes as they were
                                      DirectCast(Editor, frmAxisEditor).txtMinSL.Text = "5"
                                      Editor.Close()
                                  End Sub, Sub() Plot.mnuAxisEditor.PerformClick())
            Assert.Equal(0, Plot.TChart1.Axes.Left.Minimum)
            ProgramRun.WithDialog(Sub(Editor) 'a cleared limit keeps its value, and the other axes are set
                                      DirectCast(Editor, frmAxisEditor).txtMaxSL.Text = ""
                                      DirectCast(Editor, frmAxisEditor).txtTitleB.Text = "MHz"
                                      ' Click searches nested controls for a button whose text,
                                      ' with ampersands removed, is "OK".
                                      ProgramRun.Click(Editor, "OK")
                                  End Sub, Sub() Plot.mnuAxisEditor.PerformClick())
            Assert.Equal(100, Plot.TChart1.Axes.Left.Maximum)
            Assert.Equal("MHz", Plot.TChart1.Axes.Bottom.Title.Text)
        End Using
    End Sub

    <Fact>
    Public Sub WorkWithArchivedPlotsOpensTheArchiveWindow()
        Using Run As New ProgramRun()
            Run.Main.btnDrawArchives.PerformClick()
            Run.Main.mnuArchivedPlots.PerformClick()
            Assert.Equal(2, ProgramRun.Windows(Of frmDrawArch)().Count)
        End Using
    End Sub

    <Fact>
    Public Sub CalcQAndFilterArrayAsPublicCalls()
        Using Run As New ProgramRun(start:=False)
            Dim Main As New frmVIAmain
            frmVIAmain.PlotLow = 0 : frmVIAmain.PlotHigh = 100 : frmVIAmain.SweepPoints = 100
            frmVIAmain.SystemWidth = 10
            ReDim frmVIAmain.Freq(100)
            Dim Curve(100) As Single
            For i As Integer = 0 To 100
                frmVIAmain.Freq(i) = CSng(95 + i * 0.1)
                'a resonance at 100 MHz with Q 100: |Z| = sqrt(1 + (Q (f/f0 - f0/f))^2)
                Curve(i) = CSng(Math.Sqrt(1 + (100 * (frmVIAmain.Freq(i) / 100 - 100 / frmVIAmain.Freq(i))) ^ 2))
            Next
            Main.calcQ(Curve)
            Assert.InRange(frmVIAmain.Q, 95, 105)
            ' A constant input of 7 must still read 7 at index 49; the test sizes
            ' XfilteredFinalArray to 101 entries before the call.
            Dim Flat(100) As Single
            For i As Integer = 0 To 100 : Flat(i) = 7 : Next
            ReDim frmVIAmain.XfilteredFinalArray(100)
            Main.FilterArray(Flat)
            Assert.Equal(7, frmVIAmain.XfilteredFinalArray(49), 3)
            ' This form was never shown, so it is not among the open forms that ProgramRun
            ' disposes and must be disposed here.
            Main.Dispose()
        End Using
    End Sub
End Class
