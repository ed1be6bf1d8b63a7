' Declares the frmDrawArch form's check boxes, TeeChart line series, menu items, labels and file
' dialog as Friend WithEvents fields in one part of a partial class. Because each field is
' WithEvents, any method in the class that names it in a Handles clause is bound to its events.
' Assigning a new object to a field moves those bindings to that object. Each field holds Nothing
' until an instance is assigned.
#Region " Imported Namespaces "

Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports Steema.TeeChart.Styles
Imports Steema.TeeChart.Themes
Imports System.Math
Imports System
Imports Steema.TeeChart
Imports Steema.TeeChart.Functions
Imports System.Drawing.Printing
Imports System.Drawing
Imports Steema.TeeChart.Tools
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.IO.Path
Imports System.Windows.Forms
Imports System.Drawing.Text
Imports System.Drawing.Printing.PrinterSettings
Imports System.Reflection.MethodInfo
#End Region  ' Imported Namespaces

Partial Public Class frmDrawArch
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' These four check boxes are separate fields, so a handler must list each one in its Handles
    ''' clause to respond to all of them.
    ''' </summary>
    Friend WithEvents chkPGainRight As System.Windows.Forms.CheckBox
    Friend WithEvents chkLGainRight As System.Windows.Forms.CheckBox
    Friend WithEvents chkReflectionAngleRight As System.Windows.Forms.CheckBox
    Friend WithEvents chkReflCoefRight As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The five Line series fields are Nothing until assigned, so code that touches them must run
    ''' only after they are created.
    ''' </summary>
    Friend WithEvents GammaMag As Steema.TeeChart.Styles.Line
    Friend WithEvents gammaAng As Steema.TeeChart.Styles.Line
    Friend WithEvents LinearGain As Steema.TeeChart.Styles.Line
    Friend WithEvents PhaseGain As Steema.TeeChart.Styles.Line
    Friend WithEvents LogGain As Steema.TeeChart.Styles.Line
    ''' <summary>
    ''' Setting a menu item field attaches any handler written with Handles on that field, such as a
    ''' Click handler.
    ''' </summary>
    Friend WithEvents mnuGammaMag As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGammaAng As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLinearGain As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPhaseGain As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLogGain As System.Windows.Forms.MenuItem
    Friend WithEvents mnuView As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAllCfs As System.Windows.Forms.MenuItem
    Friend WithEvents mnuVisiblePlots As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMaximizePlot As System.Windows.Forms.MenuItem
    Friend WithEvents lblQText As System.Windows.Forms.Label
    Friend WithEvents lblQ As System.Windows.Forms.Label
    Friend WithEvents mnuOpen As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenDataFile As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ShowDialog on this OpenFileDialog returns DialogResult.OK only when a file is confirmed, and
    ''' FileName then holds the chosen path.
    ''' </summary>
    Friend WithEvents OpenFileDialogArchives As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuSaveSetting As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAxisEditor As System.Windows.Forms.MenuItem
    Friend WithEvents chkFilter As System.Windows.Forms.CheckBox
    Friend WithEvents lblFilter As System.Windows.Forms.Label
#End Region

End Class
