' Declares the controls, menu items, dialogs, chart tools and chart series of a Windows Forms
' window, as one part of a partial class. The window draws four Steema TeeChart line series. Menu
' items cover exporting the chart to image and data formats, changing its appearance, and turning
' on interactive tools. Each field is declared WithEvents, so any method elsewhere in the class
' with a matching Handles clause receives that object's events. Because the fields are Friend,
' other code in the same assembly can also reach them.
Imports System.Math


Partial Public Class frmDrawArch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With WithEvents, assigning a new MenuItem to one of these fields moves its Handles-bound
    ''' handlers to the new instance.
    ''' </summary>
    Friend WithEvents mnuEXIT As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' These four menu items share the chart-image export path with SaveFileDialogImage.
    ''' </summary>
    Friend WithEvents mnuBMP As System.Windows.Forms.MenuItem
    Friend WithEvents mnuJPEG As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGIF As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTIFF As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' These data-format items, and mnuWord below, are separate from the image formats and pair
    ''' with SaveFileDialogData.
    ''' </summary>
    Friend WithEvents mnuASCI As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEXCEL As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHTML As System.Windows.Forms.MenuItem
    Friend WithEvents mnuXML As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAxes As System.Windows.Forms.MenuItem
    Friend WithEvents mnuChartTitle As System.Windows.Forms.MenuItem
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
    ''' The same ColorDialog instance serves every color choice, so it keeps the last color picked
    ''' between uses.
    ''' </summary>
    Friend WithEvents dlgColorSeries As System.Windows.Forms.ColorDialog
    ''' <summary>
    ''' Interactive TeeChart tools are fields rather than locals, so their events can be handled and
    ''' their state toggled from the menus.
    ''' </summary>
    Friend WithEvents RotateChart As Steema.TeeChart.Tools.Rotate
    Friend WithEvents mnuRotateEditor As System.Windows.Forms.MenuItem
    Friend WithEvents mnuX As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' There are four SaveFileDialog fields, one each for images, data, archives and reports, so
    ''' each keeps its own settings.
    ''' </summary>
    Friend WithEvents SaveFileDialogImage As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mnuWindow As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBackGroundColor As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGradient As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLegend As System.Windows.Forms.MenuItem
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
    Friend WithEvents DragPoint1 As Steema.TeeChart.Tools.DragPoint
    Friend WithEvents mnuDrawLine As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' These check boxes, together with chkActivateRRight below, are WithEvents CheckBox fields
    ''' whose CheckedChanged or Click events can drive chart behavior.
    ''' </summary>
    Friend WithEvents chkActivateS As System.Windows.Forms.CheckBox
    Friend WithEvents chkActivateX As System.Windows.Forms.CheckBox
    Friend WithEvents chkActivateR As System.Windows.Forms.CheckBox
    Friend WithEvents chkActivateZ As System.Windows.Forms.CheckBox
    Friend WithEvents mnuModifyProperties As System.Windows.Forms.MenuItem
    Friend WithEvents mnuS As System.Windows.Forms.MenuItem
    Friend WithEvents mnuZ As System.Windows.Forms.MenuItem
    Friend WithEvents mnuXX As System.Windows.Forms.MenuItem
    Friend WithEvents mnuR As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The four line series are named fields, so code can address each one directly instead of
    ''' looking it up through the chart's series collection.
    ''' </summary>
    Friend WithEvents SWR As Steema.TeeChart.Styles.Line
    Friend WithEvents Resistance As Steema.TeeChart.Styles.Line
    Friend WithEvents Impedance As Steema.TeeChart.Styles.Line
    Friend WithEvents Reactance As Steema.TeeChart.Styles.Line
    Friend WithEvents mnuReport As System.Windows.Forms.MenuItem
    Friend WithEvents SaveFileDialogReport As System.Windows.Forms.SaveFileDialog
    Friend WithEvents chkActivateRRight As System.Windows.Forms.CheckBox
End Class
