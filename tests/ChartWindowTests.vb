Imports Bravo_Vision_v0._0
Imports Steema.TeeChart.Styles

Public Class ChartWindowTests

    <Fact>
    Public Sub PlotCheckBoxesShowMoveAndMarkPlots()
        Using Run As New ProgramRun()
            Dim Plot As frmDrawS = Run.ShowNewPlot()
            ' Unchecking a plot's visibility box deactivates its series. Checking its right-axis
            ' box moves the series to the right axis and must also clear the matching left-axis
            ' box, so the two boxes exclude each other.
            Plot.chkVisibleX.Checked = False
            Assert.False(Plot.Reactance.Active)
            Plot.chkActivateXRight.Checked = True
            Assert.Equal(VerticalAxis.Right, Plot.Reactance.VertAxis)
            Assert.False(Plot.chkActivateX.Checked)
            Plot.chkGD.Checked = False
            Plot.chkGDRight.Checked = True
            Assert.Equal(VerticalAxis.Right, Plot.GroupDelay.VertAxis)
            ' The points box is checked here on the SWR series, and the minimum-zoom box on the
            ' left axis: with minimum zoom off, that axis scales itself.
            Plot.chkPointsOn.Checked = False
            Assert.False(Plot.SWR.Pointer.Visible)
            Plot.chkMinZoom.Checked = False
            Assert.True(Plot.TChart1.Axes.Left.Automatic)
        End Using
    End Sub

    <Fact>
    Public Sub ChartPlotsActOnThePickedPlot()
        Using Run As New ProgramRun()
            Dim Plot As frmDrawS = Run.ShowNewPlot()
            ' mnuXX picks the reactance plot and unchecks the S entry. The colour and point
            ' commands that follow must then change only the reactance series; the SWR pointer
            ' staying visible confirms that.
            Plot.mnuXX.PerformClick()
            Assert.False(Plot.mnuS.Checked)
            ' The colour dialog is answered from inside the dialog hook by setting its colour and
            ' an OK result, so the pick comes back as if it were made by hand.
            ProgramRun.WithDialog(Sub(Dialog)
                                      Plot.dlgColorSeries.Color = Color.Red
                                      Dialog.DialogResult = DialogResult.OK
                                  End Sub, Sub() Plot.mnuColor.PerformClick())
            Assert.Equal(Color.Red.ToArgb(), Plot.Reactance.Color.ToArgb())
            Plot.mnuPointOff.PerformClick()
            Assert.False(Plot.Reactance.Pointer.Visible)
            Assert.True(Plot.SWR.Pointer.Visible)
            Plot.mnuXY.PerformClick()
            ' Painting the chart first lays out the series, so the mouse position sent next falls
            ' on plotted points.
            Plot.TChart1.Invalidate() : Plot.TChart1.Update()
            Dim Middle As New MouseEventArgs(MouseButtons.None, 0, Plot.TChart1.Width \ 2, 100, 0)
            ' OnMouseMove is protected, so it is invoked by reflection. The move lands at half the
            ' chart's width, 100 pixels down.
            Plot.TChart1.GetType().GetMethod("OnMouseMove", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Plot.TChart1, {Middle})
            ' The tip reads "x y". The point whose X, formatted the same way, matches the first
            ' word must show its Y as the second word.
            Dim Tip() As String = Plot.TChart1.ToolTip.GetToolTip(Plot.TChart1).Split(" "c)
            Dim Index As Integer = Enumerable.Range(0, Plot.Reactance.Count).First(Function(i) Plot.Reactance.XValues(i).ToString("0.###") = Tip(0))
            Assert.Equal(Plot.Reactance.YValues(Index).ToString("0.###"), Tip(1))
            Plot.mnuLegend.PerformClick()
            Assert.True(Plot.TChart1.Legend.Visible)
            Plot.mnu3DOn.PerformClick()
            Assert.True(Plot.TChart1.Aspect.View3D)
            Plot.mnu3DOff.PerformClick()
            Assert.False(Plot.TChart1.Aspect.View3D)
            Plot.mnuRotate.PerformClick()
            Assert.True(Plot.RotateChart.Active)
            Plot.mnuSmithy.PerformClick()
            Dim Smith As frmSmith = Assert.Single(ProgramRun.Windows(Of frmSmith)())
            Assert.Equal(Plot.Resistance.Count, Smith.Impedances.Count)
            Assert.Equal(0.1, Smith.Impedances(50).Real, 3)
            Assert.Equal(-0.818, frmSmith.Reflection(Smith.Impedances(50)).Real, 3)
        End Using
    End Sub

    <Fact>
    Public Sub ViewWindowAndToolsMenus()
        Using Run As New ProgramRun()
            Dim Plot As frmDrawS = Run.ShowNewPlot()
            Plot.chkVisibleX.Checked = False
            ' With reactance hidden, the visible-plots view hides the reactance readout while the
            ' impedance one stays. "All coefficients" brings the hidden readout back.
            Plot.mnuVisiblePlots.PerformClick()
            Assert.False(Plot.lblX.Visible)
            Assert.True(Plot.lblZ.Visible)
            Plot.mnuAllCfs.PerformClick()
            Assert.True(Plot.lblX.Visible)
            ' The chart's bounds are kept so the second maximize click, which must toggle back,
            ' can be checked against them. DoEvents lets each layout change land before it is
            ' checked.
            Dim Bounds As Rectangle = Plot.TChart1.Bounds
            Plot.mnuMaximizePlot.PerformClick()
            Application.DoEvents()
            Assert.Equal(Plot.ClientRectangle, Plot.TChart1.Bounds)
            Plot.mnuMaximizePlot.PerformClick()
            Application.DoEvents()
            Assert.Equal(Bounds, Plot.TChart1.Bounds)
            Plot.mnuGradient.PerformClick()
            Assert.True(Plot.TChart1.Panel.Gradient.Visible)
            ' mnuSeriesVs both unchecks the SWR box and deactivates the SWR series.
            Plot.mnuSeriesVs.PerformClick()
            Assert.False(Plot.chkVisibleS.Checked)
            Assert.False(Plot.SWR.Active)
            Plot.mnuDrawLine.PerformClick()
            Assert.True(Plot.DrawLine1.EnableDraw)
            ' The rotation editor's first text box takes the angle, and its OK button applies it
            ' to the chart aspect.
            ProgramRun.WithDialog(Sub(Dialog)
                                      ProgramRun.All(Of TextBox)(Dialog).First().Text = "30"
                                      ProgramRun.Click(Dialog, "OK")
                                  End Sub, Sub() Plot.mnuRotateEditor.PerformClick())
            Assert.Equal(30, Plot.TChart1.Aspect.Rotation)

        End Using
    End Sub

    <Fact>
    Public Sub ChartTitleAndBackground()
        Using Run As New ProgramRun()
            Dim Plot As frmDrawS = Run.ShowNewPlot()
            ' The title dialog's first text box becomes the chart header once OK is clicked.
            ProgramRun.WithDialog(Sub(Dialog)
                                      ProgramRun.All(Of TextBox)(Dialog).First().Text = "dipole"
                                      ProgramRun.Click(Dialog, "OK")
                                  End Sub, Sub() Plot.mnuTitle.PerformClick())
            Assert.Equal("dipole", Plot.TChart1.Header.Text)
            ProgramRun.WithDialog(Sub(Dialog)
                                      Plot.dlgColorSeries.Color = Color.Blue
                                      Dialog.DialogResult = DialogResult.OK
                                  End Sub, Sub() Plot.mnuBackGroundColor.PerformClick())
            Assert.Equal(Color.Blue.ToArgb(), Plot.TChart1.Panel.Brush.Color.ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub SavedSettingsOpenTheNextWindowUntilCleared()
        Using Run As New ProgramRun()
            Dim Plot As frmDrawS = Run.ShowNewPlot()
            ' A hidden impedance plot, SWR on the right axis and a shown legend are saved from a
            ' plot window. A fresh archive window must then open with all three, so both window
            ' kinds read the same saved settings.
            Plot.chkVisibleZ.Checked = False
            Plot.chkActivateSRight.Checked = True
            Plot.mnuLegend.PerformClick()
            Plot.mnuSaveSetting.PerformClick()
            Plot.Close()
            Dim Archive As New frmDrawArch
            Archive.Show()
            Assert.False(Archive.Impedance.Active)
            Assert.False(Archive.chkVisibleZ.Checked)
            Assert.True(Archive.chkActivateSRight.Checked)
            Assert.False(Archive.chkActivateS.Checked)
            Assert.True(Archive.TChart1.Legend.Visible)
            ' Once the saved settings are cleared, a new plot window is back to an active
            ' impedance series and no legend.
            Run.Main.btnClearArch.PerformClick()
            Plot = Run.ShowNewPlot()
            Assert.True(Plot.Impedance.Active)
            Assert.False(Plot.TChart1.Legend.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TheArchiveWindowDoesTheSame()
        Using Run As New ProgramRun()
            Run.Main.btnDrawArchives.PerformClick()
            Dim Archive As frmDrawArch = ProgramRun.Windows(Of frmDrawArch)().Single()
            ' The archive window must honour the same axis boxes and menus, here on its return
            ' loss and log gain series.
            Archive.chkActivateRLRight.Checked = True
            Assert.Equal(VerticalAxis.Right, Archive.ReturnLoss.VertAxis)
            Archive.chkVisibleLog.Checked = False
            Assert.False(Archive.LogGain.Active)
            Archive.mnuRL.PerformClick()
            Archive.mnuPointOff.PerformClick()
            Assert.False(Archive.ReturnLoss.Pointer.Visible)
            ' Each invalidation overwrites the flag. It therefore ends up telling whether the last
            ' repaint already had 80 as the left axis maximum.
            Dim Repainted As Boolean 'with the new range
            AddHandler Archive.TChart1.Invalidated, Sub() Repainted = Archive.TChart1.Axes.Left.Maximum = 80
            ProgramRun.WithDialog(Sub(Dialog)
                                      ' The editor's fields are filled and OK pressed inside the
                                      ' hook, before the modal editor returns to the menu click.
                                      Dim Editor As frmAxisEditor = Dialog
                                      Editor.txtTitleB.Text = "MHz"
                                      Editor.txtMaxSL.Text = "80"
                                      Editor.chkMNL.Checked = False
                                      Editor.btnOK.PerformClick()
                                  End Sub, Sub() Archive.mnuAxisEditor.PerformClick())
            Assert.Equal("MHz", Archive.TChart1.Axes.Bottom.Title.Text)
            Assert.True(Repainted)
        End Using
    End Sub
End Class
