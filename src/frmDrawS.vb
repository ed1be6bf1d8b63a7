Option Strict Off
Option Explicit On
Imports Steema.TeeChart.Styles
Imports stdole

Partial Public Class frmDrawS
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code"
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' The WithEvents fields are bound to their handlers through Handles clauses. Assigning a new
	''' object to one of these fields unhooks the handlers from the old object and hooks them to the
	''' new one. Setting a field to Nothing leaves its handlers silent. Friend makes the fields
	''' reachable from other forms in the same assembly.
	''' </summary>
	Friend WithEvents lblFilter As System.Windows.Forms.Label
	Friend WithEvents chkMinZoom As System.Windows.Forms.CheckBox
	Friend WithEvents lblMinZoom As System.Windows.Forms.Label
	Friend WithEvents lblFreqCur As System.Windows.Forms.Label
	Friend WithEvents lbltest As System.Windows.Forms.Label
	''' <summary>
	''' When the user moves the scroll bar, Value stays between Minimum and Maximum - LargeChange +
	''' 1. For example, with Maximum 100 and LargeChange 10 the highest value reached is 91. Any
	''' code that maps Value to a data index must allow for that ceiling.
	''' </summary>
	Friend WithEvents scb1 As System.Windows.Forms.HScrollBar
	Friend WithEvents mnuGD As System.Windows.Forms.MenuItem
	Friend WithEvents chkGD As System.Windows.Forms.CheckBox
	Friend WithEvents chkVisibleGD As System.Windows.Forms.CheckBox
	Friend WithEvents chkGDRight As System.Windows.Forms.CheckBox
	Friend WithEvents lblGD As System.Windows.Forms.Label
	Friend WithEvents lblGDtext As System.Windows.Forms.Label
	Friend WithEvents GroupDelay As Steema.TeeChart.Styles.Line
	''' <summary>
	''' This is one of two preview dialogs on the form; prtPrev is the other. Each is shown on its
	''' own.
	''' </summary>
	Friend WithEvents prtPreviewDlg As System.Windows.Forms.PrintPreviewDialog
	''' <summary>
	''' SWR, Impedance, Resistance, Reactance and the other Line series are drawn on this chart.
	''' Each series' visibility and axis follow the matching chkVisible and chkActivate boxes.
	''' </summary>
	Friend WithEvents TChart1 As Steema.TeeChart.TChart
	Friend WithEvents Axis1 As Steema.TeeChart.Axis
	Friend WithEvents MarksTip1 As Steema.TeeChart.Tools.MarksTip
	Friend WithEvents prtPreview As System.Windows.Forms.MenuItem
	Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
	Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem33 As System.Windows.Forms.MenuItem
	Friend WithEvents mnuGraphics As System.Windows.Forms.MenuItem
	Friend WithEvents mnuText As System.Windows.Forms.MenuItem
	Friend WithEvents mnuPRINT As System.Windows.Forms.MenuItem
	Friend WithEvents mnuEXIT As System.Windows.Forms.MenuItem
	Friend WithEvents mnuBMP As System.Windows.Forms.MenuItem
	Friend WithEvents prtPrev As System.Windows.Forms.PrintPreviewDialog
	Friend WithEvents prtDocAllDlg As System.Windows.Forms.PrintDialog
	''' <summary>
	''' PrintPage is raised once per page and keeps being raised while the handler sets HasMorePages
	''' to True. Anything used to track pages has to be reset before each Print call.
	''' </summary>
	Friend WithEvents prtDocAll As System.Drawing.Printing.PrintDocument
	Friend WithEvents mnuJPEG As System.Windows.Forms.MenuItem
	Friend WithEvents mnuPrintAll As System.Windows.Forms.MenuItem
	Friend WithEvents chkFilter As System.Windows.Forms.CheckBox
	Friend WithEvents mnuSavedMem As System.Windows.Forms.MenuItem
	Friend WithEvents mnuGIF As System.Windows.Forms.MenuItem
	Friend WithEvents mnuAxisEditor As System.Windows.Forms.MenuItem
	Friend WithEvents lblColSwr As System.Windows.Forms.Label
	Friend WithEvents mnuSaveSetting As System.Windows.Forms.MenuItem
	Friend WithEvents mnuTIFF As System.Windows.Forms.MenuItem
	Friend WithEvents mnuASCI As System.Windows.Forms.MenuItem
	Friend WithEvents mnuEXCEL As System.Windows.Forms.MenuItem
	''' <summary>
	''' A TeeChart function series computes its points from its source series. It only reflects new
	''' data after that source is refreshed.
	''' </summary>
	Friend WithEvents Maxima As Steema.TeeChart.Functions.High
	Friend WithEvents mnuHTML As System.Windows.Forms.MenuItem
	Friend WithEvents mnuXML As System.Windows.Forms.MenuItem
	Friend WithEvents mnuAxes As System.Windows.Forms.MenuItem
	Friend WithEvents mnuChartTitle As System.Windows.Forms.MenuItem
	Friend WithEvents lblRealData As System.Windows.Forms.Label
	Friend WithEvents mnuChartSeries As System.Windows.Forms.MenuItem
	Friend WithEvents mnuColor As System.Windows.Forms.MenuItem
	Friend WithEvents mnuPoints As System.Windows.Forms.MenuItem
	Friend WithEvents mnuSeriesVisible As System.Windows.Forms.MenuItem
	Friend WithEvents mnuTools As System.Windows.Forms.MenuItem
	Friend WithEvents mnuMarkTips As System.Windows.Forms.MenuItem
	Friend WithEvents mnuXY As System.Windows.Forms.MenuItem
	Friend WithEvents mnu3DOn As System.Windows.Forms.MenuItem
	Friend WithEvents mnu3DOff As System.Windows.Forms.MenuItem
	Friend WithEvents mnuPointOn As System.Windows.Forms.MenuItem
	Friend WithEvents mnuPointOff As System.Windows.Forms.MenuItem
	Friend WithEvents mnuTitle As System.Windows.Forms.MenuItem
	Friend WithEvents mnuRotate As System.Windows.Forms.MenuItem
	''' <summary>
	''' A Windows Forms timer raises Tick on the UI thread. The handler can touch controls directly,
	''' but a slow handler freezes the form, and ticks do not pile up while it runs.
	''' </summary>
	Friend WithEvents tmrGetData As System.Windows.Forms.Timer
	''' <summary>
	''' Color holds the user's pick only when ShowDialog returns OK. After Cancel it keeps the
	''' previous value.
	''' </summary>
	Friend WithEvents dlgColorSeries As System.Windows.Forms.ColorDialog
	''' <summary>
	''' Rotation only has a visible effect while the chart is drawn in 3D. The mnu3DOn and mnu3DOff
	''' items switch that mode.
	''' </summary>
	Friend WithEvents RotateChart As Steema.TeeChart.Tools.Rotate
	Friend WithEvents mnuRotateEditor As System.Windows.Forms.MenuItem
	Friend WithEvents mnuX As System.Windows.Forms.MenuItem
	''' <summary>
	''' If the user cancels, FileName holds whatever it held before. Callers must check the
	''' DialogResult before writing a file.
	''' </summary>
	Friend WithEvents SaveFileDialogImage As System.Windows.Forms.SaveFileDialog
	Friend WithEvents mnuWindow As System.Windows.Forms.MenuItem
	Friend WithEvents mnuBackGroundColor As System.Windows.Forms.MenuItem
	Friend WithEvents mnuGradient As System.Windows.Forms.MenuItem
	Friend WithEvents mnuLegend As System.Windows.Forms.MenuItem
	Friend WithEvents chkTimer As System.Windows.Forms.CheckBox
	Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
	Friend WithEvents mnuCopy As System.Windows.Forms.MenuItem
	Friend WithEvents SaveFileDialogData As System.Windows.Forms.SaveFileDialog
	Friend WithEvents mnuWord As System.Windows.Forms.MenuItem
	Friend WithEvents mnuImport As System.Windows.Forms.MenuItem
	Friend WithEvents mnuImportData As System.Windows.Forms.MenuItem
	Friend WithEvents mnuArchive As System.Windows.Forms.MenuItem
	Friend WithEvents SaveFileDialogArchive As System.Windows.Forms.SaveFileDialog
	Friend WithEvents mnuTitlecolor As System.Windows.Forms.MenuItem
	Friend WithEvents AxisArrow1 As Steema.TeeChart.Tools.AxisArrow
	Friend WithEvents DrawLine1 As Steema.TeeChart.Tools.DrawLine
	''' <summary>
	''' Dragging a point edits the values stored in the series itself. The form's arrays keep their
	''' old numbers unless the drag event copies the change back.
	''' </summary>
	Friend WithEvents DragPoint1 As Steema.TeeChart.Tools.DragPoint
	Friend WithEvents mnuDrawLine As System.Windows.Forms.MenuItem
	Friend WithEvents lblQ As System.Windows.Forms.Label
	Friend WithEvents chkActivateS As System.Windows.Forms.CheckBox
	Friend WithEvents chkActivateX As System.Windows.Forms.CheckBox
	Friend WithEvents chkActivateR As System.Windows.Forms.CheckBox
	Friend WithEvents chkActivateZ As System.Windows.Forms.CheckBox
	Friend WithEvents lblQText As System.Windows.Forms.Label
	Friend WithEvents chkLGain As System.Windows.Forms.CheckBox
	Friend WithEvents chkPGain As System.Windows.Forms.CheckBox
	Friend WithEvents chkLogGain As System.Windows.Forms.CheckBox
	Friend WithEvents chkVisibleLog As System.Windows.Forms.CheckBox
	Friend WithEvents chkVisiblePG As System.Windows.Forms.CheckBox
	Friend WithEvents chkVisibleLG As System.Windows.Forms.CheckBox
	Friend WithEvents chkVisibleRC As System.Windows.Forms.CheckBox
	Friend WithEvents chkVisibleRA As System.Windows.Forms.CheckBox
	Friend WithEvents chkLogGainRight As System.Windows.Forms.CheckBox
	Friend WithEvents chkPGainRight As System.Windows.Forms.CheckBox
	Friend WithEvents chkLGainRight As System.Windows.Forms.CheckBox
	Friend WithEvents chkReflectionAngleRight As System.Windows.Forms.CheckBox
	Friend WithEvents chkReflCoefRight As System.Windows.Forms.CheckBox
	Friend WithEvents GammaMag As Steema.TeeChart.Styles.Line
	Friend WithEvents gammaAng As Steema.TeeChart.Styles.Line
	Friend WithEvents LinearGain As Steema.TeeChart.Styles.Line
	Friend WithEvents PhaseGain As Steema.TeeChart.Styles.Line
	Friend WithEvents mnuMaximizePlot As System.Windows.Forms.MenuItem
	Friend WithEvents LogGain As Steema.TeeChart.Styles.Line
	Friend WithEvents mnuVisiblePlots As System.Windows.Forms.MenuItem
	Friend WithEvents mnuGammaMag As System.Windows.Forms.MenuItem
	Friend WithEvents mnuGammaAng As System.Windows.Forms.MenuItem
	Friend WithEvents mnuLinearGain As System.Windows.Forms.MenuItem
	Friend WithEvents mnuPhaseGain As System.Windows.Forms.MenuItem
	Friend WithEvents mnuLogGain As System.Windows.Forms.MenuItem
	Friend WithEvents mnuAllCfs As System.Windows.Forms.MenuItem
	Friend WithEvents mnuView As System.Windows.Forms.MenuItem
#End Region
	
#Region "Global Variables"
	'Data array through which data is sent from frmComPort1 to
	'this form
	Dim BravoDataArray() As String
	'Keeps track of the way many data sets have been received
	'until the "done" flag has been received
	Dim BravoDataCount As Integer
	
	'Keeps track of the data file version number
	'to help extract the data input properly
	Dim VersionNumber As String
	
	'Array for the induvidual frequencys
	Dim Freq() As Single
	'Center Frequencys
	Dim SystemFc As Single
	'Width of the Frequencys
	Dim SystemWidth As Single
	'System Sweep Width
	Public Shared SW As Single
	'Numbers of points in frequency band (SW = (points - 1)Delta f)
	Dim NumberOfPoints As Single
	' NumberOfPoints - 1 , for alignment 
	Dim SweepPoints As Single
	
	' Data Mode (Single or Broad)
	Dim GlobalDataMode As String
	' Array for the S,Z,R,X , return loss etc 
	' After discarding the entries that fall outside
	' the start and end frequency entered
	Dim PlotLow, PlotHigh As Integer
	' Indexes for getting the valid data entries in tne arrays
	Dim UpperValidDataIndex, LowerValidDataIndex As Integer
	Dim Zzero As String
	' Q of the Antenna
	Dim Q As Single
	'Plot type indicating if Left and Right axes
	' have multiplots
	Dim LeftPlotType, RightPlotType As Integer
	
	' Variables used in toggling the Gd_graph
	' on and off. When GD is on there is a new function
	' defined and a line series is added to the chart.
	' when GD is turned off the function is deleted
	' from chart and the series is removed. Flag check 
	' to see if the the GD has been turned on or off.
	Dim mnuGDcheck As Boolean
	
	
	' The array which will hold the S parameters  
	Dim SFinalArray() As Single
	' The array which will hold the Z parameters
	Dim ZFinalArray() As Single
	' The array which will hold the X parameters 
	Dim XFinalArray() As Single
	' The array which will hold the R parameters  
	Dim RFinalArray() As Single
	' The array which will hold the Angle
	Dim AngleArray() As Single
	' The array which will hold the Return loss data 
	Dim ReturnLossArray() As Single
	' The array which will hold the GammaR parameter
	Dim GammaRarray() As Single
	' The array which will hold the GammaJ parameter
	Dim GammaJarray() As Single
	' The array which will hold the GammaMag parameter
	Dim GammaMagArray() As Single
	' The array which will hold the gammaAng parameter
	Dim GammaAngArray() As Single
	' The array which will hold the Lgain 
	Dim LgainArray() As Single
	' The array which will hold the Pgain 
	Dim PgainArray() As Single
	' The array which will hold the Linear Gain parameter 
	Dim LinearGainArray() As Single
	' The array which will hold the PhaseAngle Gain parameter
	Dim PhaseAngleGainArray() As Single
	' The Array which will hold the Gain Log parameter
	Dim GainLogArray() As Single
	' The array which will hold the GD parameter
	Dim GroupDelayArray() As Single
	' Stepsize for frequecies.
	Dim StepFreq As Single
	
	' Arrays to contain the filtered data
	Dim Sfilter() As Single 'values of LF Signal
	Dim Zfilter() As Single
	Dim Xfilter() As Single
	Dim Rfilter() As Single
	Dim PhaseAnglefilter() As Single
	Dim RLfilter() As Single
	Dim GammaMagfilter() As Single
	Dim GammaAngfilter() As Single
	Dim LinearGainfilter() As Single
	Dim PhaseGainfilter() As Single
	Dim GainLogfilter() As Single
	Dim GroupDelayfilter() As Single
	''' <summary>
	''' One filtered array exists per plotted quantity. Each one mirrors the matching final array
	''' above and is indexed by the same frequency position.
	''' </summary>
	Dim FinalFilteredArray() As Single
	
	' Flags to indicate whether gradient,rotate and legend are basically visible or invisible
	Dim verifyGradient As Boolean
	Dim verifyRotate As Boolean
	Dim verifyLegend As Boolean
	Dim verifyLeftAxis As Boolean
	Dim verifyRightAxis As Boolean
	Dim verifyBottomAxis As Boolean
	Dim verifyTopAxis As Boolean
	
	' Flag to indicates after DrawLine1 annotation tool is one or off.
	Dim verifyDrawLine As Boolean
	
	'INDICATE WHICH SERIES HAS BEEN SELECTED ON MOUSEDOWN
	Dim SeriesPicked As Integer
	
	' cARRAY POSITION
	Dim X1pos As Single
	Dim Y1pos As Single
	Dim X2pos As Single
	Dim Y2pos As Single
	Dim deltaX, deltaY As Single
	Dim X1Fpos As Integer
	Dim X1Ipos As Integer
	Dim X2Fpos As Integer
	Dim X2Ipos As Integer
	Dim deltaX1Fpos As Integer
	Dim deltaX1Ipos As Integer
	Dim deltaX2Fpos As Integer
	Dim deltaX2Ipos As Integer
	
	''' <summary>
	''' Cursor position and index state used while the cursor is moved across the sweep.
	''' </summary>
	Dim curPos1 As Integer
	Dim CursorL As Integer
	Dim MaxIndex As Integer
	
	' Variable for the axis Autoscales during a sweep
	' after checked! AS is a 3 digit binary number 
	' assigned from right to left as XX1 Y1Y2Y3(for right axis) 
	' and x1 y1y2y3 (for left axis ).
	' if all are zero then autoscale is enabled 
	' else is disabled in either axis. 
	' in case components are unckecked after 
	' disabling the autoscale then they are reset ...
	' to 1 
	Dim AS1Right, AS2Right, AS3Right As Integer
	''' <summary>
	''' These follow the same bit scheme as the right-axis flags above. The left axis autoscales
	''' only when all three are zero.
	''' </summary>
	Dim AS1Left, AS2Left, AS3Left As Integer
	''' <summary>
	''' Minimum and maximum values kept for the left and right axes.
	''' </summary>
	Dim SLmin, SLmax, SRmin, SRmax As Single
	
	Dim AxisDialog As frmAxisEditor
#End Region
	
#Region "Screen Copy"
	''' <summary>
	''' Receives the screen copy. A Bitmap holds GDI memory, so replacing it without calling Dispose
	''' keeps the old image's memory until the garbage collector finalizes it.
	''' </summary>
	Private memoryImage As System.Drawing.Bitmap
	
	''' <summary>
	''' Copies a block of pixels from the source device context to the destination. The caller must
	''' release every handle obtained from Graphics.GetHdc with ReleaseHdc, because that Graphics
	''' object cannot be used while its handle is out. Every parameter is a handle or an integer, so
	''' the Ansi marshalling choice changes nothing here. Coordinates and sizes are in the logical
	''' units of each device context. dwRop selects how source and destination pixels combine.
	''' </summary>
	Private Declare Ansi Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean
#End Region
End Class
