Imports System.Drawing.Bitmap
Imports System.IO
Imports System.Web.Mail
Imports System.Runtime.InteropServices

Partial Public Class frmDrawArch
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDrawArch))
        Me.TChart1 = New Steema.TeeChart.TChart
        Me.SWR = New Steema.TeeChart.Styles.Line
        Me.Impedance = New Steema.TeeChart.Styles.Line
        Me.Reactance = New Steema.TeeChart.Styles.Line
        Me.Resistance = New Steema.TeeChart.Styles.Line
        Me.PhaseAngle = New Steema.TeeChart.Styles.Line
        Me.ReturnLoss = New Steema.TeeChart.Styles.Line
        Me.GammaMag = New Steema.TeeChart.Styles.Line
        Me.gammaAng = New Steema.TeeChart.Styles.Line
        Me.LinearGain = New Steema.TeeChart.Styles.Line
        Me.PhaseGain = New Steema.TeeChart.Styles.Line
        Me.LogGain = New Steema.TeeChart.Styles.Line
        Me.MarksTip1 = New Steema.TeeChart.Tools.MarksTip
        Me.RotateChart = New Steema.TeeChart.Tools.Rotate
        Me.AxisArrow1 = New Steema.TeeChart.Tools.AxisArrow
        Me.DrawLine1 = New Steema.TeeChart.Tools.DrawLine
        Me.DragPoint1 = New Steema.TeeChart.Tools.DragPoint
        Me.Axis1 = New Steema.TeeChart.Axis(Me.components)
        Me.mnuMain = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuArchive = New System.Windows.Forms.MenuItem
        Me.mnuOpen = New System.Windows.Forms.MenuItem
        Me.mnuOpenDataFile = New System.Windows.Forms.MenuItem
        Me.mnuGraphics = New System.Windows.Forms.MenuItem
        Me.mnuBMP = New System.Windows.Forms.MenuItem
        Me.mnuJPEG = New System.Windows.Forms.MenuItem
        Me.mnuGIF = New System.Windows.Forms.MenuItem
        Me.mnuTIFF = New System.Windows.Forms.MenuItem
        Me.mnuText = New System.Windows.Forms.MenuItem
        Me.mnuWord = New System.Windows.Forms.MenuItem
        Me.mnuEXCEL = New System.Windows.Forms.MenuItem
        Me.mnuASCI = New System.Windows.Forms.MenuItem
        Me.mnuHTML = New System.Windows.Forms.MenuItem
        Me.mnuXML = New System.Windows.Forms.MenuItem
        Me.mnuImport = New System.Windows.Forms.MenuItem
        Me.mnuImportData = New System.Windows.Forms.MenuItem
        Me.mnuReport = New System.Windows.Forms.MenuItem
        Me.mnuPRINT = New System.Windows.Forms.MenuItem
        Me.mnuEXIT = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuCopy = New System.Windows.Forms.MenuItem
        Me.mnuView = New System.Windows.Forms.MenuItem
        Me.mnuAllCfs = New System.Windows.Forms.MenuItem
        Me.mnuVisiblePlots = New System.Windows.Forms.MenuItem
        Me.mnuMaximizePlot = New System.Windows.Forms.MenuItem
        Me.mnuWindow = New System.Windows.Forms.MenuItem
        Me.mnuBackGroundColor = New System.Windows.Forms.MenuItem
        Me.mnuGradient = New System.Windows.Forms.MenuItem
        Me.mnuSaveSetting = New System.Windows.Forms.MenuItem
        Me.mnuAxes = New System.Windows.Forms.MenuItem
        Me.mnuAxisEditor = New System.Windows.Forms.MenuItem
        Me.mnuChartTitle = New System.Windows.Forms.MenuItem
        Me.mnuTitle = New System.Windows.Forms.MenuItem
        Me.mnuTitlecolor = New System.Windows.Forms.MenuItem
        Me.mnuChartSeries = New System.Windows.Forms.MenuItem
        Me.mnuModifyProperties = New System.Windows.Forms.MenuItem
        Me.mnuS = New System.Windows.Forms.MenuItem
        Me.mnuZ = New System.Windows.Forms.MenuItem
        Me.mnuXX = New System.Windows.Forms.MenuItem
        Me.mnuR = New System.Windows.Forms.MenuItem
        Me.mnuPA = New System.Windows.Forms.MenuItem
        Me.mnuRL = New System.Windows.Forms.MenuItem
        Me.mnuGammaMag = New System.Windows.Forms.MenuItem
        Me.mnuGammaAng = New System.Windows.Forms.MenuItem
        Me.mnuLinearGain = New System.Windows.Forms.MenuItem
        Me.mnuPhaseGain = New System.Windows.Forms.MenuItem
        Me.mnuLogGain = New System.Windows.Forms.MenuItem
        Me.mnuColor = New System.Windows.Forms.MenuItem
        Me.mnuPoints = New System.Windows.Forms.MenuItem
        Me.mnuPointOn = New System.Windows.Forms.MenuItem
        Me.mnuPointOff = New System.Windows.Forms.MenuItem
        Me.mnuMarkTips = New System.Windows.Forms.MenuItem
        Me.mnuX = New System.Windows.Forms.MenuItem
        Me.mnuXY = New System.Windows.Forms.MenuItem
        Me.mnuLegend = New System.Windows.Forms.MenuItem
        Me.mnuSeriesVisible = New System.Windows.Forms.MenuItem
        Me.mnuSeriesVs = New System.Windows.Forms.MenuItem
        Me.mnuSeriesVz = New System.Windows.Forms.MenuItem
        Me.mnuSeriesVr = New System.Windows.Forms.MenuItem
        Me.mnuSeriesVRes = New System.Windows.Forms.MenuItem
        Me.mnuSmithy = New System.Windows.Forms.MenuItem
        Me.mnuTools = New System.Windows.Forms.MenuItem
        Me.mnuDrawLine = New System.Windows.Forms.MenuItem
        Me.MenuItem33 = New System.Windows.Forms.MenuItem
        Me.mnu3DOn = New System.Windows.Forms.MenuItem
        Me.mnu3DOff = New System.Windows.Forms.MenuItem
        Me.mnuRotate = New System.Windows.Forms.MenuItem
        Me.mnuRotateEditor = New System.Windows.Forms.MenuItem
        Me.dlgColorSeries = New System.Windows.Forms.ColorDialog
        Me.SaveFileDialogImage = New System.Windows.Forms.SaveFileDialog
        Me.SaveFileDialogData = New System.Windows.Forms.SaveFileDialog
        Me.SaveFileDialogArchive = New System.Windows.Forms.SaveFileDialog
        Me.chkActivateS = New System.Windows.Forms.CheckBox
        Me.chkActivateX = New System.Windows.Forms.CheckBox
        Me.chkActivateZ = New System.Windows.Forms.CheckBox
        Me.chkActivateR = New System.Windows.Forms.CheckBox
        Me.SaveFileDialogReport = New System.Windows.Forms.SaveFileDialog
        Me.chkActivateRRight = New System.Windows.Forms.CheckBox
        Me.chkActivateZRight = New System.Windows.Forms.CheckBox
        Me.chkActivateXRight = New System.Windows.Forms.CheckBox
        Me.chkActivateSRight = New System.Windows.Forms.CheckBox
        Me.chkVisibleR = New System.Windows.Forms.CheckBox
        Me.chkVisibleZ = New System.Windows.Forms.CheckBox
        Me.chkVisibleX = New System.Windows.Forms.CheckBox
        Me.chkVisibleS = New System.Windows.Forms.CheckBox
        Me.lblVisible = New System.Windows.Forms.Label
        Me.lblLeftAxis = New System.Windows.Forms.Label
        Me.lblRightAxis = New System.Windows.Forms.Label
        Me.lblPointsOn = New System.Windows.Forms.Label
        Me.chkPointsOn = New System.Windows.Forms.CheckBox
        Me.chkVisiblePA = New System.Windows.Forms.CheckBox
        Me.chkVisibleRL = New System.Windows.Forms.CheckBox
        Me.chkActivateRL = New System.Windows.Forms.CheckBox
        Me.chkActivatePA = New System.Windows.Forms.CheckBox
        Me.chkActivateRLRight = New System.Windows.Forms.CheckBox
        Me.chkActivatePARight = New System.Windows.Forms.CheckBox
        Me.lblFc = New System.Windows.Forms.Label
        Me.lblZ = New System.Windows.Forms.Label
        Me.lblA = New System.Windows.Forms.Label
        Me.lblR = New System.Windows.Forms.Label
        Me.lblX = New System.Windows.Forms.Label
        Me.lblVSW = New System.Windows.Forms.Label
        Me.lblRL = New System.Windows.Forms.Label
        Me.lblFctext = New System.Windows.Forms.Label
        Me.lblZText = New System.Windows.Forms.Label
        Me.lblAngleText = New System.Windows.Forms.Label
        Me.lblRText = New System.Windows.Forms.Label
        Me.lblXText = New System.Windows.Forms.Label
        Me.lblSWRText = New System.Windows.Forms.Label
        Me.lblReturnLossText = New System.Windows.Forms.Label
        Me.lblGammaA = New System.Windows.Forms.Label
        Me.lblGammaAText = New System.Windows.Forms.Label
        Me.lblGammaM = New System.Windows.Forms.Label
        Me.lblGammaMText = New System.Windows.Forms.Label
        Me.lblLgainText = New System.Windows.Forms.Label
        Me.lblLGain = New System.Windows.Forms.Label
        Me.lblAngleGainText = New System.Windows.Forms.Label
        Me.lblAngleGain = New System.Windows.Forms.Label
        Me.lblLogGainText = New System.Windows.Forms.Label
        Me.lblLogGain = New System.Windows.Forms.Label
        Me.chkReflCoef = New System.Windows.Forms.CheckBox
        Me.chkReflectionAngle = New System.Windows.Forms.CheckBox
        Me.chkLGain = New System.Windows.Forms.CheckBox
        Me.chkPGain = New System.Windows.Forms.CheckBox
        Me.chkLogGain = New System.Windows.Forms.CheckBox
        Me.chkVisibleLog = New System.Windows.Forms.CheckBox
        Me.chkVisiblePG = New System.Windows.Forms.CheckBox
        Me.chkVisibleLG = New System.Windows.Forms.CheckBox
        Me.chkVisibleRC = New System.Windows.Forms.CheckBox
        Me.chkVisibleRA = New System.Windows.Forms.CheckBox
        Me.chkLogGainRight = New System.Windows.Forms.CheckBox
        Me.chkPGainRight = New System.Windows.Forms.CheckBox
        Me.chkLGainRight = New System.Windows.Forms.CheckBox
        Me.chkReflectionAngleRight = New System.Windows.Forms.CheckBox
        Me.chkReflCoefRight = New System.Windows.Forms.CheckBox
        Me.lblQ = New System.Windows.Forms.Label
        Me.lblQText = New System.Windows.Forms.Label
        Me.OpenFileDialogArchives = New System.Windows.Forms.OpenFileDialog
        Me.chkFilter = New System.Windows.Forms.CheckBox
        Me.lblFilter = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'TChart1
        '
        Me.TChart1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TChart1.Aspect.View3D = False
        Me.TChart1.Aspect.Zoom = 99
        Me.TChart1.Axes.Bottom.Labels.ValueFormat = "0.0"
        Me.TChart1.Axes.Bottom.Title.Caption = "Frequency MHz"
        Me.TChart1.Axes.Bottom.Title.Font.Size = 9
        Me.TChart1.Axes.Bottom.Title.Lines = New String() {"Frequency MHz"}
        Me.TChart1.Axes.Left.Labels.ValueFormat = "0.000"
        Me.TChart1.Axes.Left.Title.Font.Size = 9
        Me.TChart1.Axes.Left.Title.Lines = New String() {""}
        Me.TChart1.Axes.Right.Labels.ValueFormat = "0.000"
        Me.TChart1.Axes.Top.Labels.Visible = False
        Me.TChart1.BackColor = System.Drawing.Color.White
        Me.TChart1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TChart1.Header.Brush.Gradient.Visible = True
        Me.TChart1.Header.Font.Size = 12
        Me.TChart1.Header.Font.Underline = True
        Me.TChart1.Header.Lines = New String() {"Title Goes Here"}
        Me.TChart1.Legend.Shadow.Visible = False
        Me.TChart1.Legend.Visible = False
        Me.TChart1.Location = New System.Drawing.Point(224, 0)
        Me.TChart1.Name = "TChart1"
        Me.TChart1.Panel.Bevel.ColorOne = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TChart1.Panel.Bevel.ColorTwo = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TChart1.Panel.Bevel.Inner = Steema.TeeChart.Drawing.BevelStyles.Lowered
        Me.TChart1.Panel.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.Lowered
        Me.TChart1.Panel.Brush.Color = System.Drawing.Color.White
        Me.TChart1.Panel.Brush.Gradient.Transparency = 100
        Me.TChart1.Series.Add(Me.SWR)
        Me.TChart1.Series.Add(Me.Impedance)
        Me.TChart1.Series.Add(Me.Reactance)
        Me.TChart1.Series.Add(Me.Resistance)
        Me.TChart1.Series.Add(Me.PhaseAngle)
        Me.TChart1.Series.Add(Me.ReturnLoss)
        Me.TChart1.Series.Add(Me.GammaMag)
        Me.TChart1.Series.Add(Me.gammaAng)
        Me.TChart1.Series.Add(Me.LinearGain)
        Me.TChart1.Series.Add(Me.PhaseGain)
        Me.TChart1.Series.Add(Me.LogGain)
        Me.TChart1.Size = New System.Drawing.Size(528, 312)
        Me.TChart1.TabIndex = 5
        Me.TChart1.Tools.Add(Me.MarksTip1)
        Me.TChart1.Tools.Add(Me.RotateChart)
        Me.TChart1.Tools.Add(Me.AxisArrow1)
        Me.TChart1.Tools.Add(Me.DrawLine1)
        Me.TChart1.Tools.Add(Me.DragPoint1)
        Me.TChart1.Walls.Back.Visible = False
        Me.TChart1.Walls.Bottom.Visible = False
        Me.TChart1.Walls.Left.Visible = False
        Me.TChart1.Walls.Visible = False
        '
        'SWR
        '
        Me.SWR.Brush.Color = System.Drawing.Color.Red
        Me.SWR.Dark3D = False
        Me.SWR.HorizAxis = Steema.TeeChart.Styles.HorizontalAxis.Both
        Me.SWR.Pointer.Brush.Color = System.Drawing.Color.Red
        Me.SWR.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.SWR.Title = "SWR"
        Me.SWR.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        '
        'Impedance
        '
        Me.Impedance.Brush.Color = System.Drawing.Color.Green
        Me.Impedance.Dark3D = False
        Me.Impedance.HorizAxis = Steema.TeeChart.Styles.HorizontalAxis.Both
        Me.Impedance.Pointer.Brush.Color = System.Drawing.Color.Green
        Me.Impedance.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Impedance.Title = "Impedance"
        Me.Impedance.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        '
        'Reactance
        '
        Me.Reactance.Brush.Color = System.Drawing.Color.Yellow
        Me.Reactance.Dark3D = False
        Me.Reactance.HorizAxis = Steema.TeeChart.Styles.HorizontalAxis.Both
        Me.Reactance.Pointer.Brush.Color = System.Drawing.Color.Yellow
        Me.Reactance.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Reactance.Title = "Reactance"
        Me.Reactance.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        '
        'Resistance
        '
        Me.Resistance.Brush.Color = System.Drawing.Color.Blue
        Me.Resistance.Dark3D = False
        Me.Resistance.HorizAxis = Steema.TeeChart.Styles.HorizontalAxis.Both
        Me.Resistance.Pointer.Brush.Color = System.Drawing.Color.Blue
        Me.Resistance.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Resistance.Title = "Resistance"
        Me.Resistance.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        '
        'PhaseAngle
        '
        Me.PhaseAngle.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PhaseAngle.Dark3D = False
        Me.PhaseAngle.HorizAxis = Steema.TeeChart.Styles.HorizontalAxis.Both
        Me.PhaseAngle.Pointer.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PhaseAngle.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.PhaseAngle.Title = "PhaseAngle"
        Me.PhaseAngle.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        '
        'ReturnLoss
        '
        Me.ReturnLoss.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ReturnLoss.Dark3D = False
        Me.ReturnLoss.HorizAxis = Steema.TeeChart.Styles.HorizontalAxis.Both
        Me.ReturnLoss.Pointer.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ReturnLoss.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.ReturnLoss.Title = "ReturnLoss"
        Me.ReturnLoss.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        '
        'GammaMag
        '
        Me.GammaMag.Brush.Color = System.Drawing.Color.Gray
        Me.GammaMag.Dark3D = False
        Me.GammaMag.HorizAxis = Steema.TeeChart.Styles.HorizontalAxis.Both
        Me.GammaMag.Pointer.Brush.Color = System.Drawing.Color.Gray
        Me.GammaMag.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.GammaMag.Title = "GammaMag"
        Me.GammaMag.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        '
        'gammaAng
        '
        Me.gammaAng.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gammaAng.Dark3D = False
        Me.gammaAng.HorizAxis = Steema.TeeChart.Styles.HorizontalAxis.Both
        Me.gammaAng.Pointer.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gammaAng.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.gammaAng.Title = "GammaAng"
        Me.gammaAng.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        '
        'LinearGain
        '
        Me.LinearGain.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinearGain.Dark3D = False
        Me.LinearGain.HorizAxis = Steema.TeeChart.Styles.HorizontalAxis.Both
        Me.LinearGain.Pointer.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinearGain.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.LinearGain.Title = "LinearGain"
        Me.LinearGain.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        '
        'PhaseGain
        '
        Me.PhaseGain.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PhaseGain.Dark3D = False
        Me.PhaseGain.HorizAxis = Steema.TeeChart.Styles.HorizontalAxis.Both
        Me.PhaseGain.Pointer.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PhaseGain.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.PhaseGain.Title = "PhaseGain"
        Me.PhaseGain.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        '
        'LogGain
        '
        Me.LogGain.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LogGain.Dark3D = False
        Me.LogGain.HorizAxis = Steema.TeeChart.Styles.HorizontalAxis.Both
        Me.LogGain.Pointer.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LogGain.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.LogGain.Title = "LogGain"
        Me.LogGain.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        '
        'MarksTip1
        '
        Me.MarksTip1.Series = Me.SWR
        Me.MarksTip1.Style = Steema.TeeChart.Styles.MarksStyles.Value
        '
        'RotateChart
        '
        Me.RotateChart.Active = False
        '
        'DrawLine1
        '
        Me.DrawLine1.EnableDraw = False
        Me.DrawLine1.EnableSelect = False
        Me.DrawLine1.Series = Me.SWR
        '
        'DragPoint1
        '
        Me.DragPoint1.Active = False
        Me.DragPoint1.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Axis1
        '
        Me.Axis1.Horizontal = False
        Me.Axis1.OtherSide = False
        '
        'mnuMain
        '
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.mnuView, Me.mnuWindow, Me.mnuAxes, Me.mnuChartTitle, Me.mnuChartSeries, Me.mnuTools, Me.MenuItem33})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuArchive, Me.mnuOpen, Me.mnuGraphics, Me.mnuText, Me.mnuImport, Me.mnuReport, Me.mnuPRINT, Me.mnuEXIT})
        Me.MenuItem1.Text = "File"
        '
        'mnuArchive
        '
        Me.mnuArchive.Index = 0
        Me.mnuArchive.Text = "Archive Your Chart"
        Me.mnuArchive.Visible = False
        '
        'mnuOpen
        '
        Me.mnuOpen.Index = 1
        Me.mnuOpen.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOpenDataFile})
        Me.mnuOpen.Text = "Open"
        '
        'mnuOpenDataFile
        '
        Me.mnuOpenDataFile.Index = 0
        Me.mnuOpenDataFile.Text = "Archived data Files"
        '
        'mnuGraphics
        '
        Me.mnuGraphics.Index = 2
        Me.mnuGraphics.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBMP, Me.mnuJPEG, Me.mnuGIF, Me.mnuTIFF})
        Me.mnuGraphics.Text = "Export Graphics"
        '
        'mnuBMP
        '
        Me.mnuBMP.Index = 0
        Me.mnuBMP.Text = "BMP"
        '
        'mnuJPEG
        '
        Me.mnuJPEG.Index = 1
        Me.mnuJPEG.Text = "JPEG"
        '
        'mnuGIF
        '
        Me.mnuGIF.Index = 2
        Me.mnuGIF.Text = "GIF"
        '
        'mnuTIFF
        '
        Me.mnuTIFF.Index = 3
        Me.mnuTIFF.Text = "TIFF"
        '
        'mnuText
        '
        Me.mnuText.Index = 3
        Me.mnuText.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWord, Me.mnuEXCEL, Me.mnuASCI, Me.mnuHTML, Me.mnuXML})
        Me.mnuText.Text = "Export Data"
        Me.mnuText.Visible = False
        '
        'mnuWord
        '
        Me.mnuWord.Index = 0
        Me.mnuWord.Text = "WORD"
        '
        'mnuEXCEL
        '
        Me.mnuEXCEL.Index = 1
        Me.mnuEXCEL.Text = "EXCEL"
        '
        'mnuASCI
        '
        Me.mnuASCI.Index = 2
        Me.mnuASCI.Text = "TEXT"
        '
        'mnuHTML
        '
        Me.mnuHTML.Index = 3
        Me.mnuHTML.Text = "HTML Table"
        '
        'mnuXML
        '
        Me.mnuXML.Index = 4
        Me.mnuXML.Text = "XML"
        '
        'mnuImport
        '
        Me.mnuImport.Index = 4
        Me.mnuImport.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuImportData})
        Me.mnuImport.Text = "Import"
        Me.mnuImport.Visible = False
        '
        'mnuImportData
        '
        Me.mnuImportData.Index = 0
        Me.mnuImportData.Text = "Archived Data"
        '
        'mnuReport
        '
        Me.mnuReport.Index = 5
        Me.mnuReport.Text = "Save Report as delimited text"
        Me.mnuReport.Visible = False
        '
        'mnuPRINT
        '
        Me.mnuPRINT.Index = 6
        Me.mnuPRINT.Text = "Print"
        '
        'mnuEXIT
        '
        Me.mnuEXIT.Index = 7
        Me.mnuEXIT.Text = "Exit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCopy})
        Me.MenuItem2.Text = "Edit"
        '
        'mnuCopy
        '
        Me.mnuCopy.Index = 0
        Me.mnuCopy.Text = "Copy"
        '
        'mnuView
        '
        Me.mnuView.Index = 2
        Me.mnuView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAllCfs, Me.mnuVisiblePlots, Me.mnuMaximizePlot})
        Me.mnuView.Text = "View"
        '
        'mnuAllCfs
        '
        Me.mnuAllCfs.Checked = True
        Me.mnuAllCfs.Index = 0
        Me.mnuAllCfs.Text = "All CF Values Displayed"
        '
        'mnuVisiblePlots
        '
        Me.mnuVisiblePlots.Index = 1
        Me.mnuVisiblePlots.Text = "Visible Plot Values Displayed"
        '
        'mnuMaximizePlot
        '
        Me.mnuMaximizePlot.Index = 2
        Me.mnuMaximizePlot.Text = "Maximize Plots"
        '
        'mnuWindow
        '
        Me.mnuWindow.Index = 3
        Me.mnuWindow.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBackGroundColor, Me.mnuGradient, Me.mnuSaveSetting})
        Me.mnuWindow.Text = "Chart Window"
        '
        'mnuBackGroundColor
        '
        Me.mnuBackGroundColor.Index = 0
        Me.mnuBackGroundColor.Text = "Change Back Ground color"
        '
        'mnuGradient
        '
        Me.mnuGradient.Index = 1
        Me.mnuGradient.Text = "Back Ground Gradient On"
        Me.mnuGradient.Visible = False
        '
        'mnuSaveSetting
        '
        Me.mnuSaveSetting.Index = 2
        Me.mnuSaveSetting.Text = "Save Settings"
        '
        'mnuAxes
        '
        Me.mnuAxes.Index = 4
        Me.mnuAxes.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAxisEditor})
        Me.mnuAxes.Text = "Chart Axes"
        '
        'mnuAxisEditor
        '
        Me.mnuAxisEditor.Index = 0
        Me.mnuAxisEditor.Text = "Axis Editor"
        '
        'mnuChartTitle
        '
        Me.mnuChartTitle.Index = 5
        Me.mnuChartTitle.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTitle, Me.mnuTitlecolor})
        Me.mnuChartTitle.Text = "Chart Title"
        '
        'mnuTitle
        '
        Me.mnuTitle.Index = 0
        Me.mnuTitle.Text = "Edit"
        '
        'mnuTitlecolor
        '
        Me.mnuTitlecolor.Index = 1
        Me.mnuTitlecolor.Text = "Color"
        '
        'mnuChartSeries
        '
        Me.mnuChartSeries.Index = 6
        Me.mnuChartSeries.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuModifyProperties, Me.mnuColor, Me.mnuPoints, Me.mnuMarkTips, Me.mnuLegend, Me.mnuSeriesVisible, Me.mnuSmithy})
        Me.mnuChartSeries.Text = "Chart Plots"
        '
        'mnuModifyProperties
        '
        Me.mnuModifyProperties.Index = 0
        Me.mnuModifyProperties.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuS, Me.mnuZ, Me.mnuXX, Me.mnuR, Me.mnuPA, Me.mnuRL, Me.mnuGammaMag, Me.mnuGammaAng, Me.mnuLinearGain, Me.mnuPhaseGain, Me.mnuLogGain})
        Me.mnuModifyProperties.Text = "Pick a Plot to Modify Properties"
        '
        'mnuS
        '
        Me.mnuS.Checked = True
        Me.mnuS.Index = 0
        Me.mnuS.Text = "SWR (S)"
        '
        'mnuZ
        '
        Me.mnuZ.Index = 1
        Me.mnuZ.Text = "Impedance (Z)"
        '
        'mnuXX
        '
        Me.mnuXX.Index = 2
        Me.mnuXX.Text = "Reactance (X)"
        '
        'mnuR
        '
        Me.mnuR.Index = 3
        Me.mnuR.Text = "Resistance (R)"
        '
        'mnuPA
        '
        Me.mnuPA.Index = 4
        Me.mnuPA.Text = "Phase Angle"
        '
        'mnuRL
        '
        Me.mnuRL.Index = 5
        Me.mnuRL.Text = "Return Loss"
        '
        'mnuGammaMag
        '
        Me.mnuGammaMag.Index = 6
        Me.mnuGammaMag.Text = "Reflection Coef."
        '
        'mnuGammaAng
        '
        Me.mnuGammaAng.Index = 7
        Me.mnuGammaAng.Text = "reflection Angle"
        '
        'mnuLinearGain
        '
        Me.mnuLinearGain.Index = 8
        Me.mnuLinearGain.Text = "Linear Gain"
        '
        'mnuPhaseGain
        '
        Me.mnuPhaseGain.Index = 9
        Me.mnuPhaseGain.Text = "Gain Phase"
        '
        'mnuLogGain
        '
        Me.mnuLogGain.Index = 10
        Me.mnuLogGain.Text = "Log Gain"
        '
        'mnuColor
        '
        Me.mnuColor.Index = 1
        Me.mnuColor.Text = "Plot Color"
        '
        'mnuPoints
        '
        Me.mnuPoints.Index = 2
        Me.mnuPoints.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPointOn, Me.mnuPointOff})
        Me.mnuPoints.Text = "Plot Points"
        '
        'mnuPointOn
        '
        Me.mnuPointOn.Index = 0
        Me.mnuPointOn.Text = "On"
        '
        'mnuPointOff
        '
        Me.mnuPointOff.Index = 1
        Me.mnuPointOff.Text = "Off"
        '
        'mnuMarkTips
        '
        Me.mnuMarkTips.Index = 3
        Me.mnuMarkTips.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuX, Me.mnuXY})
        Me.mnuMarkTips.Text = "Show Plot Point Values (Tool Tip)"
        '
        'mnuX
        '
        Me.mnuX.Checked = True
        Me.mnuX.Index = 0
        Me.mnuX.Text = "Y Values"
        '
        'mnuXY
        '
        Me.mnuXY.Index = 1
        Me.mnuXY.Text = "X Y Values"
        '
        'mnuLegend
        '
        Me.mnuLegend.Index = 4
        Me.mnuLegend.Text = "Plot Legend On"
        '
        'mnuSeriesVisible
        '
        Me.mnuSeriesVisible.Index = 5
        Me.mnuSeriesVisible.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSeriesVs, Me.mnuSeriesVz, Me.mnuSeriesVr, Me.mnuSeriesVRes})
        Me.mnuSeriesVisible.Text = "Series Visibility On/Off"
        Me.mnuSeriesVisible.Visible = False
        '
        'mnuSeriesVs
        '
        Me.mnuSeriesVs.Checked = True
        Me.mnuSeriesVs.Index = 0
        Me.mnuSeriesVs.Text = "SWR"
        '
        'mnuSeriesVz
        '
        Me.mnuSeriesVz.Checked = True
        Me.mnuSeriesVz.Index = 1
        Me.mnuSeriesVz.Text = "Impedance"
        '
        'mnuSeriesVr
        '
        Me.mnuSeriesVr.Checked = True
        Me.mnuSeriesVr.Index = 2
        Me.mnuSeriesVr.Text = "Reactance"
        '
        'mnuSeriesVRes
        '
        Me.mnuSeriesVRes.Checked = True
        Me.mnuSeriesVRes.Index = 3
        Me.mnuSeriesVRes.Text = "Resistance"
        '
        'mnuSmithy
        '
        Me.mnuSmithy.Index = 6
        Me.mnuSmithy.Text = "Smith Chart"
        '
        'mnuTools
        '
        Me.mnuTools.Index = 7
        Me.mnuTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDrawLine})
        Me.mnuTools.Text = "Tools"
        '
        'mnuDrawLine
        '
        Me.mnuDrawLine.Index = 0
        Me.mnuDrawLine.Text = "Draw Line On"
        '
        'MenuItem33
        '
        Me.MenuItem33.Enabled = False
        Me.MenuItem33.Index = 8
        Me.MenuItem33.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu3DOn, Me.mnu3DOff, Me.mnuRotate, Me.mnuRotateEditor})
        Me.MenuItem33.Text = "3D"
        Me.MenuItem33.Visible = False
        '
        'mnu3DOn
        '
        Me.mnu3DOn.Index = 0
        Me.mnu3DOn.Text = "3D On"
        '
        'mnu3DOff
        '
        Me.mnu3DOff.Index = 1
        Me.mnu3DOff.Text = "3D Off"
        '
        'mnuRotate
        '
        Me.mnuRotate.Index = 2
        Me.mnuRotate.Text = "Rotate Chart On"
        '
        'mnuRotateEditor
        '
        Me.mnuRotateEditor.Index = 3
        Me.mnuRotateEditor.Text = "Set Rotation Parameters"
        '
        'dlgColorSeries
        '
        Me.dlgColorSeries.Color = System.Drawing.Color.Red
        Me.dlgColorSeries.FullOpen = True
        '
        'SaveFileDialogImage
        '
        Me.SaveFileDialogImage.Filter = "All Files|*.*|(*.bmp)|*.bmp|(*.JPEG)|*.JPEG|(*.GIF)|*.GIF|(*.TIFF)|*.TIFF"
        Me.SaveFileDialogImage.Title = "Save Image File"
        '
        'SaveFileDialogData
        '
        Me.SaveFileDialogData.Filter = "All Files|*.*|(*.doc)|*.doc|(*.xls)|*.xls|(*.txt)|*.txt|(html)|*.html|(*.XML)|*.xm" & _
            "l"
        Me.SaveFileDialogData.Title = "Save Data File"
        '
        'SaveFileDialogArchive
        '
        Me.SaveFileDialogArchive.Filter = "Archived Files (.garmerex)|*.garmerex"
        Me.SaveFileDialogArchive.Title = "Archive"
        '
        'chkActivateS
        '
        Me.chkActivateS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkActivateS.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkActivateS.Checked = True
        Me.chkActivateS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkActivateS.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkActivateS.Location = New System.Drawing.Point(232, 328)
        Me.chkActivateS.Name = "chkActivateS"
        Me.chkActivateS.Size = New System.Drawing.Size(128, 16)
        Me.chkActivateS.TabIndex = 9
        Me.chkActivateS.Text = "SWR --------------------"
        '
        'chkActivateX
        '
        Me.chkActivateX.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkActivateX.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkActivateX.Checked = True
        Me.chkActivateX.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkActivateX.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkActivateX.Location = New System.Drawing.Point(232, 360)
        Me.chkActivateX.Name = "chkActivateX"
        Me.chkActivateX.Size = New System.Drawing.Size(128, 16)
        Me.chkActivateX.TabIndex = 10
        Me.chkActivateX.Text = "Reactance ----------"
        '
        'chkActivateZ
        '
        Me.chkActivateZ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkActivateZ.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkActivateZ.Checked = True
        Me.chkActivateZ.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkActivateZ.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkActivateZ.Location = New System.Drawing.Point(232, 344)
        Me.chkActivateZ.Name = "chkActivateZ"
        Me.chkActivateZ.Size = New System.Drawing.Size(128, 16)
        Me.chkActivateZ.TabIndex = 11
        Me.chkActivateZ.Text = "Impedance ----------"
        '
        'chkActivateR
        '
        Me.chkActivateR.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkActivateR.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkActivateR.Checked = True
        Me.chkActivateR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkActivateR.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkActivateR.Location = New System.Drawing.Point(232, 376)
        Me.chkActivateR.Name = "chkActivateR"
        Me.chkActivateR.Size = New System.Drawing.Size(128, 16)
        Me.chkActivateR.TabIndex = 12
        Me.chkActivateR.Text = "Resistance -----------"
        '
        'SaveFileDialogReport
        '
        Me.SaveFileDialogReport.Filter = "(*.txt)|*.txt"
        Me.SaveFileDialogReport.Title = "Save Report File as TEXT document"
        '
        'chkActivateRRight
        '
        Me.chkActivateRRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkActivateRRight.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkActivateRRight.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkActivateRRight.Location = New System.Drawing.Point(616, 376)
        Me.chkActivateRRight.Name = "chkActivateRRight"
        Me.chkActivateRRight.Size = New System.Drawing.Size(128, 16)
        Me.chkActivateRRight.TabIndex = 19
        Me.chkActivateRRight.Text = "Resistance -----------"
        '
        'chkActivateZRight
        '
        Me.chkActivateZRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkActivateZRight.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkActivateZRight.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkActivateZRight.Location = New System.Drawing.Point(616, 344)
        Me.chkActivateZRight.Name = "chkActivateZRight"
        Me.chkActivateZRight.Size = New System.Drawing.Size(128, 16)
        Me.chkActivateZRight.TabIndex = 18
        Me.chkActivateZRight.Text = "Impedance ----------"
        '
        'chkActivateXRight
        '
        Me.chkActivateXRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkActivateXRight.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkActivateXRight.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkActivateXRight.Location = New System.Drawing.Point(616, 360)
        Me.chkActivateXRight.Name = "chkActivateXRight"
        Me.chkActivateXRight.Size = New System.Drawing.Size(128, 16)
        Me.chkActivateXRight.TabIndex = 17
        Me.chkActivateXRight.Text = "Reactance ----------"
        '
        'chkActivateSRight
        '
        Me.chkActivateSRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkActivateSRight.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkActivateSRight.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkActivateSRight.Location = New System.Drawing.Point(616, 328)
        Me.chkActivateSRight.Name = "chkActivateSRight"
        Me.chkActivateSRight.Size = New System.Drawing.Size(128, 16)
        Me.chkActivateSRight.TabIndex = 16
        Me.chkActivateSRight.Text = "SWR --------------------"
        '
        'chkVisibleR
        '
        Me.chkVisibleR.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.chkVisibleR.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVisibleR.Checked = True
        Me.chkVisibleR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisibleR.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVisibleR.Location = New System.Drawing.Point(384, 376)
        Me.chkVisibleR.Name = "chkVisibleR"
        Me.chkVisibleR.Size = New System.Drawing.Size(24, 16)
        Me.chkVisibleR.TabIndex = 23
        '
        'chkVisibleZ
        '
        Me.chkVisibleZ.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.chkVisibleZ.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVisibleZ.Checked = True
        Me.chkVisibleZ.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisibleZ.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVisibleZ.Location = New System.Drawing.Point(384, 344)
        Me.chkVisibleZ.Name = "chkVisibleZ"
        Me.chkVisibleZ.Size = New System.Drawing.Size(24, 16)
        Me.chkVisibleZ.TabIndex = 22
        '
        'chkVisibleX
        '
        Me.chkVisibleX.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.chkVisibleX.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVisibleX.Checked = True
        Me.chkVisibleX.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisibleX.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVisibleX.Location = New System.Drawing.Point(384, 360)
        Me.chkVisibleX.Name = "chkVisibleX"
        Me.chkVisibleX.Size = New System.Drawing.Size(24, 16)
        Me.chkVisibleX.TabIndex = 21
        '
        'chkVisibleS
        '
        Me.chkVisibleS.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.chkVisibleS.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVisibleS.Checked = True
        Me.chkVisibleS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisibleS.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVisibleS.Location = New System.Drawing.Point(384, 328)
        Me.chkVisibleS.Name = "chkVisibleS"
        Me.chkVisibleS.Size = New System.Drawing.Size(24, 16)
        Me.chkVisibleS.TabIndex = 20
        '
        'lblVisible
        '
        Me.lblVisible.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblVisible.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVisible.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisible.Location = New System.Drawing.Point(360, 312)
        Me.lblVisible.Name = "lblVisible"
        Me.lblVisible.Size = New System.Drawing.Size(80, 16)
        Me.lblVisible.TabIndex = 24
        Me.lblVisible.Text = "Plot On/Off"
        Me.lblVisible.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLeftAxis
        '
        Me.lblLeftAxis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblLeftAxis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLeftAxis.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeftAxis.Location = New System.Drawing.Point(256, 312)
        Me.lblLeftAxis.Name = "lblLeftAxis"
        Me.lblLeftAxis.Size = New System.Drawing.Size(80, 16)
        Me.lblLeftAxis.TabIndex = 25
        Me.lblLeftAxis.Text = "Left Axis"
        Me.lblLeftAxis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRightAxis
        '
        Me.lblRightAxis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRightAxis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRightAxis.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRightAxis.Location = New System.Drawing.Point(640, 312)
        Me.lblRightAxis.Name = "lblRightAxis"
        Me.lblRightAxis.Size = New System.Drawing.Size(80, 16)
        Me.lblRightAxis.TabIndex = 26
        Me.lblRightAxis.Text = "Right Axis"
        Me.lblRightAxis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPointsOn
        '
        Me.lblPointsOn.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblPointsOn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPointsOn.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPointsOn.Location = New System.Drawing.Point(496, 312)
        Me.lblPointsOn.Name = "lblPointsOn"
        Me.lblPointsOn.Size = New System.Drawing.Size(80, 16)
        Me.lblPointsOn.TabIndex = 27
        Me.lblPointsOn.Text = "Points On/Off"
        Me.lblPointsOn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkPointsOn
        '
        Me.chkPointsOn.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.chkPointsOn.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPointsOn.Checked = True
        Me.chkPointsOn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPointsOn.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPointsOn.Location = New System.Drawing.Point(528, 328)
        Me.chkPointsOn.Name = "chkPointsOn"
        Me.chkPointsOn.Size = New System.Drawing.Size(16, 16)
        Me.chkPointsOn.TabIndex = 28
        '
        'chkVisiblePA
        '
        Me.chkVisiblePA.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.chkVisiblePA.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVisiblePA.Checked = True
        Me.chkVisiblePA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisiblePA.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVisiblePA.Location = New System.Drawing.Point(384, 392)
        Me.chkVisiblePA.Name = "chkVisiblePA"
        Me.chkVisiblePA.Size = New System.Drawing.Size(24, 16)
        Me.chkVisiblePA.TabIndex = 29
        '
        'chkVisibleRL
        '
        Me.chkVisibleRL.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.chkVisibleRL.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVisibleRL.Checked = True
        Me.chkVisibleRL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisibleRL.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVisibleRL.Location = New System.Drawing.Point(384, 408)
        Me.chkVisibleRL.Name = "chkVisibleRL"
        Me.chkVisibleRL.Size = New System.Drawing.Size(24, 16)
        Me.chkVisibleRL.TabIndex = 30
        '
        'chkActivateRL
        '
        Me.chkActivateRL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkActivateRL.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkActivateRL.Checked = True
        Me.chkActivateRL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkActivateRL.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkActivateRL.Location = New System.Drawing.Point(232, 408)
        Me.chkActivateRL.Name = "chkActivateRL"
        Me.chkActivateRL.Size = New System.Drawing.Size(128, 16)
        Me.chkActivateRL.TabIndex = 32
        Me.chkActivateRL.Text = "ReturnLoss -----------"
        '
        'chkActivatePA
        '
        Me.chkActivatePA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkActivatePA.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkActivatePA.Checked = True
        Me.chkActivatePA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkActivatePA.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkActivatePA.Location = New System.Drawing.Point(232, 392)
        Me.chkActivatePA.Name = "chkActivatePA"
        Me.chkActivatePA.Size = New System.Drawing.Size(128, 16)
        Me.chkActivatePA.TabIndex = 31
        Me.chkActivatePA.Text = "PhaseAngle -----------"
        '
        'chkActivateRLRight
        '
        Me.chkActivateRLRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkActivateRLRight.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkActivateRLRight.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkActivateRLRight.Location = New System.Drawing.Point(616, 408)
        Me.chkActivateRLRight.Name = "chkActivateRLRight"
        Me.chkActivateRLRight.Size = New System.Drawing.Size(128, 16)
        Me.chkActivateRLRight.TabIndex = 34
        Me.chkActivateRLRight.Text = "ReturnLoss -----------"
        '
        'chkActivatePARight
        '
        Me.chkActivatePARight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkActivatePARight.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkActivatePARight.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkActivatePARight.Location = New System.Drawing.Point(616, 392)
        Me.chkActivatePARight.Name = "chkActivatePARight"
        Me.chkActivatePARight.Size = New System.Drawing.Size(128, 16)
        Me.chkActivatePARight.TabIndex = 33
        Me.chkActivatePARight.Text = "PhaseAngle -----------"
        '
        'lblFc
        '
        Me.lblFc.BackColor = System.Drawing.Color.White
        Me.lblFc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFc.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFc.ForeColor = System.Drawing.Color.Black
        Me.lblFc.Location = New System.Drawing.Point(0, 0)
        Me.lblFc.Name = "lblFc"
        Me.lblFc.Size = New System.Drawing.Size(136, 32)
        Me.lblFc.TabIndex = 35
        Me.lblFc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblZ
        '
        Me.lblZ.BackColor = System.Drawing.Color.White
        Me.lblZ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZ.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZ.ForeColor = System.Drawing.Color.Black
        Me.lblZ.Location = New System.Drawing.Point(0, 32)
        Me.lblZ.Name = "lblZ"
        Me.lblZ.Size = New System.Drawing.Size(136, 32)
        Me.lblZ.TabIndex = 36
        Me.lblZ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA
        '
        Me.lblA.BackColor = System.Drawing.Color.White
        Me.lblA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblA.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA.ForeColor = System.Drawing.Color.Black
        Me.lblA.Location = New System.Drawing.Point(0, 64)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(136, 32)
        Me.lblA.TabIndex = 37
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblR
        '
        Me.lblR.BackColor = System.Drawing.Color.White
        Me.lblR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblR.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR.ForeColor = System.Drawing.Color.Black
        Me.lblR.Location = New System.Drawing.Point(0, 96)
        Me.lblR.Name = "lblR"
        Me.lblR.Size = New System.Drawing.Size(136, 32)
        Me.lblR.TabIndex = 38
        Me.lblR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblX
        '
        Me.lblX.BackColor = System.Drawing.Color.White
        Me.lblX.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblX.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblX.ForeColor = System.Drawing.Color.Black
        Me.lblX.Location = New System.Drawing.Point(0, 128)
        Me.lblX.Name = "lblX"
        Me.lblX.Size = New System.Drawing.Size(136, 32)
        Me.lblX.TabIndex = 39
        Me.lblX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVSW
        '
        Me.lblVSW.BackColor = System.Drawing.Color.White
        Me.lblVSW.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVSW.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVSW.ForeColor = System.Drawing.Color.Black
        Me.lblVSW.Location = New System.Drawing.Point(0, 160)
        Me.lblVSW.Name = "lblVSW"
        Me.lblVSW.Size = New System.Drawing.Size(136, 32)
        Me.lblVSW.TabIndex = 40
        Me.lblVSW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRL
        '
        Me.lblRL.BackColor = System.Drawing.Color.White
        Me.lblRL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRL.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRL.ForeColor = System.Drawing.Color.Black
        Me.lblRL.Location = New System.Drawing.Point(0, 192)
        Me.lblRL.Name = "lblRL"
        Me.lblRL.Size = New System.Drawing.Size(136, 32)
        Me.lblRL.TabIndex = 41
        Me.lblRL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFctext
        '
        Me.lblFctext.BackColor = System.Drawing.Color.White
        Me.lblFctext.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFctext.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFctext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFctext.Location = New System.Drawing.Point(136, 16)
        Me.lblFctext.Name = "lblFctext"
        Me.lblFctext.Size = New System.Drawing.Size(56, 16)
        Me.lblFctext.TabIndex = 42
        Me.lblFctext.Text = "Fc (KHz)"
        Me.lblFctext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblZText
        '
        Me.lblZText.BackColor = System.Drawing.Color.White
        Me.lblZText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZText.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblZText.Location = New System.Drawing.Point(136, 40)
        Me.lblZText.Name = "lblZText"
        Me.lblZText.Size = New System.Drawing.Size(56, 16)
        Me.lblZText.TabIndex = 43
        Me.lblZText.Text = "Z (ohms)"
        Me.lblZText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAngleText
        '
        Me.lblAngleText.BackColor = System.Drawing.Color.White
        Me.lblAngleText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAngleText.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAngleText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAngleText.Location = New System.Drawing.Point(136, 72)
        Me.lblAngleText.Name = "lblAngleText"
        Me.lblAngleText.Size = New System.Drawing.Size(48, 16)
        Me.lblAngleText.TabIndex = 44
        Me.lblAngleText.Text = "A (deg.)"
        Me.lblAngleText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRText
        '
        Me.lblRText.BackColor = System.Drawing.Color.White
        Me.lblRText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRText.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRText.Location = New System.Drawing.Point(136, 104)
        Me.lblRText.Name = "lblRText"
        Me.lblRText.Size = New System.Drawing.Size(56, 16)
        Me.lblRText.TabIndex = 45
        Me.lblRText.Text = "R (ohms)"
        Me.lblRText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblXText
        '
        Me.lblXText.BackColor = System.Drawing.Color.White
        Me.lblXText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblXText.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblXText.Location = New System.Drawing.Point(136, 136)
        Me.lblXText.Name = "lblXText"
        Me.lblXText.Size = New System.Drawing.Size(56, 16)
        Me.lblXText.TabIndex = 46
        Me.lblXText.Text = "X (ohms)"
        Me.lblXText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSWRText
        '
        Me.lblSWRText.BackColor = System.Drawing.Color.White
        Me.lblSWRText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSWRText.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSWRText.ForeColor = System.Drawing.Color.Blue
        Me.lblSWRText.Location = New System.Drawing.Point(136, 168)
        Me.lblSWRText.Name = "lblSWRText"
        Me.lblSWRText.Size = New System.Drawing.Size(40, 16)
        Me.lblSWRText.TabIndex = 47
        Me.lblSWRText.Text = "SWR"
        Me.lblSWRText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReturnLossText
        '
        Me.lblReturnLossText.BackColor = System.Drawing.Color.White
        Me.lblReturnLossText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblReturnLossText.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturnLossText.ForeColor = System.Drawing.Color.Blue
        Me.lblReturnLossText.Location = New System.Drawing.Point(136, 200)
        Me.lblReturnLossText.Name = "lblReturnLossText"
        Me.lblReturnLossText.Size = New System.Drawing.Size(48, 16)
        Me.lblReturnLossText.TabIndex = 48
        Me.lblReturnLossText.Text = "RL (db)"
        Me.lblReturnLossText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGammaA
        '
        Me.lblGammaA.BackColor = System.Drawing.Color.White
        Me.lblGammaA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGammaA.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGammaA.ForeColor = System.Drawing.Color.Black
        Me.lblGammaA.Location = New System.Drawing.Point(0, 256)
        Me.lblGammaA.Name = "lblGammaA"
        Me.lblGammaA.Size = New System.Drawing.Size(136, 32)
        Me.lblGammaA.TabIndex = 49
        Me.lblGammaA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGammaAText
        '
        Me.lblGammaAText.BackColor = System.Drawing.Color.White
        Me.lblGammaAText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGammaAText.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGammaAText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblGammaAText.Location = New System.Drawing.Point(136, 264)
        Me.lblGammaAText.Name = "lblGammaAText"
        Me.lblGammaAText.Size = New System.Drawing.Size(88, 16)
        Me.lblGammaAText.TabIndex = 50
        Me.lblGammaAText.Text = "Reflection Angle"
        Me.lblGammaAText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGammaM
        '
        Me.lblGammaM.BackColor = System.Drawing.Color.White
        Me.lblGammaM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGammaM.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGammaM.ForeColor = System.Drawing.Color.Black
        Me.lblGammaM.Location = New System.Drawing.Point(0, 224)
        Me.lblGammaM.Name = "lblGammaM"
        Me.lblGammaM.Size = New System.Drawing.Size(136, 32)
        Me.lblGammaM.TabIndex = 51
        Me.lblGammaM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGammaMText
        '
        Me.lblGammaMText.BackColor = System.Drawing.Color.White
        Me.lblGammaMText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGammaMText.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGammaMText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblGammaMText.Location = New System.Drawing.Point(136, 232)
        Me.lblGammaMText.Name = "lblGammaMText"
        Me.lblGammaMText.Size = New System.Drawing.Size(88, 16)
        Me.lblGammaMText.TabIndex = 52
        Me.lblGammaMText.Text = "Reflection Coef"
        Me.lblGammaMText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLgainText
        '
        Me.lblLgainText.BackColor = System.Drawing.Color.White
        Me.lblLgainText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLgainText.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLgainText.ForeColor = System.Drawing.Color.Blue
        Me.lblLgainText.Location = New System.Drawing.Point(136, 296)
        Me.lblLgainText.Name = "lblLgainText"
        Me.lblLgainText.Size = New System.Drawing.Size(72, 16)
        Me.lblLgainText.TabIndex = 54
        Me.lblLgainText.Text = "Linear Gain"
        Me.lblLgainText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLGain
        '
        Me.lblLGain.BackColor = System.Drawing.Color.White
        Me.lblLGain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLGain.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLGain.ForeColor = System.Drawing.Color.Black
        Me.lblLGain.Location = New System.Drawing.Point(0, 288)
        Me.lblLGain.Name = "lblLGain"
        Me.lblLGain.Size = New System.Drawing.Size(136, 32)
        Me.lblLGain.TabIndex = 53
        Me.lblLGain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAngleGainText
        '
        Me.lblAngleGainText.BackColor = System.Drawing.Color.White
        Me.lblAngleGainText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAngleGainText.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAngleGainText.ForeColor = System.Drawing.Color.Blue
        Me.lblAngleGainText.Location = New System.Drawing.Point(136, 328)
        Me.lblAngleGainText.Name = "lblAngleGainText"
        Me.lblAngleGainText.Size = New System.Drawing.Size(80, 16)
        Me.lblAngleGainText.TabIndex = 56
        Me.lblAngleGainText.Text = " Gain Phase"
        Me.lblAngleGainText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAngleGain
        '
        Me.lblAngleGain.BackColor = System.Drawing.Color.White
        Me.lblAngleGain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAngleGain.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAngleGain.ForeColor = System.Drawing.Color.Black
        Me.lblAngleGain.Location = New System.Drawing.Point(0, 320)
        Me.lblAngleGain.Name = "lblAngleGain"
        Me.lblAngleGain.Size = New System.Drawing.Size(136, 32)
        Me.lblAngleGain.TabIndex = 55
        Me.lblAngleGain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLogGainText
        '
        Me.lblLogGainText.BackColor = System.Drawing.Color.White
        Me.lblLogGainText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLogGainText.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLogGainText.ForeColor = System.Drawing.Color.Blue
        Me.lblLogGainText.Location = New System.Drawing.Point(136, 360)
        Me.lblLogGainText.Name = "lblLogGainText"
        Me.lblLogGainText.Size = New System.Drawing.Size(80, 16)
        Me.lblLogGainText.TabIndex = 58
        Me.lblLogGainText.Text = "Log Gain (db)"
        Me.lblLogGainText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLogGain
        '
        Me.lblLogGain.BackColor = System.Drawing.Color.White
        Me.lblLogGain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLogGain.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLogGain.ForeColor = System.Drawing.Color.Black
        Me.lblLogGain.Location = New System.Drawing.Point(0, 352)
        Me.lblLogGain.Name = "lblLogGain"
        Me.lblLogGain.Size = New System.Drawing.Size(136, 32)
        Me.lblLogGain.TabIndex = 57
        Me.lblLogGain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkReflCoef
        '
        Me.chkReflCoef.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkReflCoef.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkReflCoef.Checked = True
        Me.chkReflCoef.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReflCoef.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReflCoef.Location = New System.Drawing.Point(232, 424)
        Me.chkReflCoef.Name = "chkReflCoef"
        Me.chkReflCoef.Size = New System.Drawing.Size(128, 16)
        Me.chkReflCoef.TabIndex = 59
        Me.chkReflCoef.Text = "Reflection Coef -----------"
        '
        'chkReflectionAngle
        '
        Me.chkReflectionAngle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkReflectionAngle.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkReflectionAngle.Checked = True
        Me.chkReflectionAngle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReflectionAngle.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReflectionAngle.Location = New System.Drawing.Point(232, 440)
        Me.chkReflectionAngle.Name = "chkReflectionAngle"
        Me.chkReflectionAngle.Size = New System.Drawing.Size(128, 16)
        Me.chkReflectionAngle.TabIndex = 60
        Me.chkReflectionAngle.Text = "Reflection Angle -----------"
        '
        'chkLGain
        '
        Me.chkLGain.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkLGain.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkLGain.Checked = True
        Me.chkLGain.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLGain.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLGain.Location = New System.Drawing.Point(232, 456)
        Me.chkLGain.Name = "chkLGain"
        Me.chkLGain.Size = New System.Drawing.Size(128, 16)
        Me.chkLGain.TabIndex = 61
        Me.chkLGain.Text = "Linear Gain -----------"
        '
        'chkPGain
        '
        Me.chkPGain.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkPGain.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPGain.Checked = True
        Me.chkPGain.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPGain.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPGain.Location = New System.Drawing.Point(232, 472)
        Me.chkPGain.Name = "chkPGain"
        Me.chkPGain.Size = New System.Drawing.Size(128, 16)
        Me.chkPGain.TabIndex = 62
        Me.chkPGain.Text = "Gain Phase -----------"
        '
        'chkLogGain
        '
        Me.chkLogGain.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkLogGain.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkLogGain.Checked = True
        Me.chkLogGain.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLogGain.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLogGain.Location = New System.Drawing.Point(232, 488)
        Me.chkLogGain.Name = "chkLogGain"
        Me.chkLogGain.Size = New System.Drawing.Size(128, 16)
        Me.chkLogGain.TabIndex = 63
        Me.chkLogGain.Text = "Log Gain -----------"
        '
        'chkVisibleLog
        '
        Me.chkVisibleLog.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.chkVisibleLog.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVisibleLog.Checked = True
        Me.chkVisibleLog.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisibleLog.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVisibleLog.Location = New System.Drawing.Point(384, 488)
        Me.chkVisibleLog.Name = "chkVisibleLog"
        Me.chkVisibleLog.Size = New System.Drawing.Size(24, 16)
        Me.chkVisibleLog.TabIndex = 68
        '
        'chkVisiblePG
        '
        Me.chkVisiblePG.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.chkVisiblePG.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVisiblePG.Checked = True
        Me.chkVisiblePG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisiblePG.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVisiblePG.Location = New System.Drawing.Point(384, 472)
        Me.chkVisiblePG.Name = "chkVisiblePG"
        Me.chkVisiblePG.Size = New System.Drawing.Size(24, 16)
        Me.chkVisiblePG.TabIndex = 67
        '
        'chkVisibleLG
        '
        Me.chkVisibleLG.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.chkVisibleLG.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVisibleLG.Checked = True
        Me.chkVisibleLG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisibleLG.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVisibleLG.Location = New System.Drawing.Point(384, 456)
        Me.chkVisibleLG.Name = "chkVisibleLG"
        Me.chkVisibleLG.Size = New System.Drawing.Size(24, 16)
        Me.chkVisibleLG.TabIndex = 66
        '
        'chkVisibleRC
        '
        Me.chkVisibleRC.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.chkVisibleRC.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVisibleRC.Checked = True
        Me.chkVisibleRC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisibleRC.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVisibleRC.Location = New System.Drawing.Point(384, 424)
        Me.chkVisibleRC.Name = "chkVisibleRC"
        Me.chkVisibleRC.Size = New System.Drawing.Size(24, 16)
        Me.chkVisibleRC.TabIndex = 65
        '
        'chkVisibleRA
        '
        Me.chkVisibleRA.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.chkVisibleRA.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVisibleRA.Checked = True
        Me.chkVisibleRA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisibleRA.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVisibleRA.Location = New System.Drawing.Point(384, 440)
        Me.chkVisibleRA.Name = "chkVisibleRA"
        Me.chkVisibleRA.Size = New System.Drawing.Size(24, 16)
        Me.chkVisibleRA.TabIndex = 64
        '
        'chkLogGainRight
        '
        Me.chkLogGainRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLogGainRight.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkLogGainRight.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLogGainRight.Location = New System.Drawing.Point(616, 488)
        Me.chkLogGainRight.Name = "chkLogGainRight"
        Me.chkLogGainRight.Size = New System.Drawing.Size(128, 16)
        Me.chkLogGainRight.TabIndex = 73
        Me.chkLogGainRight.Text = "Log Gain -----------"
        '
        'chkPGainRight
        '
        Me.chkPGainRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkPGainRight.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPGainRight.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPGainRight.Location = New System.Drawing.Point(616, 472)
        Me.chkPGainRight.Name = "chkPGainRight"
        Me.chkPGainRight.Size = New System.Drawing.Size(128, 16)
        Me.chkPGainRight.TabIndex = 72
        Me.chkPGainRight.Text = "Gain Phase -----------"
        '
        'chkLGainRight
        '
        Me.chkLGainRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLGainRight.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkLGainRight.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLGainRight.Location = New System.Drawing.Point(616, 456)
        Me.chkLGainRight.Name = "chkLGainRight"
        Me.chkLGainRight.Size = New System.Drawing.Size(128, 16)
        Me.chkLGainRight.TabIndex = 71
        Me.chkLGainRight.Text = "Linear Gain -----------"
        '
        'chkReflectionAngleRight
        '
        Me.chkReflectionAngleRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkReflectionAngleRight.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkReflectionAngleRight.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReflectionAngleRight.Location = New System.Drawing.Point(616, 440)
        Me.chkReflectionAngleRight.Name = "chkReflectionAngleRight"
        Me.chkReflectionAngleRight.Size = New System.Drawing.Size(128, 16)
        Me.chkReflectionAngleRight.TabIndex = 70
        Me.chkReflectionAngleRight.Text = "Reflection Angle -----------"
        '
        'chkReflCoefRight
        '
        Me.chkReflCoefRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkReflCoefRight.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkReflCoefRight.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReflCoefRight.Location = New System.Drawing.Point(616, 424)
        Me.chkReflCoefRight.Name = "chkReflCoefRight"
        Me.chkReflCoefRight.Size = New System.Drawing.Size(128, 16)
        Me.chkReflCoefRight.TabIndex = 69
        Me.chkReflCoefRight.Text = "Reflection Coef -----------"
        '
        'lblQ
        '
        Me.lblQ.BackColor = System.Drawing.Color.White
        Me.lblQ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblQ.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQ.ForeColor = System.Drawing.Color.Black
        Me.lblQ.Location = New System.Drawing.Point(0, 384)
        Me.lblQ.Name = "lblQ"
        Me.lblQ.Size = New System.Drawing.Size(136, 32)
        Me.lblQ.TabIndex = 76
        Me.lblQ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblQ.Visible = False
        '
        'lblQText
        '
        Me.lblQText.BackColor = System.Drawing.Color.White
        Me.lblQText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblQText.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQText.ForeColor = System.Drawing.Color.Blue
        Me.lblQText.Location = New System.Drawing.Point(136, 392)
        Me.lblQText.Name = "lblQText"
        Me.lblQText.Size = New System.Drawing.Size(80, 16)
        Me.lblQText.TabIndex = 77
        Me.lblQText.Text = "Q"
        Me.lblQText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblQText.Visible = False
        '
        'OpenFileDialogArchives
        '
        Me.OpenFileDialogArchives.Filter = "Archived Files (*.garmerex)|*.garmerex"
        '
        'chkFilter
        '
        Me.chkFilter.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.chkFilter.Location = New System.Drawing.Point(528, 400)
        Me.chkFilter.Name = "chkFilter"
        Me.chkFilter.Size = New System.Drawing.Size(16, 16)
        Me.chkFilter.TabIndex = 79
        '
        'lblFilter
        '
        Me.lblFilter.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblFilter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFilter.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilter.Location = New System.Drawing.Point(472, 384)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(128, 16)
        Me.lblFilter.TabIndex = 80
        Me.lblFilter.Text = "Noise Filter On/Off"
        Me.lblFilter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmDrawArch
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(752, 509)
        Me.Controls.Add(Me.lblFilter)
        Me.Controls.Add(Me.chkFilter)
        Me.Controls.Add(Me.lblQText)
        Me.Controls.Add(Me.lblQ)
        Me.Controls.Add(Me.chkLogGainRight)
        Me.Controls.Add(Me.chkPGainRight)
        Me.Controls.Add(Me.chkLGainRight)
        Me.Controls.Add(Me.chkReflectionAngleRight)
        Me.Controls.Add(Me.chkReflCoefRight)
        Me.Controls.Add(Me.chkVisibleLog)
        Me.Controls.Add(Me.chkVisiblePG)
        Me.Controls.Add(Me.chkVisibleLG)
        Me.Controls.Add(Me.chkVisibleRC)
        Me.Controls.Add(Me.chkVisibleRA)
        Me.Controls.Add(Me.chkLogGain)
        Me.Controls.Add(Me.chkPGain)
        Me.Controls.Add(Me.chkLGain)
        Me.Controls.Add(Me.chkReflectionAngle)
        Me.Controls.Add(Me.chkReflCoef)
        Me.Controls.Add(Me.lblLogGainText)
        Me.Controls.Add(Me.lblLogGain)
        Me.Controls.Add(Me.lblAngleGainText)
        Me.Controls.Add(Me.lblAngleGain)
        Me.Controls.Add(Me.lblLgainText)
        Me.Controls.Add(Me.lblLGain)
        Me.Controls.Add(Me.lblGammaMText)
        Me.Controls.Add(Me.lblGammaM)
        Me.Controls.Add(Me.lblGammaAText)
        Me.Controls.Add(Me.lblGammaA)
        Me.Controls.Add(Me.lblReturnLossText)
        Me.Controls.Add(Me.lblSWRText)
        Me.Controls.Add(Me.lblXText)
        Me.Controls.Add(Me.lblRText)
        Me.Controls.Add(Me.lblAngleText)
        Me.Controls.Add(Me.lblZText)
        Me.Controls.Add(Me.lblFctext)
        Me.Controls.Add(Me.lblRL)
        Me.Controls.Add(Me.lblVSW)
        Me.Controls.Add(Me.lblX)
        Me.Controls.Add(Me.lblR)
        Me.Controls.Add(Me.lblA)
        Me.Controls.Add(Me.lblZ)
        Me.Controls.Add(Me.lblFc)
        Me.Controls.Add(Me.chkActivateRLRight)
        Me.Controls.Add(Me.chkActivatePARight)
        Me.Controls.Add(Me.chkActivateRL)
        Me.Controls.Add(Me.chkActivatePA)
        Me.Controls.Add(Me.chkVisibleRL)
        Me.Controls.Add(Me.chkVisiblePA)
        Me.Controls.Add(Me.chkPointsOn)
        Me.Controls.Add(Me.lblPointsOn)
        Me.Controls.Add(Me.lblRightAxis)
        Me.Controls.Add(Me.lblLeftAxis)
        Me.Controls.Add(Me.lblVisible)
        Me.Controls.Add(Me.chkVisibleR)
        Me.Controls.Add(Me.chkVisibleZ)
        Me.Controls.Add(Me.chkVisibleX)
        Me.Controls.Add(Me.chkVisibleS)
        Me.Controls.Add(Me.chkActivateRRight)
        Me.Controls.Add(Me.chkActivateZRight)
        Me.Controls.Add(Me.chkActivateXRight)
        Me.Controls.Add(Me.chkActivateSRight)
        Me.Controls.Add(Me.chkActivateR)
        Me.Controls.Add(Me.chkActivateZ)
        Me.Controls.Add(Me.chkActivateX)
        Me.Controls.Add(Me.chkActivateS)
        Me.Controls.Add(Me.TChart1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mnuMain
        Me.Name = "frmDrawArch"
        Me.Text = "BRAVO PC Vision GRAPHS  (Archives)                                  GARMEREX Technology"
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
