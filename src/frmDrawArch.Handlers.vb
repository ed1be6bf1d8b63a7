Option Strict Off
Option Explicit On
Imports Steema.TeeChart.Styles

Partial Public Class frmDrawArch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' LoadSettings changes nothing when the settings file is missing or has no name=value lines.
    ''' Otherwise, as it ticks the boxes, each box whose state changes raises the handlers below.
    ''' </summary>
    Private Sub frmDrawArch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadSettings(TChart1)
    End Sub

    ''' <summary>
    ''' ShowPlot strips chkVisible from the box's name and looks the rest up in PlotOfBox, so
    ''' chkVisibleRC becomes RC, which selects the GammaMag series.
    ''' </summary>
    Private Sub chkVisible_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVisibleS.CheckedChanged, chkVisibleX.CheckedChanged, chkVisibleZ.CheckedChanged, chkVisibleR.CheckedChanged, chkVisiblePA.CheckedChanged, chkVisibleRL.CheckedChanged, chkVisibleRC.CheckedChanged, chkVisibleRA.CheckedChanged, chkVisibleLG.CheckedChanged, chkVisiblePG.CheckedChanged, chkVisibleLog.CheckedChanged
        ShowPlot(TChart1, sender)
    End Sub

    ''' <summary>
    ''' PutOnAxis strips Right, chkActivate and chk from the name. For example, chkReflCoefRight
    ''' becomes ReflCoef, so GammaMag moves to the right axis and chkReflCoef is unticked. That
    ''' untick raises this handler again, but PutOnAxis returns at once for an unticked box, so
    ''' there is no loop.
    ''' </summary>
    Private Sub chkActivate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkActivateS.CheckedChanged, chkActivateX.CheckedChanged, chkActivateZ.CheckedChanged, chkActivateR.CheckedChanged, chkActivatePA.CheckedChanged, chkActivateRL.CheckedChanged, chkActivateSRight.CheckedChanged, chkActivateXRight.CheckedChanged, chkActivateZRight.CheckedChanged, chkActivateRRight.CheckedChanged, chkActivatePARight.CheckedChanged, chkActivateRLRight.CheckedChanged, chkReflCoef.CheckedChanged, chkReflectionAngle.CheckedChanged, chkLGain.CheckedChanged, chkPGain.CheckedChanged, chkLogGain.CheckedChanged, chkReflCoefRight.CheckedChanged, chkReflectionAngleRight.CheckedChanged, chkLGainRight.CheckedChanged, chkPGainRight.CheckedChanged, chkLogGainRight.CheckedChanged
        PutOnAxis(TChart1, sender)
    End Sub

    ''' <summary>
    ''' Covers every series on the chart, not just the one picked under Modify Properties.
    ''' </summary>
    Private Sub chkPointsOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPointsOn.CheckedChanged
        ShowPoints(TChart1, chkPointsOn.Checked)
    End Sub

    ''' <summary>
    ''' CheckOne must run first: it leaves only the clicked item checked, so mnuAllCfs.Checked is
    ''' true only when that item was clicked. Otherwise, only the readouts of active plots stay
    ''' visible.
    ''' </summary>
    Private Sub mnuAllCfs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAllCfs.Click, mnuVisiblePlots.Click
        CheckOne(sender)
        ShowReadouts(Me, TChart1, mnuAllCfs.Checked)
    End Sub

    ''' <summary>
    ''' MaximizeChart keeps the earlier bounds in TChart1.Tag. Anything else stored in Tag between
    ''' the two clicks would be restored as bounds.
    ''' </summary>
    Private Sub mnuMaximizePlot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMaximizePlot.Click
        MaximizeChart(TChart1, mnuMaximizePlot)
    End Sub

    ''' <summary>
    ''' PickColor returns Nothing on Cancel, which leaves the colour as it was.
    ''' </summary>
    Private Sub mnuBackGroundColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackGroundColor.Click
        Dim Picked As Object = PickColor(dlgColorSeries, TChart1.Panel.Brush.Color)
        If Picked IsNot Nothing Then TChart1.Panel.Brush.Color = Picked
        TChart1.Invalidate()
    End Sub

    ''' <summary>
    ''' The check mark is toggled first, so the menu and the gradient always agree.
    ''' </summary>
    Private Sub mnuGradient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGradient.Click
        mnuGradient.Checked = Not mnuGradient.Checked
        TChart1.Panel.Gradient.Visible = mnuGradient.Checked
    End Sub

    ''' <summary>
    ''' Overwrites the fixed SettingsFile; every chart window that loads afterwards reads it back.
    ''' </summary>
    Private Sub mnuSaveSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveSetting.Click
        SaveSettings(TChart1)
    End Sub

    ''' <summary>
    ''' InputBox returns an empty string on Cancel, so cancelling keeps the old title.
    ''' </summary>
    Private Sub mnuTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTitle.Click
        Dim Title As String = InputBox("Chart title", "Chart Title", TChart1.Header.Text)
        If Title <> "" Then TChart1.Header.Text = Title
        TChart1.Invalidate()
    End Sub

    Private Sub mnuTitlecolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTitlecolor.Click
        Dim Picked As Object = PickColor(dlgColorSeries, TChart1.Header.Font.Color)
        If Picked IsNot Nothing Then TChart1.Header.Font.Color = Picked
        TChart1.Invalidate()
    End Sub

    ''' <summary>
    ''' The Modify Properties items work as one radio group. PickedPlot uses the checked item's
    ''' Index as the series index, so their order must match TChart1.Series. With nothing checked,
    ''' series 0 is used.
    ''' </summary>
    Private Sub mnuPlot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuS.Click, mnuZ.Click, mnuXX.Click, mnuR.Click, mnuPA.Click, mnuRL.Click, mnuGammaMag.Click, mnuGammaAng.Click, mnuLinearGain.Click, mnuPhaseGain.Click, mnuLogGain.Click
        CheckOne(sender)
    End Sub

    ''' <summary>
    ''' The pointer brush is set as well, so the markers take the line's new colour.
    ''' </summary>
    Private Sub mnuColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuColor.Click
        Dim Curve As Series = PickedPlot(TChart1, mnuModifyProperties)
        Dim Picked As Object = PickColor(dlgColorSeries, Curve.Color)
        If Picked IsNot Nothing Then Curve.Color = Picked : Curve.Pointer.Brush.Color = Picked
        TChart1.Invalidate()
    End Sub

    ''' <summary>
    ''' mnuPointOn shows the picked plot's points and mnuPointOff hides them.
    ''' </summary>
    Private Sub mnuPointOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPointOn.Click, mnuPointOff.Click
        PickedPlot(TChart1, mnuModifyProperties).Pointer.Visible = sender Is mnuPointOn
        TChart1.Invalidate()
    End Sub

    ''' <summary>
    ''' CheckOne runs first so that mnuXY.Checked reflects this click. The marks tip follows the
    ''' plot picked at the time of the click and does not move when the pick changes later.
    ''' </summary>
    Private Sub mnuX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuX.Click, mnuXY.Click
        CheckOne(sender)
        MarksTip1.Series = PickedPlot(TChart1, mnuModifyProperties)
        MarksTip1.Style = If(mnuXY.Checked, MarksStyles.XY, MarksStyles.Value)
    End Sub

    Private Sub mnuLegend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLegend.Click
        mnuLegend.Checked = Not mnuLegend.Checked
        TChart1.Legend.Visible = mnuLegend.Checked
    End Sub

    ''' <summary>
    ''' Flips only the clicked item, then copies all four check marks to the Plot On/Off boxes. Each
    ''' box whose state changes goes through chkVisible_CheckedChanged.
    ''' </summary>
    Private Sub mnuSeriesVisible_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSeriesVs.Click, mnuSeriesVz.Click, mnuSeriesVr.Click, mnuSeriesVRes.Click
        sender.Checked = Not sender.Checked
        chkVisibleS.Checked = mnuSeriesVs.Checked
        chkVisibleZ.Checked = mnuSeriesVz.Checked
        chkVisibleX.Checked = mnuSeriesVr.Checked
        chkVisibleR.Checked = mnuSeriesVRes.Checked
    End Sub

    ''' <summary>
    ''' ShowSmithChart divides each resistance and reactance by Zzero, using 50 when Val gives 0.
    ''' For example, R 100 and X -25 become 2 - 0.5j.
    ''' </summary>
    Private Sub mnuSmithy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSmithy.Click
        ShowSmithChart(TChart1, TChart1.Header.Text)
    End Sub

    Private Sub mnuDrawLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDrawLine.Click
        mnuDrawLine.Checked = Not mnuDrawLine.Checked
        DrawLine1.EnableDraw = mnuDrawLine.Checked
    End Sub

    Private Sub mnu3DOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu3DOn.Click, mnu3DOff.Click
        TChart1.Aspect.View3D = sender Is mnu3DOn
    End Sub

    Private Sub mnuRotate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRotate.Click
        mnuRotate.Checked = Not mnuRotate.Checked
        RotateChart.Active = mnuRotate.Checked
    End Sub

    ''' <summary>
    ''' Text that is not numeric, or a cancelled box, leaves the rotation unchanged. CInt rounds
    ''' halves to even, so 12.5 gives 12.
    ''' </summary>
    Private Sub mnuRotateEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRotateEditor.Click
        Dim Rotation As String = InputBox("Rotation (degrees)", "Rotation", CStr(TChart1.Aspect.Rotation))
        If IsNumeric(Rotation) Then TChart1.Aspect.Rotation = CInt(Rotation)
    End Sub

    ''' <summary>Each series' values as they were before the noise filter smoothed them.</summary>
    Private UnfilteredValues As New Dictionary(Of Series, Single())
    ''' <summary>The plot window whose FilterArray smooths this window's plots.</summary>
    Private Smoother As frmDrawS

    ''' <summary>
    ''' FilterPlots first restores any earlier smoothing, so ticking twice never smooths values that
    ''' are already smoothed. Unticking writes the saved values back and empties UnfilteredValues.
    ''' </summary>
    Private Sub chkFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFilter.CheckedChanged
        If chkFilter.Checked = True Then
            ' One frmDrawS is created on the first tick and kept for reuse; only its Smooth method
            ' is used.
            If Smoother Is Nothing Then Smoother = New frmDrawS
            FilterPlots(TChart1, UnfilteredValues, AddressOf Smoother.Smooth)
        Else
            UnfilterPlots(TChart1, UnfilteredValues)
        End If
    End Sub

    ''' <summary>
    ''' A new editor is built for each opening, so no typed values carry over.
    ''' </summary>
    Private Sub mnuAxisEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAxisEditor.Click
        frmDrawS.EditAxes(TChart1, New frmAxisEditor, Me)
    End Sub

    ''' <summary>
    ''' The header line stores the title, the centre and width, Zzero and this Q text. ReadArchive
    ''' later reads the fifth field back as Q.
    ''' </summary>
    Private Sub mnuArchive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuArchive.Click
        Dim FileName As String = AskFile(SaveFileDialogArchive)
        If FileName IsNot Nothing Then WriteArchive(TChart1, FileName, lblQ.Text)
    End Sub

    ''' <summary>
    ''' A file that is not an archive only shows a message, and the plots are left as they were.
    ''' </summary>
    Private Sub mnuImportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportData.Click, mnuOpenDataFile.Click
        Dim FileName As String = AskFile(OpenFileDialogArchives)
        If FileName IsNot Nothing Then ReadArchive(Me, FileName)
    End Sub

    ''' <summary>
    ''' Every item this handler serves has an entry, so the lookup by sender always finds a format.
    ''' A cancelled dialog writes nothing.
    ''' </summary>
    Private Sub mnuBMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBMP.Click, mnuJPEG.Click, mnuGIF.Click, mnuTIFF.Click
        Dim Kinds As New Dictionary(Of Object, Imaging.ImageFormat) From {{mnuBMP, Imaging.ImageFormat.Bmp}, {mnuJPEG, Imaging.ImageFormat.Jpeg}, {mnuGIF, Imaging.ImageFormat.Gif}, {mnuTIFF, Imaging.ImageFormat.Tiff}}
        ExportImage(TChart1, SaveFileDialogImage, Kinds(sender))
    End Sub

    ''' <summary>
    ''' WORD gets the same HTML table as HTML, and EXCEL gets comma-separated text.
    ''' </summary>
    Private Sub mnuWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWord.Click, mnuEXCEL.Click, mnuASCI.Click, mnuHTML.Click, mnuXML.Click
        Dim Kinds As New Dictionary(Of Object, String) From {{mnuWord, "WORD"}, {mnuEXCEL, "EXCEL"}, {mnuASCI, "TEXT"}, {mnuHTML, "HTML"}, {mnuXML, "XML"}}
        ExportData(TChart1, SaveFileDialogData, Kinds(sender))
    End Sub

    ''' <summary>
    ''' The report lists this window's readout captions with their values, followed by the sweep
    ''' table.
    ''' </summary>
    Private Sub mnuReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReport.Click
        WriteReport(Me, TChart1, SaveFileDialogReport)
    End Sub

    ''' <summary>
    ''' Printing errors are shown in a message box rather than thrown.
    ''' </summary>
    Private Sub mnuPRINT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPRINT.Click
        PrintChart(TChart1)
    End Sub

    Private Sub mnuEXIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEXIT.Click
        Close()
    End Sub

    Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        Clipboard.SetImage(TChart1.Bitmap())
    End Sub

End Class
